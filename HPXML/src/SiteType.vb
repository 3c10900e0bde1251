' Stores a SiteType_simple value as the text of an HPXML element, plus an optional dataSource
' attribute. XmlSerializer maps Value to the text, and the attribute is written only while
' dataSourceSpecified is True.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SiteType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' The serializer finds this flag by name. It starts False and becomes True after reading an
    ''' element that carries the attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As SiteType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Stored without validation; the flag must be set separately.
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
    Public Property Value() As SiteType_simple
        Get
            ' Returned as stored; the value is the element's text content.
            Return Me.valueField
        End Get
        Set(ByVal value As SiteType_simple)
            Me.valueField = value
        End Set
    End Property
End Class
