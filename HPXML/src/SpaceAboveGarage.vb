' Holds a SpaceAboveGarage_simple value as the text of an HPXML element, with an optional
' dataSource attribute. XmlSerializer maps the two, and writes the attribute only while
' dataSourceSpecified is True.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SpaceAboveGarage

    Private dataSourceField As DataSource

    ''' <summary>
    ''' False on construction, so a new instance writes no attribute. The serializer sets it to True
    ''' on read when the attribute exists.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As SpaceAboveGarage_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' No checks; a source stored here stays out of the XML until the flag is also set.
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
    Public Property Value() As SpaceAboveGarage_simple
        Get
            ' XmlText places this value between the element's tags rather than in a child element.
            Return Me.valueField
        End Get
        Set(ByVal value As SpaceAboveGarage_simple)
            Me.valueField = value
        End Set
    End Property
End Class
