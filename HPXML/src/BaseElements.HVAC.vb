' Maps the HVAC and other building-systems parts of an XML document onto plain classes that
' System.Xml.Serialization.XmlSerializer reads and writes. Systems is the outer container. Its
' HVAC member leads to SystemsHVAC, whose HVACPlant holds lists of heating systems, cooling
' systems, heat pumps and geothermal loops. HVACSystemInfo carries the fields those system types
' share, and HeatingSystemInfoType adds the heating-only ones. Every property only stores and
' returns its backing field with no checks, so ranges and cross-references are left to schema
' validation or to callers. Each class declares or inherits a dataSource attribute paired with a
' dataSourceSpecified flag, and that flag decides whether the attribute is written.
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Maintenance record for one system, reached through HVACSystemInfo.HVACMaintenance. The
''' serializer writes elements in the order the properties are declared, so reordering them changes
''' the output and can break validation against a schema sequence.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACMaintenance
    
    Private tuneAndRepairField As HPXMLBoolean
    
    ''' <summary>
    ''' Kept as text rather than a date, so the value is written exactly as stored and any
    ''' formatting is the caller's job.
    ''' </summary>
    Private tuneAndRepairYearMonthField As String
    
    ''' <summary>
    ''' The type name implies a lower bound of zero, but this class and its setter do not check one.
    ''' </summary>
    Private numberofCoilsReplacedField As IntegerGreaterThanOrEqualToZero
    
    Private numberofAirHandlersReplacedField As IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' Holds a single filter element, not a list; a system with several filters can only describe
    ''' one here.
    ''' </summary>
    Private airFilterField As HVACMaintenanceAirFilter
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Backs dataSourceSpecified. It defaults to False, so a new instance writes no dataSource
    ''' attribute until this flag is set to True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' As with every property in this document, the setter stores the value unchecked, and Nothing
    ''' leaves the element out of the written XML.
    ''' </summary>
    Public Property TuneAndRepair() As HPXMLBoolean
        Get
            Return Me.tuneAndRepairField
        End Get
        Set
            Me.tuneAndRepairField = value
        End Set
    End Property
    
    ''' <summary>
    ''' gYearMonth tells the serializer which schema type to use for this string; the text must
    ''' already be in year-month form, for example 2021-04, because nothing here converts a date.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="gYearMonth")>  _
    Public Property TuneAndRepairYearMonth() As String
        Get
            Return Me.tuneAndRepairYearMonthField
        End Get
        Set
            Me.tuneAndRepairYearMonthField = value
        End Set
    End Property
    
    Public Property NumberofCoilsReplaced() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.numberofCoilsReplacedField
        End Get
        Set
            Me.numberofCoilsReplacedField = value
        End Set
    End Property
    
    Public Property NumberofAirHandlersReplaced() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.numberofAirHandlersReplacedField
        End Get
        Set
            Me.numberofAirHandlersReplacedField = value
        End Set
    End Property
    
    Public Property AirFilter() As HVACMaintenanceAirFilter
        Get
            Return Me.airFilterField
        End Get
        Set
            Me.airFilterField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared last among the elements, so it is written after AirFilter and before nothing else;
    ''' keep that position when adding members.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an attribute on the maintenance element rather than as a child, and only when
    ''' dataSourceSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. The serializer finds it by the name pattern
    ''' dataSource plus Specified: it writes dataSource only when this is True, and it sets this to
    ''' True when reading a document that has the attribute. For example, assigning dataSource and
    ''' leaving this False writes the element with no attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Air filter details nested under HVACMaintenance.AirFilter. AnonymousType means the schema
