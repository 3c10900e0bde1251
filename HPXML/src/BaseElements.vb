' Maps an HPXML-style XML vocabulary onto plain .NET classes that
' System.Xml.Serialization.XmlSerializer reads and writes. Each class stands for one schema type
' in the namespace on its XmlTypeAttribute, and each public property stands for a child element,
' an attribute or the element's text. Objects nest by reference: ProjectDetailsTypeMeasures holds
' MeasureDetailsType entries, those hold EnergySavingsType and WaterSavingsType arrays, and those
' in turn hold FuelSavingsType and EndUseInfoType entries. Every class pairs a dataSource
' attribute with an XmlIgnore'd dataSourceSpecified flag, which the serializer checks before
' writing that attribute. No accessor validates, converts or copies anything, so the objects hold
' exactly what callers or the serializer put into them.
Imports System.Xml.Serialization

''' <summary>
''' Groups two separate cost totals, each written as its own child element carrying a number as
''' text. A property left as Nothing produces no element when serialized, so either total may be
''' absent. DebuggerStepThrough makes the debugger step over these accessors. Serializable lets
''' runtime serializers that work on fields copy the private members, including the Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class TotalCostType

    Private totalCostHealthSafetyMeasuresField As TotalCostHealthSafetyMeasures

    Private totalCostQualEnergyMeasuresField As TotalCostQualEnergyMeasures

    ''' <summary>
    ''' Holds the dataSource attribute value. On its own it never decides whether the attribute
    ''' appears in the output; dataSourceFieldSpecified does.
    ''' </summary>
    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' XmlSerializer writes child elements in the order the properties are declared. Moving this
    ''' property below TotalCostQualEnergyMeasures changes the element sequence in the output.
    ''' </summary>
    Public Property TotalCostHealthSafetyMeasures() As TotalCostHealthSafetyMeasures
        Get
            Return Me.totalCostHealthSafetyMeasuresField
        End Get
        Set
            Me.totalCostHealthSafetyMeasuresField = value
        End Set
    End Property

    Public Property TotalCostQualEnergyMeasures() As TotalCostQualEnergyMeasures
        Get
            Return Me.totalCostQualEnergyMeasuresField
        End Get
        Set
            Me.totalCostQualEnergyMeasuresField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlAttribute makes this an attribute on the element itself, not a child element, so it sits
    ''' beside whatever children or text the element has.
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
    ''' XmlSerializer treats a Boolean member named after another member plus "Specified" as that
    ''' member's presence flag. On write, dataSource is emitted only while this is True. On read,
    ''' the serializer sets it to True when the attribute is present. XmlIgnore keeps the flag
    ''' itself out of the XML. Assigning dataSource without also setting this flag leaves the
    ''' attribute out of the output.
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
''' A simple-content type: a number as the element's text plus an optional dataSource attribute,
''' with no child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class TotalCostHealthSafetyMeasures

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' A plain Double, so it starts at 0 and cannot be Nothing.
    ''' </summary>
    Private valueField As Double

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
    ''' XmlText puts Value into the element's text. For example, Value = 1250.5 serializes as 1250.5
    ''' between the opening and closing tags. Because Double has no "absent" state, the text is
    ''' always written: a total that was never assigned comes out as 0 and looks the same as a real
    ''' zero.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same layout as TotalCostHealthSafetyMeasures but a distinct type. An instance of one cannot be
