' Groups an IECC year and an IECC climate zone under one element, with an optional extension child
' and a dataSource attribute. Year and ClimateZone are wrapper objects that each carry their own
' dataSource attribute and text value. A source can therefore be recorded on this outer element
' and separately on each child. XmlSerializer writes the child elements in declaration order:
' Year, then ClimateZone, then extension.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class IECCClimateZoneType

    ''' <summary>
    ''' An IECCYear wrapper rather than a bare value, so the year keeps its own dataSource and
    ''' dataSourceSpecified.
    ''' </summary>
    Private yearField As IECCYear

    ''' <summary>
    ''' A ClimateZoneIECC wrapper, which likewise carries its own optional dataSource attribute.
    ''' </summary>
    Private climateZoneField As ClimateZoneIECC

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Controls only this element's dataSource attribute; the child wrappers have their own flags.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    Public Property Year() As IECCYear
        Get
            Return Me.yearField
        End Get
        Set(ByVal value As IECCYear)
            Me.yearField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ClimateZone() As ClimateZoneIECC
        Get
            ' Returned without creating an instance, so callers must handle a zone that was never
            ' set or read.
            Return Me.climateZoneField
        End Get
        Set(ByVal value As ClimateZoneIECC)
            Me.climateZoneField = value
        End Set
    End Property

    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set(ByVal value As extensionType)
            Me.extensionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Holds the default value when the attribute was absent on read; check
            ' dataSourceSpecified to tell the two cases apart.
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
End Class
