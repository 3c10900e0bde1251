' Carries a ClimateZoneIECC_simple value as element text, plus a dataSource attribute that is
' optional through its Specified flag. XmlSerializer reads and writes both; the class only stores
' them. IECCClimateZoneType uses this type for its ClimateZone child.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ClimateZoneIECC

    Private dataSourceField As DataSource

    ''' <summary>
    ''' False on construction. Set it to True together with dataSource, or the serializer omits the
    ''' attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As ClimateZoneIECC_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' After deserialization this holds the default value when the attribute was absent, so
            ' check dataSourceSpecified first.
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
    Public Property Value() As ClimateZoneIECC_simple
        Get
            ' Returned as stored; XmlText puts it between the element's tags rather than in a
            ' child element.
            Return Me.valueField
        End Get
        Set(ByVal value As ClimateZoneIECC_simple)
            Me.valueField = value
        End Set
    End Property
End Class