''' assigned to the other's property on TotalCostType, even though the XML shapes match.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class TotalCostQualEnergyMeasures

    Private dataSourceField As DataSource

    ''' <summary>
    ''' Defaults to False, so a freshly constructed instance writes no dataSource attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    Private valueField As Double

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
    ''' On read, the serializer parses the text as an XML double. Text that is not a valid number
    ''' makes Deserialize throw an InvalidOperationException instead of leaving Value at 0.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' AnonymousType:=True maps this class to a schema type declared inline inside its parent element,
''' with no type name of its own. Its content is zero or more Incentive elements plus the dataSource
''' attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ProjectDetailsTypeIncentives

    Private incentiveField() As IncentiveDetailsType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' XmlElement on an array writes each entry as a separate Incentive element directly inside
    ''' this element, with no extra wrapper. Three entries give three consecutive Incentive siblings
    ''' in array order. Nothing gives none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Incentive")>  _
    Public Property Incentive() As IncentiveDetailsType()
        Get
            Return Me.incentiveField
        End Get
        Set
            Me.incentiveField = value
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
    ''' Same presence rule as elsewhere: the wrapper's own dataSource attribute is written only
    ''' while this flag is True, whatever the Incentive entries carry.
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
''' Describes one incentive: an identifier block, funding source code and name, an amount and an
''' extension element. Each is a separate object reference, and any left as Nothing is omitted on
''' write.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class IncentiveDetailsType

    ''' <summary>
    ''' Reuses SystemIdentifiersInfoType, the same type that
    ''' MeasureDetailsTypeMeasureSystemIdentifiers holds in an array, so one object shape serves
    ''' both places.
    ''' </summary>
    Private incentiveTypeField As SystemIdentifiersInfoType

    Private fundingSourceCodeField As FundingSourceCode

    Private fundingSourceNameField As FundingSourceName

    Private incentiveAmountField As IncentiveAmount

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property IncentiveType() As SystemIdentifiersInfoType
        Get
            Return Me.incentiveTypeField
        End Get
        Set
            Me.incentiveTypeField = value
        End Set
    End Property

    Public Property FundingSourceCode() As FundingSourceCode
        Get
            Return Me.fundingSourceCodeField
        End Get
        Set
            Me.fundingSourceCodeField = value
        End Set
    End Property

    Public Property FundingSourceName() As FundingSourceName
        Get
            Return Me.fundingSourceNameField
        End Get
        Set
            Me.fundingSourceNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as an IncentiveAmount object, not a number. Nothing here checks it against
    ''' TotalCostType or Cost on a measure.
    ''' </summary>
    Public Property IncentiveAmount() As IncentiveAmount
        Get
            Return Me.incentiveAmountField
        End Get
        Set
            Me.incentiveAmountField = value
        End Set
    End Property

    ''' <summary>
    ''' The lowercase name is also the element name, because no XmlElement attribute renames it.
    ''' Renaming the property changes the element name in the XML.
    ''' </summary>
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
    ''' The accessors for dataSource and this flag do not touch each other. Code that copies
    ''' dataSource from one object to another must copy this flag too, or the attribute is silently
    ''' dropped on write.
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
''' One energy savings record: whether the figures are measured or estimated, gross or net, a list
''' of per-fuel savings, demand savings and an annual percent reduction.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EnergySavingsType

    ''' <summary>
    ''' Backing field for EnergySavingsType1.
    ''' </summary>
    Private energySavingsType1Field As MeasuredOrEstimated

    Private energySavingsReportedField As GrossOrNet

    Private fuelSavingsField() As FuelSavingsType

    Private demandSavingsField As HPXMLDouble

    Private annualPercentReductionField As HPXMLDouble

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' The property name differs from the element name, and this attribute maps it back to
    ''' EnergySavingsType. Without the attribute the serializer would use EnergySavingsType1 as the
    ''' element name, and existing documents would no longer read into this property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("EnergySavingsType")>  _
    Public Property EnergySavingsType1() As MeasuredOrEstimated
        Get
            Return Me.energySavingsType1Field
        End Get
        Set
            Me.energySavingsType1Field = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a GrossOrNet object whose text value tells how the savings figures are reported.
    ''' Nothing in this class acts on that value.
    ''' </summary>
    Public Property EnergySavingsReported() As GrossOrNet
        Get
            Return Me.energySavingsReportedField
        End Get
        Set
            Me.energySavingsReportedField = value
        End Set
    End Property

    ''' <summary>
    ''' Each array entry becomes its own FuelSavings sibling element. Two entries give two
    ''' FuelSavings elements, each with its own Fuel and Units.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("FuelSavings")>  _
    Public Property FuelSavings() As FuelSavingsType()
        Get
            Return Me.fuelSavingsField
        End Get
        Set
            Me.fuelSavingsField = value
        End Set
    End Property

    Public Property DemandSavings() As HPXMLDouble
        Get
            Return Me.demandSavingsField
        End Get
        Set
            Me.demandSavingsField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of the PctReduction values in the FuelSavings entries. No code here
    ''' derives one from the others or keeps them consistent.
    ''' </summary>
    Public Property AnnualPercentReduction() As HPXMLDouble
        Get
            Return Me.annualPercentReductionField
        End Get
        Set
            Me.annualPercentReductionField = value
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
''' Wraps a MeasuredOrEstimated_simple value as the element's text, with the usual optional
''' dataSource attribute. EnergySavingsType and WaterSavingsType both use it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class MeasuredOrEstimated

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As MeasuredOrEstimated_simple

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
    ''' False by default, so the dataSource attribute on this element is omitted unless a caller or
    ''' the serializer sets this flag.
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

    ''' <summary>
    ''' The text written is the serializer's text form of MeasuredOrEstimated_simple. On read, the
    ''' text must match a form that type accepts, or deserialization fails.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As MeasuredOrEstimated_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Same simple-content pattern as MeasuredOrEstimated, but the text is a GrossOrNet_simple value.
''' It is a separate class, so the two cannot be assigned to each other's properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class GrossOrNet

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As GrossOrNet_simple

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
    ''' As with the other XmlText properties, this value is always written as the element's text,
    ''' since it cannot be left unset.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As GrossOrNet_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Savings for one fuel. It holds the fuel, a unit, totals in that unit and in currency, a percent
