' Maps the health-and-safety and ventilation-design parts of an HPXML document onto plain objects
' that System.Xml.Serialization.XmlSerializer reads and writes. Each class keeps one element's
' content in private fields behind get/set properties that store and return the given value with
' no checks, so deserialization fills the fields straight from XML and serialization writes them
' back unchanged. HealthAndSafety is the top of this tree: HealthAndSafetyVentilation holds
' WholeBldgVentDesignInfo and SpotVentDesignInfo, and HealthAndSafetyCombustionAppliances holds
' zones that in turn hold per-appliance tests. Small wrappers such as Recommendation,
' VentilationRateUnits, HPXMLInteger and Temperature pair an element's text with an optional
' dataSource attribute. Every class here except the two CAZApplianceReading subclasses declares
' the same dataSource and dataSourceSpecified pair, and the attribute is written only when both
' are set.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SpotVentDesignInfo
    
    ''' <summary>
    ''' SpotVentDesignInfo is one spot-ventilation design record. XmlSerializer writes its public
    ''' properties as child elements in declaration order, so reordering these properties reorders
    ''' the XML output. A reference-typed field left as Nothing, such as this one, makes the
    ''' serializer omit that element entirely.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Bound to repeated ExternalResource elements directly under this element, with no wrapper
    ''' element around them. Nothing or a zero-length array writes none, and reading gathers every
    ''' such sibling into one array.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private locationField As SpotVentilationLocation
    
    ''' <summary>
    ''' Each rate below is a bare HPXMLDouble. The only unit-bearing member of this class is
    ''' airflowRateUnitsField, so read a rate together with AirflowRateUnits rather than on its own.
    ''' </summary>
    Private intermittentExhaustRateField As HPXMLDouble
    
    Private continuousExhaustRateField As HPXMLDouble
    
    Private windowOpeningCreditField As HPXMLDouble
    
    ''' <summary>
    ''' The required rates are stored exactly as set. No member here derives them from the measured
    ''' rates or from WindowOpeningCredit, so whoever fills this object keeps them consistent.
    ''' </summary>
    Private requiredIntermittentExhaustRateField As HPXMLDouble
    
    Private requiredContinuousExhaustRateField As HPXMLDouble
    
    ''' <summary>
    ''' The XML element name comes from the property name exactly as spelled, InitialAirflorDeficit.
    ''' An input element spelled any other way is not bound to this field, and the field stays
    ''' Nothing.
    ''' </summary>
    Private initialAirflorDeficitField As HPXMLDouble
    
    ''' <summary>
    ''' Holds a single units element for the whole record; the class has no per-rate units. Setting
    ''' it does not convert any stored rate value.
    ''' </summary>
    Private airflowRateUnitsField As SpotVentilationUnits
    
    ''' <summary>
    ''' Backs the child element named extension, lowercase as the property is spelled. The brackets
    ''' around the property name only escape the identifier and do not change the element name.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Value of the dataSource XML attribute. It is written only while dataSourceFieldSpecified is
    ''' True, so a value set here alone never reaches the output.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Presence flag for dataSourceField. XmlSerializer sets it True when the attribute is read and
    ''' checks it before writing, which lets an absent attribute be told apart from one holding the
    ''' field's default value.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            ' Returns the stored array itself, not a copy, so editing its items changes this
            ' object's serialized content.
            Return Me.externalResourceField
        End Get
        Set
            ' Keeps the caller's array reference. Later changes the caller makes to that array
            ' show up here too.
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Location() As SpotVentilationLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IntermittentExhaustRate() As HPXMLDouble
        Get
            Return Me.intermittentExhaustRateField
        End Get
        Set
            Me.intermittentExhaustRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ContinuousExhaustRate() As HPXMLDouble
        Get
            Return Me.continuousExhaustRateField
        End Get
        Set
            Me.continuousExhaustRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property WindowOpeningCredit() As HPXMLDouble
        Get
            Return Me.windowOpeningCreditField
        End Get
        Set
            Me.windowOpeningCreditField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RequiredIntermittentExhaustRate() As HPXMLDouble
        Get
            Return Me.requiredIntermittentExhaustRateField
        End Get
        Set
            Me.requiredIntermittentExhaustRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RequiredContinuousExhaustRate() As HPXMLDouble
        Get
            Return Me.requiredContinuousExhaustRateField
        End Get
        Set
            Me.requiredContinuousExhaustRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property InitialAirflorDeficit() As HPXMLDouble
        Get
            Return Me.initialAirflorDeficitField
        End Get
        Set
            Me.initialAirflorDeficitField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AirflowRateUnits() As SpotVentilationUnits
        Get
            Return Me.airflowRateUnitsField
        End Get
        Set
            Me.airflowRateUnitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            ' Returns the stored value even when dataSourceSpecified is False, so callers check
            ' that flag before relying on the result.
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Set this to True together with dataSource to emit the attribute. XmlIgnoreAttribute
            ' keeps the flag itself out of the XML.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Recommendation
    
    ''' <summary>
    ''' Recommendation wraps a single text value with an optional dataSource attribute. The element
    ''' has no child elements, and its text maps to Value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Same presence-flag rule as the other classes: dataSource is emitted only while this is True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, typed as Recommendation_simple. XmlTextAttribute on Value binds it to the text
    ''' node, so serializing writes the value between the element's tags.
    ''' </summary>
    Private valueField As Recommendation_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Recommendation_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class VentilationRateUnits
    
    ''' <summary>
    ''' Same wrapper shape as Recommendation. It gives the units text its own dataSource attribute,
    ''' separate from that of the rate it accompanies in WholeBldgVentDesignInfo.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text of the units element, converted to VentilationRateUnits_simple on read and written back
    ''' as text.
    ''' </summary>
    Private valueField As VentilationRateUnits_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As VentilationRateUnits_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WholeBldgVentilationRequirementMethod
    
    ''' <summary>
    ''' Wrapper for the text of the Method element of WholeBldgVentDesignInfo, again with its own
    ''' optional dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the method text. The element is written whenever the wrapper object exists, so to
    ''' leave it out, set the parent's Method to Nothing rather than changing this value.
    ''' </summary>
    Private valueField As WholeBldgVentilationRequirementMethod_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As WholeBldgVentilationRequirementMethod_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WholeBldgVentDesignInfo
    
    ''' <summary>
    ''' WholeBldgVentDesignInfo records one whole-building ventilation design. Its children
    ''' serialize in declaration order, and any reference-typed field left as Nothing is omitted.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' Method is a wrapper object rather than a bare value, so the method text and its dataSource
    ''' travel together as one element.
    ''' </summary>
    Private methodField As WholeBldgVentilationRequirementMethod
    
    ''' <summary>
    ''' Nothing here ties this flag to the infiltration fields below. InfiltrationCreditCFMnat can
    ''' hold a value whatever this flag says.
    ''' </summary>
    Private infiltrationCreditAppliedField As BooleanWithNA
    
    Private localWeatherFactorField As HPXMLDouble
    
    ''' <summary>
    ''' LocalWeatherFactor and NFactor are stored inputs only; no member computes a credit or a rate
    ''' from them.
    ''' </summary>
    Private nFactorField As HPXMLDouble
    
    ''' <summary>
    ''' Unlike its HPXMLDouble neighbours, this is an HPXMLInteger, whose value is kept as integer
    ''' text. Code reading it converts the string itself.
    ''' </summary>
    Private infiltrationCreditCFMnatField As HPXMLInteger
    
    ''' <summary>
    ''' The rate number and its unit live in separate elements. RequiredVentilationRateUnits wraps
    ''' the unit so it can carry its own dataSource.
    ''' </summary>
    Private requiredVentilationRateField As HPXMLDouble
    
    Private requiredVentilationRateUnitsField As VentilationRateUnits
    
    ''' <summary>
    ''' Holds at most one Recommendation element; its text and dataSource are carried by the wrapper
    ''' class.
    ''' </summary>
    Private ventilationImprovementRecommendationField As Recommendation
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Method() As WholeBldgVentilationRequirementMethod
        Get
            Return Me.methodField
        End Get
        Set
            Me.methodField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property InfiltrationCreditApplied() As BooleanWithNA
        Get
            Return Me.infiltrationCreditAppliedField
        End Get
        Set
            Me.infiltrationCreditAppliedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LocalWeatherFactor() As HPXMLDouble
        Get
            Return Me.localWeatherFactorField
        End Get
        Set
            Me.localWeatherFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NFactor() As HPXMLDouble
        Get
            Return Me.nFactorField
        End Get
        Set
            Me.nFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property InfiltrationCreditCFMnat() As HPXMLInteger
        Get
            Return Me.infiltrationCreditCFMnatField
        End Get
        Set
            Me.infiltrationCreditCFMnatField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RequiredVentilationRate() As HPXMLDouble
        Get
            Return Me.requiredVentilationRateField
        End Get
        Set
            Me.requiredVentilationRateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RequiredVentilationRateUnits() As VentilationRateUnits
        Get
            Return Me.requiredVentilationRateUnitsField
        End Get
        Set
            Me.requiredVentilationRateUnitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property VentilationImprovementRecommendation() As Recommendation
        Get
            Return Me.ventilationImprovementRecommendationField
        End Get
        Set
            Me.ventilationImprovementRecommendationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HPXMLInteger
    
    ''' <summary>
    ''' HPXMLInteger carries integer element text plus the optional dataSource attribute used
    ''' throughout this file.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as String because DataType:="integer" on the text binding is the unbounded XML integer
    ''' type. This class does no parsing, so a caller reading "120" converts it, and Long.Parse
    ''' would throw OverflowException for text above Long.MaxValue.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="integer")>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' This setter accepts any string; it does not check that the text is a valid integer.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafety
    
    ''' <summary>
    ''' HealthAndSafety is the container for the per-topic sections. Each section is an independent
    ''' object, and one left as Nothing is omitted from the XML, so a document may carry, say, only
    ''' Radon and Asbestos.
    ''' </summary>
    Private generalField As HealthAndSafetyGeneral
    
    ''' <summary>
    ''' Ventilation leads, through HealthAndSafetyVentilation, to the whole-building and spot
    ''' ventilation design classes in this file.
    ''' </summary>
    Private ventilationField As HealthAndSafetyVentilation
    
    Private moistureControlField As HealthAndSafetyMoistureControl
    
    ''' <summary>
    ''' CombustionAppliances is the entry point to the nested zone and appliance-test classes below.
    ''' </summary>
    Private combustionAppliancesField As HealthAndSafetyCombustionAppliances
    
    Private stoveTestField As HealthAndSafetyStoveTest
    
    Private leadPaintField As HealthAndSafetyLeadPaint
    
    Private radonField As HealthAndSafetyRadon
    
    Private sourcePollutantsField As HealthAndSafetySourcePollutants
    
    Private pestsField As HealthAndSafetyPests
    
    Private asbestosField As HealthAndSafetyAsbestos
    
    Private sprayFoamField As HealthAndSafetySprayFoam
    
    ''' <summary>
    ''' The extension element is written after all sections because XmlSerializer writes properties
    ''' in declaration order. The dataSource attribute is unaffected by order.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property General() As HealthAndSafetyGeneral
        Get
            Return Me.generalField
        End Get
        Set
            Me.generalField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Ventilation() As HealthAndSafetyVentilation
        Get
            Return Me.ventilationField
        End Get
        Set
            Me.ventilationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MoistureControl() As HealthAndSafetyMoistureControl
        Get
            Return Me.moistureControlField
        End Get
        Set
            Me.moistureControlField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CombustionAppliances() As HealthAndSafetyCombustionAppliances
        Get
            Return Me.combustionAppliancesField
        End Get
        Set
            Me.combustionAppliancesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property StoveTest() As HealthAndSafetyStoveTest
        Get
            Return Me.stoveTestField
        End Get
        Set
            Me.stoveTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LeadPaint() As HealthAndSafetyLeadPaint
        Get
            Return Me.leadPaintField
        End Get
        Set
            Me.leadPaintField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Radon() As HealthAndSafetyRadon
        Get
            Return Me.radonField
        End Get
        Set
            Me.radonField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SourcePollutants() As HealthAndSafetySourcePollutants
        Get
            Return Me.sourcePollutantsField
        End Get
        Set
            Me.sourcePollutantsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pests() As HealthAndSafetyPests
        Get
            Return Me.pestsField
        End Get
        Set
            Me.pestsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Asbestos() As HealthAndSafetyAsbestos
        Get
            Return Me.asbestosField
        End Get
        Set
            Me.asbestosField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SprayFoam() As HealthAndSafetySprayFoam
        Get
            Return Me.sprayFoamField
        End Get
        Set
            Me.sprayFoamField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyGeneral
    
    ''' <summary>
    ''' AnonymousType:=True marks this as the inline type of HealthAndSafety's General element, so
    ''' it has no standalone XML type name. Its class name joins the parent and element names.
    ''' </summary>
    Private testsCompletedField As HPXMLBoolean
    
    ''' <summary>
    ''' TestsCompleted and TestsPassed are independent. Nothing stops TestsPassed from being set
    ''' while TestsCompleted is Nothing.
    ''' </summary>
    Private testsPassedField As HPXMLBoolean
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property TestsCompleted() As HPXMLBoolean
        Get
            Return Me.testsCompletedField
        End Get
        Set
            Me.testsCompletedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TestsPassed() As HPXMLBoolean
        Get
            Return Me.testsPassedField
        End Get
        Set
            Me.testsPassedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyVentilation
    
    ''' <summary>
    ''' Inline type of HealthAndSafety's Ventilation element. It links the two design records
    ''' defined earlier, each held as at most one child element.
    ''' </summary>
    Private wholeBuildingVentilationDesignField As WholeBldgVentDesignInfo
    
    Private spotVentilationDesignField As SpotVentDesignInfo
    
    ''' <summary>
    ''' OtherVentilationIssues and VentilationImprovement are single optional children, written
    ''' after the two design records.
    ''' </summary>
    Private otherVentilationIssuesField As OtherVentIssues
    
    Private ventilationImprovementField As VentilationImprovementInfo
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property WholeBuildingVentilationDesign() As WholeBldgVentDesignInfo
        Get
            Return Me.wholeBuildingVentilationDesignField
        End Get
        Set
            Me.wholeBuildingVentilationDesignField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SpotVentilationDesign() As SpotVentDesignInfo
        Get
            Return Me.spotVentilationDesignField
        End Get
        Set
            Me.spotVentilationDesignField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OtherVentilationIssues() As OtherVentIssues
        Get
            Return Me.otherVentilationIssuesField
        End Get
        Set
            Me.otherVentilationIssuesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property VentilationImprovement() As VentilationImprovementInfo
        Get
            Return Me.ventilationImprovementField
        End Get
        Set
            Me.ventilationImprovementField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyMoistureControl
    
    ''' <summary>
    ''' MoistureControlInfo is a repeated element list with no wrapper, while the improvement that
    ''' follows is a single child. The section therefore holds any number of info entries but at
    ''' most one improvement element.
    ''' </summary>
    Private moistureControlInfoField() As MoistureControlInfoType
    
    Private moistureControlImprovementField As MoistureControlImprovementInfo
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("MoistureControlInfo")>  _
    Public Property MoistureControlInfo() As MoistureControlInfoType()
        Get
            ' Returns the live array, so adding entries means assigning a new, larger array
            ' through the setter; resizing a copy elsewhere has no effect here.
            Return Me.moistureControlInfoField
        End Get
        Set
            Me.moistureControlInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MoistureControlImprovement() As MoistureControlImprovementInfo
        Get
            Return Me.moistureControlImprovementField
        End Get
        Set
            Me.moistureControlImprovementField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyCombustionAppliances
    
    ''' <summary>
    ''' Inline type of HealthAndSafety's CombustionAppliances element: one
    ''' MaxAmbientCOinLivingSpaceDuringAudit value for the whole section plus a list of zones.
    ''' </summary>
    Private maxAmbientCOinLivingSpaceDuringAuditField As HPXMLDouble
    
    ''' <summary>
    ''' Each array item serializes as its own CombustionApplianceZone element, in array order, and
    ''' reading returns them in document order.
    ''' </summary>
    Private combustionApplianceZoneField() As HealthAndSafetyCombustionAppliancesCombustionApplianceZone
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property MaxAmbientCOinLivingSpaceDuringAudit() As HPXMLDouble
        Get
            Return Me.maxAmbientCOinLivingSpaceDuringAuditField
        End Get
        Set
            Me.maxAmbientCOinLivingSpaceDuringAuditField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CombustionApplianceZone")>  _
    Public Property CombustionApplianceZone() As HealthAndSafetyCombustionAppliancesCombustionApplianceZone()
        Get
            Return Me.combustionApplianceZoneField
        End Get
        Set
            Me.combustionApplianceZoneField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyCombustionAppliancesCombustionApplianceZone
    
    ''' <summary>
    ''' One CombustionApplianceZone entry: its identifier, limit, two pressure-test configurations,
    ''' findings and per-appliance tests, written in the order declared here.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private cAZDepressurizationLimitField As CAZDepressurizationLimit
    
    ''' <summary>
    ''' BaselineTest and PoorCaseTest share the CAZTestConfiguration type and differ only by element
    ''' name. Swapping the two properties would swap the meaning of the stored data without any
    ''' error.
    ''' </summary>
    Private baselineTestField As CAZTestConfiguration
    
    Private poorCaseTestField As CAZTestConfiguration
    
    ''' <summary>
    ''' NetPressureChange is stored, not computed from the two test configurations. A caller that
    ''' edits either test must update it too.
    ''' </summary>
    Private netPressureChangeField As NetPressureChange
    
    Private depressurizationFindingPoorCaseField As DepressurizationFindingPoorCase
    
    ''' <summary>
    ''' The measured amount and the exceeded flag are separate fields with no link between them. For
    ''' example, an amount of 40 with the flag False is stored exactly as given.
    ''' </summary>
    Private amountAmbientCOinCAZduringTestingField As HPXMLDouble
    
    Private ambientCOinCAZExceeded35ppmduringTestingField As HPXMLBoolean
    
    ''' <summary>
    ''' Each appliance tested in this zone becomes one CombustionApplianceTest element, in array
    ''' order.
    ''' </summary>
    Private combustionApplianceTestField() As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTest
    
    ''' <summary>
    ''' Free-text notes wrapper; being a reference, Nothing omits the element.
    ''' </summary>
    Private notesField As HPXMLString
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            Me.systemIdentifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>  _
    Public Property ExternalResource() As ExternalResource()
        Get
            Return Me.externalResourceField
        End Get
        Set
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CAZDepressurizationLimit() As CAZDepressurizationLimit
        Get
            Return Me.cAZDepressurizationLimitField
        End Get
        Set
            Me.cAZDepressurizationLimitField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BaselineTest() As CAZTestConfiguration
        Get
            Return Me.baselineTestField
        End Get
        Set
            Me.baselineTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PoorCaseTest() As CAZTestConfiguration
        Get
            Return Me.poorCaseTestField
        End Get
        Set
            Me.poorCaseTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NetPressureChange() As NetPressureChange
        Get
            Return Me.netPressureChangeField
        End Get
        Set
            Me.netPressureChangeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DepressurizationFindingPoorCase() As DepressurizationFindingPoorCase
        Get
            Return Me.depressurizationFindingPoorCaseField
        End Get
        Set
            Me.depressurizationFindingPoorCaseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AmountAmbientCOinCAZduringTesting() As HPXMLDouble
        Get
            Return Me.amountAmbientCOinCAZduringTestingField
        End Get
        Set
            Me.amountAmbientCOinCAZduringTestingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AmbientCOinCAZExceeded35ppmduringTesting() As HPXMLBoolean
        Get
            Return Me.ambientCOinCAZExceeded35ppmduringTestingField
        End Get
        Set
            Me.ambientCOinCAZExceeded35ppmduringTestingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CombustionApplianceTest")>  _
    Public Property CombustionApplianceTest() As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTest()
        Get
            ' Returns the stored array reference, shared with whoever set it, so edits through
            ' either reference affect both.
            Return Me.combustionApplianceTestField
        End Get
        Set
            Me.combustionApplianceTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Notes() As HPXMLString
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTest
    
    ''' <summary>
    ''' CAZAppliance and CombustionVentingSystem are RemoteReference values. This class stores them
    ''' as given without resolving them.
    ''' </summary>
    Private cAZApplianceField As RemoteReference
    
    Private combustionVentingSystemField As RemoteReference
    
    ''' <summary>
    ''' The visual flue condition and its free-text notes are separate elements, and either may be
    ''' absent.
    ''' </summary>
    Private flueVisualConditionField As FlueCondition
    
    Private flueConditionNotesField As HPXMLString
    
    ''' <summary>
    ''' Outdoor temperature and stack temperature use Temperature, whose Value is a Double, so an
    ''' instance created without setting Value writes 0.
    ''' </summary>
    Private outsideTemperatureFlueDraftTestField As Temperature
    
    ''' <summary>
    ''' FlueDraftTest and SpillageTest are nested classes derived from CAZApplianceReading, so each
    ''' serializes the inherited reading's elements before its own extension.
    ''' </summary>
    Private flueDraftTestField As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestFlueDraftTest
    
    Private spillageTestField As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestSpillageTest
    
    ''' <summary>
    ''' Held as one child element per appliance test.
    ''' </summary>
    Private carbonMonoxideTestField As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestCarbonMonoxideTest
    
    Private stackTemperatureField As Temperature
    
    ''' <summary>
    ''' FuelLeaks repeats as sibling elements without a wrapper; zero items write none.
    ''' </summary>
    Private fuelLeaksField() As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestFuelLeaks
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property CAZAppliance() As RemoteReference
        Get
            Return Me.cAZApplianceField
        End Get
        Set
            Me.cAZApplianceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CombustionVentingSystem() As RemoteReference
        Get
            Return Me.combustionVentingSystemField
        End Get
        Set
            Me.combustionVentingSystemField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FlueVisualCondition() As FlueCondition
        Get
            Return Me.flueVisualConditionField
        End Get
        Set
            Me.flueVisualConditionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FlueConditionNotes() As HPXMLString
        Get
            Return Me.flueConditionNotesField
        End Get
        Set
            Me.flueConditionNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OutsideTemperatureFlueDraftTest() As Temperature
        Get
            Return Me.outsideTemperatureFlueDraftTestField
        End Get
        Set
            Me.outsideTemperatureFlueDraftTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FlueDraftTest() As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestFlueDraftTest
        Get
            Return Me.flueDraftTestField
        End Get
        Set
            Me.flueDraftTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SpillageTest() As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestSpillageTest
        Get
            Return Me.spillageTestField
        End Get
        Set
            Me.spillageTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CarbonMonoxideTest() As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestCarbonMonoxideTest
        Get
            Return Me.carbonMonoxideTestField
        End Get
        Set
            Me.carbonMonoxideTestField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property StackTemperature() As Temperature
        Get
            Return Me.stackTemperatureField
        End Get
        Set
            Me.stackTemperatureField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FuelLeaks")>  _
    Public Property FuelLeaks() As HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestFuelLeaks()
        Get
            Return Me.fuelLeaksField
        End Get
        Set
            Me.fuelLeaksField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class Temperature
    
    ''' <summary>
    ''' Temperature pairs a numeric text value with the optional dataSource attribute. It has no
    ''' units field of its own.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Double, so it defaults to 0 and is always written as text when the wrapper exists; to
    ''' leave a temperature out, set the parent property to Nothing. XmlSerializer formats it with
    ''' invariant culture, so 21.5 writes "21.5" whatever the machine locale.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            ' The value is not range-checked; negative and fractional readings are stored as
            ' given.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestFlueDraftTest
    Inherits CAZApplianceReading
    
    ''' <summary>
    ''' Adds only an extension child to CAZApplianceReading. XmlSerializer writes inherited members
    ''' first, so extension follows the base reading's elements. No dataSource pair is declared
    ''' here.
    ''' </summary>
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class HealthAndSafetyCombustionAppliancesCombustionApplianceZoneCombustionApplianceTestSpillageTest
    Inherits CAZApplianceReading
    
    ''' <summary>
    ''' Same shape as the flue draft test. A separate class lets each element map to its own type
    ''' while sharing the inherited reading members.
    ''' </summary>
    Private extensionField As extensionType
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
End Class
