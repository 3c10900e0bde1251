' Wraps a SoilType_simple value as element text, with an optional dataSource attribute.
' XmlSerializer reads and writes both, and dataSourceSpecified decides whether the attribute is
' emitted.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SoilType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' The Specified companion for dataSource. While it is False the attribute is omitted on write,
    ''' and a read sets it to True when the attribute is found.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As SoilType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Storing a source does not raise dataSourceSpecified.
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
    Public Property Value() As SoilType_simple
        Get
            ' Value has no Specified flag, so it is written as the element text every time the
            ' element is serialized.
            Return Me.valueField
        End Get
        Set(ByVal value As SoilType_simple)
            Me.valueField = value
        End Set
    End Property
End Class