''' declares this type inline inside its parent, so it has no type name of its own that an xsi:type
''' could refer to.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACMaintenanceAirFilter
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Repeated entries are held in a plain array, so adding one means building a new, longer array
    ''' and assigning it back.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private sizeField As HVACMaintenanceAirFilterSize
    
    Private mERVRatingField As MERV
    
    Private lastReplacedField As String
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No wrapper element: each array entry becomes its own ExternalResource element directly under
    ''' the filter element, and Nothing or an empty array writes none. The getter returns the stored
    ''' array itself, so changing its entries changes this object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested dimensions object; Nothing omits the whole Size element, and with it all three
    ''' dimensions.
    ''' </summary>
    Public Property Size() As HVACMaintenanceAirFilterSize
        Get
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
        End Set
    End Property
    
    Public Property MERVRating() As MERV
        Get
            Return Me.mERVRatingField
        End Get
        Set
            Me.mERVRatingField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like TuneAndRepairYearMonth, this is text written as-is, so the caller must supply a year
    ''' and month such as 2022-11.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="gYearMonth")>  _
    Public Property LastReplaced() As String
        Get
            Return Me.lastReplacedField
        End Get
        Set
            Me.lastReplacedField = value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same Specified pairing as in HVACMaintenance: without this flag set to True, the filter's
    ''' dataSource attribute is dropped on writing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Filter dimensions. All three are typed Object, so the class itself places no limit on what kind
''' of value they hold.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACMaintenanceAirFilterSize
    
    ''' <summary>
    ''' Declared As Object, so the serializer tags the written element with the runtime type of the
    ''' stored value through xsi:type, and what comes back on reading depends on that tag. Code that
    ''' uses Width, Length or Thickness must test the runtime type before treating the value as a
    ''' number.
    ''' </summary>
    Private widthField As Object
    
    Private lengthField As Object
    
    Private thicknessField As Object
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property Width() As Object
        Get
            Return Me.widthField
        End Get
        Set
            Me.widthField = value
        End Set
    End Property
    
    Public Property Length() As Object
        Get
            Return Me.lengthField
        End Get
        Set
            Me.lengthField = value
        End Set
    End Property
    
    Public Property Thickness() As Object
        Get
            Return Me.thicknessField
        End Get
        Set
            Me.thicknessField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same Specified pairing as the other classes: dataSource on a Size element is written only
    ''' when this flag is set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a single text value together with a dataSource attribute. XmlText places Value in the
''' element's text, so the XML is one element whose attribute is dataSource and whose content is the
''' value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACSizingCalcs
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Lets the wrapper element be written with only its text and no attribute, which is the
    ''' default for a new instance.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As HVACSizingCalcs_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Becomes the element's text content rather than a child element. The class has no other
    ''' element members, only the dataSource attribute, so text and attribute share one element.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As HVACSizingCalcs_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same text-plus-attribute shape as HVACSizingCalcs, used for HVACSystemInfoInstallation.Standard.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACInstallationStandard
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As HVACInstallationStandard_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As HVACInstallationStandard_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same text-plus-attribute shape again, used for each entry of the repeated
''' HVACSystemInfo.ThirdPartyCertification elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACThirdPartyCertification
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As HVACThirdPartyCertification_simple
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As HVACThirdPartyCertification_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Fields shared by the heating, cooling and heat pump entries of the plant. The XmlInclude
''' attributes register the three listed types with the serializer. An instance of one of them
''' stored where HVACSystemInfo is declared is then written with an xsi:type naming it and read back
''' as that class; the serializer throws on a derived type it was not told about.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CoolingSystemInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HeatPumpInfoType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HeatingSystemInfoType)),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACSystemInfo
    
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Unwrapped array like the filter's ExternalResource; entries are written as sibling elements
    ''' right after SystemIdentifier.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Holds a reference instead of containing the zone. Nothing in this class checks that the
    ''' reference matches any element, and the same holds for AttachedToCAZ, CombustionVentingSystem
    ''' and DistributionSystem.
    ''' </summary>
    Private attachedToZoneField As LocalReference
    
    Private attachedToCAZField As LocalReference
    
    Private unitLocationField As UnitLocation
    
    ''' <summary>
    ''' YearInstalled and ModelYear are separate values of the same type, and no relation between
    ''' them is enforced.
    ''' </summary>
    Private yearInstalledField As Year
    
    Private modelYearField As Year
    
    Private manufacturerField As Manufacturer
    
    Private modelNumberField As Model
    
    Private serialNumberField As HPXMLString
    
    Private aHRINumberField As HPXMLString
    
    Private performanceAdjustmentField As Fraction
    
    ''' <summary>
    ''' Repeated certification entries, each a text-plus-attribute wrapper, so each certification
    ''' can carry its own dataSource.
    ''' </summary>
    Private thirdPartyCertificationField() As HVACThirdPartyCertification
    
    ''' <summary>
    ''' Stored independently of CombustionVentingSystem; setting one does not set or clear the
    ''' other.
    ''' </summary>
    Private hasSharedCombustionVentilationField As HPXMLBoolean
    
    Private combustionVentingSystemField As LocalReference
    
    ''' <summary>
    ''' One system can point to several distribution entries. They are written as repeated
    ''' DistributionSystem elements with no wrapper, in array order.
    ''' </summary>
    Private distributionSystemField() As LocalReference
    
    Private installationField As HVACSystemInfoInstallation
    
    Private annualEnergyUseField As HVACSystemInfoAnnualEnergyUse
    
    Private hVACMaintenanceField As HVACMaintenance
    
    ''' <summary>
    ''' IsSharedSystem and NumberofUnitsServed are independent fields; nothing here requires a count
    ''' when the flag is set, or the reverse.
    ''' </summary>
    Private isSharedSystemField As HPXMLBoolean
    
    Private numberofUnitsServedField As HPXMLInteger
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    Public Property AttachedToZone() As LocalReference
        Get
            Return Me.attachedToZoneField
        End Get
        Set
            Me.attachedToZoneField = value
        End Set
    End Property
    
    Public Property AttachedToCAZ() As LocalReference
        Get
            Return Me.attachedToCAZField
        End Get
        Set
            Me.attachedToCAZField = value
        End Set
    End Property
    
    Public Property UnitLocation() As UnitLocation
        Get
            Return Me.unitLocationField
        End Get
        Set
            Me.unitLocationField = value
        End Set
    End Property
    
    Public Property YearInstalled() As Year
        Get
            Return Me.yearInstalledField
        End Get
        Set
            Me.yearInstalledField = value
        End Set
    End Property
    
    Public Property ModelYear() As Year
        Get
            Return Me.modelYearField
        End Get
        Set
            Me.modelYearField = value
        End Set
    End Property
    
    Public Property Manufacturer() As Manufacturer
        Get
            Return Me.manufacturerField
        End Get
        Set
            Me.manufacturerField = value
        End Set
    End Property
    
    Public Property ModelNumber() As Model
        Get
            Return Me.modelNumberField
        End Get
        Set
            Me.modelNumberField = value
        End Set
    End Property
    
    Public Property SerialNumber() As HPXMLString
        Get
            Return Me.serialNumberField
        End Get
        Set
            Me.serialNumberField = value
        End Set
    End Property
    
    Public Property AHRINumber() As HPXMLString
        Get
            Return Me.aHRINumberField
        End Get
        Set
            Me.aHRINumberField = value
        End Set
    End Property
    
    Public Property PerformanceAdjustment() As Fraction
        Get
            Return Me.performanceAdjustmentField
        End Get
        Set
            Me.performanceAdjustmentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unwrapped: two certifications become two ThirdPartyCertification siblings directly under the
    ''' system element. The getter exposes the stored array itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ThirdPartyCertification")>  _
    Public Property ThirdPartyCertification() As HVACThirdPartyCertification()
        Get
            Return Me.thirdPartyCertificationField
        End Get
        Set
            Me.thirdPartyCertificationField = value
        End Set
    End Property
    
    Public Property HasSharedCombustionVentilation() As HPXMLBoolean
        Get
            Return Me.hasSharedCombustionVentilationField
        End Get
        Set
            Me.hasSharedCombustionVentilationField = value
        End Set
    End Property
    
    Public Property CombustionVentingSystem() As LocalReference
        Get
            Return Me.combustionVentingSystemField
        End Get
        Set
            Me.combustionVentingSystemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is fixed to DistributionSystem for each array entry, whatever the runtime
    ''' LocalReference instance is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DistributionSystem")>  _
    Public Property DistributionSystem() As LocalReference()
        Get
            Return Me.distributionSystemField
        End Get
        Set
            Me.distributionSystemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested installation details; Nothing omits the Installation element together with its
    ''' Standard, SizingCalculation and EnvelopeImprovementsUsedinSizing children.
    ''' </summary>
    Public Property Installation() As HVACSystemInfoInstallation
        Get
            Return Me.installationField
        End Get
        Set
            Me.installationField = value
        End Set
    End Property
    
    Public Property AnnualEnergyUse() As HVACSystemInfoAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property has the same name as its type. It holds the per-system maintenance record,
    ''' separate from SystemsHVAC.Maintenance, which has a different type.
    ''' </summary>
    Public Property HVACMaintenance() As HVACMaintenance
        Get
            Return Me.hVACMaintenanceField
        End Get
        Set
            Me.hVACMaintenanceField = value
        End Set
    End Property
    
    Public Property IsSharedSystem() As HPXMLBoolean
        Get
            Return Me.isSharedSystemField
        End Get
        Set
            Me.isSharedSystemField = value
        End Set
    End Property
    
    Public Property NumberofUnitsServed() As HPXMLInteger
        Get
            Return Me.numberofUnitsServedField
        End Get
        Set
            Me.numberofUnitsServedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same Specified pairing: the dataSource attribute on a system element is written only when
    ''' this is True, and derived classes inherit the flag rather than declaring their own.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Installation details for one system, reached through HVACSystemInfo.Installation. Standard and
