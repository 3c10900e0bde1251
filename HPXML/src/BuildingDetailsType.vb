' Holds the building details section of an HPXML record as one object that XmlSerializer can read
' and write. Each property without an attribute maps to a child element in the type's namespace,
' and dataSource maps to an attribute on this element. The class has no logic of its own: each
' getter returns its backing field and each setter stores the value without checks. Callers build
' or walk the tree through these properties, and the serializer does the XML conversion in both
' directions. Whether the dataSource attribute appears is decided by the separate
' dataSourceSpecified flag, not by dataSource itself.
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BuildingDetailsType

    ''' <summary>
    ''' The serializer writes child elements in the order the properties are declared, so reordering
    ''' the properties below changes the element order in the written XML.
    ''' </summary>
    Private buildingSummaryField As BuildingDetailsTypeBuildingSummary

    Private climateandRiskZonesField As BuildingDetailsTypeClimateandRiskZones

    Private greenBuildingVerificationsField As BuildingDetailsTypeGreenBuildingVerifications

    Private zonesField As Zones

    Private enclosureField As Enclosure

    Private systemsField As Systems

    Private appliancesField As Appliances

    Private lightingField As Lighting

    Private poolsField As Pools

    ''' <summary>
    ''' Unlike Pools just above, Spas uses a type nested under this class's name rather than a
    ''' shared type, so the two are not interchangeable.
    ''' </summary>
    Private spasField As BuildingDetailsTypeSpas

    Private miscLoadsField As MiscLoads

    Private healthAndSafetyField As HealthAndSafety

    ''' <summary>
    ''' Backs the extension child element, which sits among the other children but has its own
    ''' extensionType.
    ''' </summary>
    Private extensionField As extensionType

    ''' <summary>
    ''' Holds the dataSource attribute value, but holding a value here is not enough for it to reach
    ''' the XML.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' The serializer links this flag to dataSource through its naming pattern. While it is False,
    ''' the attribute is skipped on write. On read, the serializer sets it to True only when the
    ''' attribute was present.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    Public Property BuildingSummary() As BuildingDetailsTypeBuildingSummary
        Get
            ' Returns whatever was stored, with no lazy creation, so callers must handle an absent
            ' summary themselves.
            Return Me.buildingSummaryField
        End Get
        Set(ByVal value As BuildingDetailsTypeBuildingSummary)
            Me.buildingSummaryField = value
        End Set
    End Property

    '''<remarks/>
    Public Property ClimateandRiskZones() As BuildingDetailsTypeClimateandRiskZones
        Get
            Return Me.climateandRiskZonesField
        End Get
        Set(ByVal value As BuildingDetailsTypeClimateandRiskZones)
            Me.climateandRiskZonesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property GreenBuildingVerifications() As BuildingDetailsTypeGreenBuildingVerifications
        Get
            Return Me.greenBuildingVerificationsField
        End Get
        Set(ByVal value As BuildingDetailsTypeGreenBuildingVerifications)
            Me.greenBuildingVerificationsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Zones() As Zones
        Get
            Return Me.zonesField
        End Get
        Set(ByVal value As Zones)
            Me.zonesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Enclosure() As Enclosure
        Get
            ' Enclosure, Systems and the properties after it reuse shared types rather than types
            ' nested under this class's name.
            Return Me.enclosureField
        End Get
        Set(ByVal value As Enclosure)
            Me.enclosureField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Systems() As Systems
        Get
            Return Me.systemsField
        End Get
        Set(ByVal value As Systems)
            Me.systemsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Appliances() As Appliances
        Get
            Return Me.appliancesField
        End Get
        Set(ByVal value As Appliances)
            Me.appliancesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Lighting() As Lighting
        Get
            Return Me.lightingField
        End Get
        Set(ByVal value As Lighting)
            Me.lightingField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Pools() As Pools
        Get
            Return Me.poolsField
        End Get
        Set(ByVal value As Pools)
            Me.poolsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Spas() As BuildingDetailsTypeSpas
        Get
            Return Me.spasField
        End Get
        Set(ByVal value As BuildingDetailsTypeSpas)
            Me.spasField = value
        End Set
    End Property

    '''<remarks/>
    Public Property MiscLoads() As MiscLoads
        Get
            Return Me.miscLoadsField
        End Get
        Set(ByVal value As MiscLoads)
            Me.miscLoadsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property HealthAndSafety() As HealthAndSafety
        Get
            Return Me.healthAndSafetyField
        End Get
        Set(ByVal value As HealthAndSafety)
            Me.healthAndSafetyField = value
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
            ' After a read, this returns the default value when the attribute was missing, so use
            ' dataSourceSpecified to tell a missing attribute from a present default.
            Return Me.dataSourceField
        End Get
        Set(ByVal value As DataSource)
            ' Setting this does not change dataSourceSpecified. Set both, or the attribute is
            ' still left out on write.
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag from being written as an element or attribute of its own.
            Return Me.dataSourceFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            ' Setting this to False suppresses the attribute even when dataSource holds a
            ' non-default value.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