''' reduction, and a breakdown by end use. The values are stored side by side with no conversion or
''' arithmetic.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class FuelSavingsType

    Private fuelField As FuelType

    ''' <summary>
    ''' Read alongside TotalSavings. Nothing here rescales TotalSavings when Units changes, so any
    ''' conversion has to happen outside this class.
    ''' </summary>
    Private unitsField As energyUnitType

    Private totalSavingsField As HPXMLDouble

    Private totalDollarSavingsField As HPXMLDouble

    Private pctReductionField As HPXMLDouble

    Private endUseSavingsField() As EndUseInfoType

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property Fuel() As FuelType
        Get
            Return Me.fuelField
        End Get
        Set
            Me.fuelField = value
        End Set
    End Property

    Public Property Units() As energyUnitType
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property

    ''' <summary>
    ''' TotalSavings, TotalDollarSavings and PctReduction are independent properties. No code here
    ''' computes one from another or checks them against each other.
    ''' </summary>
    Public Property TotalSavings() As HPXMLDouble
        Get
            Return Me.totalSavingsField
        End Get
        Set
            Me.totalSavingsField = value
        End Set
    End Property

    Public Property TotalDollarSavings() As HPXMLDouble
        Get
            Return Me.totalDollarSavingsField
        End Get
        Set
            Me.totalDollarSavingsField = value
        End Set
    End Property

    Public Property PctReduction() As HPXMLDouble
        Get
            Return Me.pctReductionField
        End Get
        Set
            Me.pctReductionField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as repeated EndUseSavings elements, one per entry, in array order. Their values are
    ''' not summed or compared with TotalSavings anywhere in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("EndUseSavings")>  _
    Public Property EndUseSavings() As EndUseInfoType()
        Get
            Return Me.endUseSavingsField
        End Get
        Set
            Me.endUseSavingsField = value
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
''' Pairs an end-use category with a numeric value. It appears as the entries of
''' FuelSavingsType.EndUseSavings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class EndUseInfoType

    ''' <summary>
    ''' Holds the category as an endUseType object, so the category can carry its own dataSource
    ''' attribute apart from this record's.
    ''' </summary>
    Private endUseField As endUseType

    Private endUseValueField As HPXMLDouble

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property EndUse() As endUseType
        Get
            Return Me.endUseField
        End Get
        Set
            Me.endUseField = value
        End Set
    End Property

    Public Property EndUseValue() As HPXMLDouble
        Get
            Return Me.endUseValueField
        End Get
        Set
            Me.endUseValueField = value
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
''' Simple-content wrapper whose text is an endUseType_simple value. The class name starts in
''' lowercase, and XmlType exposes it under that name in the schema namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class endUseType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Private valueField As endUseType_simple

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
    ''' Serialized as the element's text. On read, text that endUseType_simple does not accept makes
    ''' deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As endUseType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Water counterpart of FuelSavingsType. It uses a waterUnitType for Units, adds RainBarrels and
''' ReclaimedWaterSystem, and shares MeasuredOrEstimated with EnergySavingsType for its type flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class WaterSavingsType

    Private waterSavingsType1Field As MeasuredOrEstimated

    Private unitsField As waterUnitType

    Private totalSavingsField As HPXMLDouble

    Private totalDollarSavingsField As HPXMLDouble

    Private pctReductionField As HPXMLDouble

    Private rainBarrelsField As HPXMLDouble

    Private reclaimedWaterSystemField As HPXMLBoolean

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Like EnergySavingsType1, this property name differs from the element name. The attribute
    ''' keeps the XML element named WaterSavingsType.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("WaterSavingsType")>  _
    Public Property WaterSavingsType1() As MeasuredOrEstimated
        Get
            Return Me.waterSavingsType1Field
        End Get
        Set
            Me.waterSavingsType1Field = value
        End Set
    End Property

    Public Property Units() As waterUnitType
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property

    Public Property TotalSavings() As HPXMLDouble
        Get
            Return Me.totalSavingsField
        End Get
        Set
            Me.totalSavingsField = value
        End Set
    End Property

    Public Property TotalDollarSavings() As HPXMLDouble
        Get
            Return Me.totalDollarSavingsField
        End Get
        Set
            Me.totalDollarSavingsField = value
        End Set
    End Property

    Public Property PctReduction() As HPXMLDouble
        Get
            Return Me.pctReductionField
        End Get
        Set
            Me.pctReductionField = value
        End Set
    End Property

    ''' <summary>
    ''' RainBarrels and ReclaimedWaterSystem are plain extra children. Like every reference property
    ''' here, they are omitted from the output when Nothing.
    ''' </summary>
    Public Property RainBarrels() As HPXMLDouble
        Get
            Return Me.rainBarrelsField
        End Get
        Set
            Me.rainBarrelsField = value
        End Set
    End Property

    Public Property ReclaimedWaterSystem() As HPXMLBoolean
        Get
            Return Me.reclaimedWaterSystemField
        End Get
        Set
            Me.reclaimedWaterSystemField = value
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
''' Anonymous inline schema type holding zero or more Measure elements. It has the same wrapper
''' shape as ProjectDetailsTypeIncentives.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class ProjectDetailsTypeMeasures

    Private measureField() As MeasureDetailsType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Each MeasureDetailsType in the array becomes one Measure element directly under this
    ''' wrapper. Nothing writes no Measure elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Measure")>  _
    Public Property Measure() As MeasureDetailsType()
        Get
            Return Me.measureField
        End Get
        Set
            Me.measureField = value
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
''' One measure with everything recorded about it: identifiers, code and description, quantity,
''' location, life, date, cost, incentives, savings, notes, status, contractor, QA and the replaced
''' and installed components. Properties are written in declaration order, and each one left as
''' Nothing is skipped.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class MeasureDetailsType

    Private measureSystemIdentifiersField As MeasureDetailsTypeMeasureSystemIdentifiers

    ''' <summary>
    ''' An array of ExternalResource entries, written as repeated ExternalResource elements.
    ''' </summary>
    Private externalResourceField() As ExternalResource

    Private measureCodeField As MeasureCode

    Private measureDescriptionField As MeasureDescription

    Private quantityField As MeasureDetailsTypeQuantity

    Private locationField As UnitLocation

    Private estimatedLifeField As EstimatedLife

    Private installationDateField As InstallationDate

    Private costField As Cost

    Private unitPricingIndicatorField As HPXMLBoolean

    Private incentivesField As MeasureDetailsTypeIncentives

    Private resourceSavingsInfoField As MeasureDetailsTypeResourceSavingsInfo

    Private energySavingsInfoField() As EnergySavingsType

    Private waterSavingsInfoField() As WaterSavingsType

    Private customerNotesField As Notes

    Private workscopeNotesField As Notes

    Private statusField As ImprovementStatusType

    Private notInstalledReasonCodeField As HPXMLString

    Private installingContractorField As RemoteReference

    Private qaField As MeasureDetailsTypeQA

    Private replacedComponentsField As MeasureDetailsTypeReplacedComponents

    Private installedComponentsField As MeasureDetailsTypeInstalledComponents

    Private extensionField As extensionType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    Public Property MeasureSystemIdentifiers() As MeasureDetailsTypeMeasureSystemIdentifiers
        Get
            Return Me.measureSystemIdentifiersField
        End Get
        Set
            Me.measureSystemIdentifiersField = value
        End Set
    End Property

    ''' <summary>
    ''' The property and its element type share the name ExternalResource. XmlElement fixes the
    ''' element name, so each entry is written as an ExternalResource sibling.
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

    Public Property MeasureCode() As MeasureCode
        Get
            Return Me.measureCodeField
        End Get
        Set
            Me.measureCodeField = value
        End Set
    End Property

    Public Property MeasureDescription() As MeasureDescription
        Get
            Return Me.measureDescriptionField
        End Get
        Set
            Me.measureDescriptionField = value
        End Set
    End Property

    Public Property Quantity() As MeasureDetailsTypeQuantity
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property

    Public Property Location() As UnitLocation
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property

    Public Property EstimatedLife() As EstimatedLife
        Get
            Return Me.estimatedLifeField
        End Get
        Set
            Me.estimatedLifeField = value
        End Set
    End Property

    Public Property InstallationDate() As InstallationDate
        Get
            Return Me.installationDateField
        End Get
        Set
            Me.installationDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing in this class multiplies by Quantity or reads UnitPricingIndicator,
    ''' so any per-unit interpretation happens outside.
    ''' </summary>
    Public Property Cost() As Cost
        Get
            Return Me.costField
        End Get
        Set
            Me.costField = value
        End Set
    End Property

    Public Property UnitPricingIndicator() As HPXMLBoolean
        Get
            Return Me.unitPricingIndicatorField
        End Get
        Set
            Me.unitPricingIndicatorField = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as MeasureDetailsTypeIncentives, a different class from ProjectDetailsTypeIncentives,
    ''' even though both sit under Incentives elements.
    ''' </summary>
    Public Property Incentives() As MeasureDetailsTypeIncentives
        Get
            Return Me.incentivesField
        End Get
        Set
            Me.incentivesField = value
        End Set
    End Property

    Public Property ResourceSavingsInfo() As MeasureDetailsTypeResourceSavingsInfo
        Get
            Return Me.resourceSavingsInfoField
        End Get
        Set
            Me.resourceSavingsInfoField = value
        End Set
    End Property

    ''' <summary>
    ''' One EnergySavingsInfo element per entry, each a full EnergySavingsType. A measure can
    ''' therefore carry, for example, both a measured and an estimated record side by side.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("EnergySavingsInfo")>  _
    Public Property EnergySavingsInfo() As EnergySavingsType()
        Get
            Return Me.energySavingsInfoField
        End Get
        Set
            Me.energySavingsInfoField = value
        End Set
    End Property

    ''' <summary>
    ''' Same repeated-element mapping as EnergySavingsInfo, using WaterSavingsType entries and
    ''' WaterSavingsInfo elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("WaterSavingsInfo")>  _
    Public Property WaterSavingsInfo() As WaterSavingsType()
        Get
            Return Me.waterSavingsInfoField
        End Get
        Set
            Me.waterSavingsInfoField = value
        End Set
    End Property

    ''' <summary>
    ''' CustomerNotes and WorkscopeNotes share the Notes type and differ only by element name, so
    ''' swapping their assignments goes unnoticed by the compiler.
    ''' </summary>
    Public Property CustomerNotes() As Notes
        Get
            Return Me.customerNotesField
        End Get
        Set
            Me.customerNotesField = value
        End Set
    End Property

    Public Property WorkscopeNotes() As Notes
        Get
            Return Me.workscopeNotesField
        End Get
        Set
            Me.workscopeNotesField = value
        End Set
    End Property

    Public Property Status() As ImprovementStatusType
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of Status: nothing here requires or clears a reason code depending on the status
    ''' value.
    ''' </summary>
    Public Property NotInstalledReasonCode() As HPXMLString
        Get
            Return Me.notInstalledReasonCodeField
        End Get
        Set
            Me.notInstalledReasonCodeField = value
        End Set
    End Property

    Public Property InstallingContractor() As RemoteReference
        Get
            Return Me.installingContractorField
        End Get
        Set
            Me.installingContractorField = value
        End Set
    End Property

    Public Property QA() As MeasureDetailsTypeQA
        Get
            Return Me.qaField
        End Get
        Set
            Me.qaField = value
        End Set
    End Property

    ''' <summary>
    ''' ReplacedComponents and InstalledComponents are separate wrapper objects. Nothing links an
    ''' entry in one to an entry in the other.
    ''' </summary>
    Public Property ReplacedComponents() As MeasureDetailsTypeReplacedComponents
        Get
            Return Me.replacedComponentsField
        End Get
        Set
            Me.replacedComponentsField = value
        End Set
    End Property

    Public Property InstalledComponents() As MeasureDetailsTypeInstalledComponents
        Get
            Return Me.installedComponentsField
        End Get
        Set
            Me.installedComponentsField = value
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
    ''' The measure's own dataSource attribute follows the usual Specified rule and is independent
    ''' of the dataSource flags on any nested object.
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
''' Anonymous inline wrapper holding the measure's SystemIdentifiersInfo entries, plus its own
''' optional dataSource attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class MeasureDetailsTypeMeasureSystemIdentifiers

    Private systemIdentifiersInfoField() As SystemIdentifiersInfoType

    Private dataSourceField As DataSource

    Private dataSourceFieldSpecified As Boolean

    ''' <summary>
    ''' Each entry becomes a SystemIdentifiersInfo element directly under the wrapper. Two entries
    ''' give two sibling elements in array order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SystemIdentifiersInfo")>  _
    Public Property SystemIdentifiersInfo() As SystemIdentifiersInfoType()
        Get
            Return Me.systemIdentifiersInfoField
        End Get
        Set
            Me.systemIdentifiersInfoField = value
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
    ''' Last presence flag in the file: as in every other class, the serializer emits dataSource
    ''' only while this is True, and sets it to True on read when the attribute is present.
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