''' SizingCalculation are the text-plus-attribute wrappers above, so each carries its own
''' dataSource, separate from this element's attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACSystemInfoInstallation
    
    Private standardField As HVACInstallationStandard
    
    ''' <summary>
    ''' Holds a wrapper object, not the bare value. To set the text, assign a new HVACSizingCalcs
    ''' and set its Value.
    ''' </summary>
    Private sizingCalculationField As HVACSizingCalcs
    
    Private envelopeImprovementsUsedinSizingField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property Standard() As HVACInstallationStandard
        Get
            Return Me.standardField
        End Get
        Set
            Me.standardField = value
        End Set
    End Property
    
    Public Property SizingCalculation() As HVACSizingCalcs
        Get
            Return Me.sizingCalculationField
        End Get
        Set
            Me.sizingCalculationField = value
        End Set
    End Property
    
    Public Property EnvelopeImprovementsUsedinSizing() As HPXMLBoolean
        Get
            Return Me.envelopeImprovementsUsedinSizingField
        End Get
        Set
            Me.envelopeImprovementsUsedinSizingField = value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Thin wrapper that nests a ConsumptionInfoType under the system's AnnualEnergyUse element and
''' lets that element carry its own dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class HVACSystemInfoAnnualEnergyUse
    
    Private consumptionInfoField As ConsumptionInfoType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property ConsumptionInfo() As ConsumptionInfoType
        Get
            Return Me.consumptionInfoField
        End Get
        Set
            Me.consumptionInfoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Top of the building-systems tree. Each member is an optional subsection, and Nothing omits that
''' whole subsection from the XML. Elements are written in declaration order, HVAC first and
''' extension last, so keep that order when adding members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class Systems
    
    ''' <summary>
    ''' Entry point to all HVAC data. Plant equipment, controls and distribution are all reached
    ''' through this one member.
    ''' </summary>
    Private hVACField As SystemsHVAC
    
    Private mechanicalVentilationField As SystemsMechanicalVentilation
    
    Private combustionVentilationField As SystemsCombustionVentilation
    
    Private waterHeatingField As SystemsWaterHeating
    
    Private solarThermalField As SystemsSolarThermal
    
    Private photovoltaicsField As SystemsPhotovoltaics
    
    Private electricPanelsField As SystemsElectricPanels
    
    Private batteriesField As SystemsBatteries
    
    Private electricVehicleChargersField As SystemsElectricVehicleChargers
    
    Private windField As SystemsWind
    
    ''' <summary>
    ''' Written after every subsection because it is declared last; a new subsection declared after
    ''' it would be written after extension.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property HVAC() As SystemsHVAC
        Get
            Return Me.hVACField
        End Get
        Set
            Me.hVACField = value
        End Set
    End Property
    
    Public Property MechanicalVentilation() As SystemsMechanicalVentilation
        Get
            Return Me.mechanicalVentilationField
        End Get
        Set
            Me.mechanicalVentilationField = value
        End Set
    End Property
    
    Public Property CombustionVentilation() As SystemsCombustionVentilation
        Get
            Return Me.combustionVentilationField
        End Get
        Set
            Me.combustionVentilationField = value
        End Set
    End Property
    
    Public Property WaterHeating() As SystemsWaterHeating
        Get
            Return Me.waterHeatingField
        End Get
        Set
            Me.waterHeatingField = value
        End Set
    End Property
    
    Public Property SolarThermal() As SystemsSolarThermal
        Get
            Return Me.solarThermalField
        End Get
        Set
            Me.solarThermalField = value
        End Set
    End Property
    
    Public Property Photovoltaics() As SystemsPhotovoltaics
        Get
            Return Me.photovoltaicsField
        End Get
        Set
            Me.photovoltaicsField = value
        End Set
    End Property
    
    Public Property ElectricPanels() As SystemsElectricPanels
        Get
            Return Me.electricPanelsField
        End Get
        Set
            Me.electricPanelsField = value
        End Set
    End Property
    
    Public Property Batteries() As SystemsBatteries
        Get
            Return Me.batteriesField
        End Get
        Set
            Me.batteriesField = value
        End Set
    End Property
    
    Public Property ElectricVehicleChargers() As SystemsElectricVehicleChargers
        Get
            Return Me.electricVehicleChargersField
        End Get
        Set
            Me.electricVehicleChargersField = value
        End Set
    End Property
    
    Public Property Wind() As SystemsWind
        Get
            Return Me.windField
        End Get
        Set
            Me.windField = value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same Specified pairing, applied to the Systems element itself; subsections keep their own
    ''' flags.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' HVAC subsection of Systems. It holds one plant with the equipment lists, repeated HVACControl
''' and HVACDistribution entries, and HVAC-wide maintenance and energy use that are separate from
''' the per-system ones on HVACSystemInfo.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsHVAC
    
    ''' <summary>
    ''' A single plant object, not a list; all equipment lists live inside it.
    ''' </summary>
    Private hVACPlantField As SystemsHVACHVACPlant
    
    Private hVACControlField() As HVACControlType
    
    Private hVACDistributionField() As SystemsHVACHVACDistribution
    
    Private maintenanceField As SystemsHVACMaintenance
    
    Private annualEnergyUseField As SystemsHVACAnnualEnergyUse
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property HVACPlant() As SystemsHVACHVACPlant
        Get
            Return Me.hVACPlantField
        End Get
        Set
            Me.hVACPlantField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unwrapped repeated elements: two controls become two HVACControl siblings directly under the
    ''' HVAC element. Because of declaration order they come before any HVACDistribution elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("HVACControl")>  _
    Public Property HVACControl() As HVACControlType()
        Get
            Return Me.hVACControlField
        End Get
        Set
            Me.hVACControlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Also unwrapped; the entries here are the targets that HVACSystemInfo.DistributionSystem
    ''' references may point to, but no link between them is kept in code.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("HVACDistribution")>  _
    Public Property HVACDistribution() As SystemsHVACHVACDistribution()
        Get
            Return Me.hVACDistributionField
        End Get
        Set
            Me.hVACDistributionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed SystemsHVACMaintenance, not HVACMaintenance, so a per-system maintenance record cannot
    ''' be assigned here without conversion.
    ''' </summary>
    Public Property Maintenance() As SystemsHVACMaintenance
        Get
            Return Me.maintenanceField
        End Get
        Set
            Me.maintenanceField = value
        End Set
    End Property
    
    Public Property AnnualEnergyUse() As SystemsHVACAnnualEnergyUse
        Get
            Return Me.annualEnergyUseField
        End Get
        Set
            Me.annualEnergyUseField = value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Equipment lists. Each list is unwrapped, so the elements come out grouped by kind in declaration
