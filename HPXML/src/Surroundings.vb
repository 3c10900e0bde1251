' Wraps a Surroundings_simple value as element text, with an optional dataSource attribute.
' XmlSerializer handles both directions, and dataSourceSpecified gates the attribute on write and
' records its presence on read.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Surroundings

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Linked to dataSource by the Specified naming pattern and False until set.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As Surroundings_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Holds the default value when no attribute was read; check dataSourceSpecified to
            ' tell the cases apart.
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As Surroundings_simple
        Get
            ' Returned as stored and written as the element text with no guard flag.
            Return Me.valueField
        End Get
        Set(ByVal value As Surroundings_simple)
            Me.valueField = value
        End Set
    End Property
End Class
