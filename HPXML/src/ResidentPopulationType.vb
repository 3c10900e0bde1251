' Stores a ResidentPopulationType_simple value as element text, along with an optional dataSource
' attribute. XmlSerializer does the mapping, and dataSourceSpecified must be True for the
' attribute to be written. On read, the serializer sets that flag when the attribute is present.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ResidentPopulationType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Defaults to False, so the attribute is omitted until a caller or the serializer sets this
    ''' flag.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As ResidentPopulationType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Stored without touching dataSourceSpecified, so set both for the attribute to
            ' appear.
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
    Public Property Value() As ResidentPopulationType_simple
        Get
            ' Returned as stored and written as the element's text with no flag guarding it.
            Return Me.valueField
        End Get
        Set(ByVal value As ResidentPopulationType_simple)
            Me.valueField = value
        End Set
    End Property
End Class