''' order: all HeatingSystem elements, then all CoolingSystem, then HeatPump, then GeothermalLoop.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsHVACHVACPlant
    
    ''' <summary>
    ''' Holds only references. It is declared first, so it is written before the equipment lists.
    ''' </summary>
    Private primarySystemsField As SystemsHVACHVACPlantPrimarySystems
    
    ''' <summary>
    ''' Entries are HeatingSystemInfoType objects, so the shared HVACSystemInfo members and the
    ''' heating-only members travel together in each HeatingSystem element.
    ''' </summary>
    Private heatingSystemField() As HeatingSystemInfoType
    
    Private coolingSystemField() As CoolingSystemInfoType
    
    Private heatPumpField() As HeatPumpInfoType
    
    ''' <summary>
    ''' Geothermal loops sit beside the system lists rather than inside a heat pump; any tie between
    ''' them is not kept in these classes.
    ''' </summary>
    Private geothermalLoopField() As GeothermalLoopType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property PrimarySystems() As SystemsHVACHVACPlantPrimarySystems
        Get
            Return Me.primarySystemsField
        End Get
        Set
            Me.primarySystemsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The array order is kept on writing, so the first entry becomes the first HeatingSystem
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("HeatingSystem")>  _
    Public Property HeatingSystem() As HeatingSystemInfoType()
        Get
            Return Me.heatingSystemField
        End Get
        Set
            Me.heatingSystemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("CoolingSystem")>  _
    Public Property CoolingSystem() As CoolingSystemInfoType()
        Get
            Return Me.coolingSystemField
        End Get
        Set
            Me.coolingSystemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("HeatPump")>  _
    Public Property HeatPump() As HeatPumpInfoType()
        Get
            Return Me.heatPumpField
        End Get
        Set
            Me.heatPumpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("GeothermalLoop")>  _
    Public Property GeothermalLoop() As GeothermalLoopType()
        Get
            Return Me.geothermalLoopField
        End Get
        Set
            Me.geothermalLoopField = value
        End Set
    End Property
    
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Picks out a primary heating system and a primary cooling system by reference. Either may be
''' Nothing, and nothing here checks that a reference points to an entry in the plant's lists.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class SystemsHVACHVACPlantPrimarySystems
    
    Private primaryHeatingSystemField As LocalReference
    
    Private primaryCoolingSystemField As LocalReference
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Public Property PrimaryHeatingSystem() As LocalReference
        Get
            Return Me.primaryHeatingSystemField
        End Get
        Set
            Me.primaryHeatingSystemField = value
        End Set
    End Property
    
    Public Property PrimaryCoolingSystem() As LocalReference
        Get
            Return Me.primaryCoolingSystemField
        End Get
        Set
            Me.primaryCoolingSystemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Heating entry of SystemsHVACHVACPlant.HeatingSystem. The serializer writes the inherited
''' HVACSystemInfo members first, then HeatingSystemType through extension. XmlRoot names the
''' element HeatingSystemInfo when an instance is serialized on its own as a document root; inside
''' the plant, the name comes from the HeatingSystem property instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute("HeatingSystemInfo", Namespace:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Public Class HeatingSystemInfoType
    Inherits HVACSystemInfo
    
    Private heatingSystemTypeField As HeatingSystemType
    
    Private heatingSystemFuelField As FuelType
    
    ''' <summary>
    ''' HeatingInputRating and HeatingCapacity share a type but are stored independently; neither is
    ''' derived from the other.
    ''' </summary>
    Private heatingInputRatingField As Capacity
    
    Private heatingCapacityField As Capacity
    
    ''' <summary>
    ''' A system may hold several efficiency entries, written as repeated AnnualHeatingEfficiency
    ''' elements with no wrapper.
    ''' </summary>
    Private annualHeatingEfficiencyField() As HeatingEfficiencyType
    
    ''' <summary>
    ''' Stored as given; nothing here checks that the fractions across several heating systems add
    ''' up to any total.
    ''' </summary>
    Private fractionHeatLoadServedField As Fraction
    
    Private floorAreaServedField As SurfaceArea
    
    Private electricAuxiliaryEnergyField As HPXMLDouble
    
    Private heatingDetailedPerformanceDataField() As HeatingPerformanceDataPoint
    
    Private extensionField As extensionType
    
    Public Property HeatingSystemType() As HeatingSystemType
        Get
            Return Me.heatingSystemTypeField
        End Get
        Set
            Me.heatingSystemTypeField = value
        End Set
    End Property
    
    Public Property HeatingSystemFuel() As FuelType
        Get
            Return Me.heatingSystemFuelField
        End Get
        Set
            Me.heatingSystemFuelField = value
        End Set
    End Property
    
    Public Property HeatingInputRating() As Capacity
        Get
            Return Me.heatingInputRatingField
        End Get
        Set
            Me.heatingInputRatingField = value
        End Set
    End Property
    
    Public Property HeatingCapacity() As Capacity
        Get
            Return Me.heatingCapacityField
        End Get
        Set
            Me.heatingCapacityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AnnualHeatingEfficiency")>  _
    Public Property AnnualHeatingEfficiency() As HeatingEfficiencyType()
        Get
            Return Me.annualHeatingEfficiencyField
        End Get
        Set
            Me.annualHeatingEfficiencyField = value
        End Set
    End Property
    
    Public Property FractionHeatLoadServed() As Fraction
        Get
            Return Me.fractionHeatLoadServedField
        End Get
        Set
            Me.fractionHeatLoadServedField = value
        End Set
    End Property
    
    Public Property FloorAreaServed() As SurfaceArea
        Get
            Return Me.floorAreaServedField
        End Get
        Set
            Me.floorAreaServedField = value
        End Set
    End Property
    
    Public Property ElectricAuxiliaryEnergy() As HPXMLDouble
        Get
            Return Me.electricAuxiliaryEnergyField
        End Get
        Set
            Me.electricAuxiliaryEnergyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Wrapped list: one HeatingDetailedPerformanceData element holds one PerformanceDataPoint
    ''' child per entry. IsNullable False means Nothing entries are not written as nil elements. An
    ''' empty array writes an empty wrapper, while Nothing writes no wrapper at all.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("PerformanceDataPoint", IsNullable:=false)>  _
    Public Property HeatingDetailedPerformanceData() As HeatingPerformanceDataPoint()
        Get
            Return Me.heatingDetailedPerformanceDataField
        End Get
        Set
            Me.heatingDetailedPerformanceDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared in this derived class, so it is written after the heating-specific elements and
    ''' after every inherited one; HVACSystemInfo declares no extension of its own.
    ''' </summary>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class
