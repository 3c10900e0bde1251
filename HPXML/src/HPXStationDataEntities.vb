''' <summary>
''' Maps HPXML measure, status, floor and wall elements onto plain .NET classes that
''' System.Xml.Serialization.XmlSerializer reads and writes in the HPXML namespace set on each type.
''' The nested types follow the element tree. A measure's quantity, incentives, resource savings, QA
''' result and component lists become child objects or flattened arrays. The floor and wall wrappers
''' each hold one construction variant in an Object slot whose element name comes from the runtime
''' type. Every type carries the same dataSource attribute with a paired dataSourceSpecified flag,
''' which the serializer checks before writing the attribute. Single-valued wrappers put their
''' payload in the element text beside that attribute.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class MeasureDetailsTypeQuantity
    ''' <summary>
    ''' Units and Value have no XML attributes, so XmlSerializer writes them as child elements named
    ''' after the properties, in declaration order; a property left as Nothing produces no element.
    ''' </summary>
    Public Property Units As HPXMLString

    ''' <summary>
    ''' Reordering Value above Units would swap the order of the two child elements in the written
    ''' XML.
    ''' </summary>
    Public Property Value As Quantity

    ''' <summary>
    ''' Written as an attribute on the owning element rather than as a child element, and only when
    ''' dataSourceSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    ''' <summary>
    ''' Follows the XmlSerializer name-plus-Specified convention. When writing, False suppresses the
    ''' dataSource attribute whatever its value. When reading, the serializer sets the flag True if
    ''' the attribute is present. XmlIgnore keeps the flag itself out of the XML. Code that assigns
    ''' dataSource must also set this to True, or the value is silently dropped on output; the same
    ''' pairing applies in every class below.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

''' <summary>
''' Not marked as an anonymous type, so this class stands for a named schema type rather than an
''' inline element definition.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class UnitLocation

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean

    ''' <summary>
    ''' XmlText puts Value in the element's text content, so the element has no children and
    ''' dataSource is its only attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value As UnitLocation_simple

End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class InstallationDate

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean

    ''' <summary>
    ''' DataType "date" maps the value to xs:date, so only the year-month-day part is written. The
    ''' time of day is dropped, and a round trip returns the same day at midnight.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute(DataType:="date")>
    Public Property Value As System.DateTime
End Class


<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class MeasureDetailsTypeIncentives

    ''' <summary>
    ''' Each array entry becomes a sibling Incentive element directly under this element, with no
    ''' extra wrapper. Three entries yield three Incentive children, and a Nothing or empty array
    ''' writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Incentive")>
    Public Property Incentive As IncentiveDetailsType()

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean

End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class MeasureDetailsTypeResourceSavingsInfo

    ''' <summary>
    ''' Uses the same flattened array mapping: each entry is one ResourcesSaved element shaped by
    ''' the class below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ResourcesSaved")>
    Public Property ResourcesSaved As MeasureDetailsTypeResourceSavingsInfoResourcesSaved()

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class MeasureDetailsTypeResourceSavingsInfoResourcesSaved

    ''' <summary>
    ''' The five children are written in declaration order, so moving a property here moves its
    ''' element in the output.
    ''' </summary>
    Public Property ResourceTypeCode As ResourceTypeCode

    Public Property LoadProfile As LoadProfile

    Public Property Quantity As Quantity

    Public Property AnnualAmount As AnnualAmount

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class ImprovementStatusType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean

    ''' <summary>
    ''' As in UnitLocation, the status value is the element text and dataSource is the element's
    ''' only attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value As ImprovementStatusType_simple
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class MeasureDetailsTypeQA

    ''' <summary>
    ''' Reuses TestResultType, so the QAStatus element carries its own dataSource attribute,
    ''' independent of the one on this QA container.
    ''' </summary>
    Public Property QAStatus As TestResultType

    Public Property QAComments As Notes

    ''' <summary>
    ''' The extension child is typed extensionType here, as in ResourcesSaved and in every floor and
    ''' wall variant class.
    ''' </summary>
    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class TestResultType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean

    ''' <summary>
    ''' The result value is the element text, following the same text-plus-attribute pattern as
    ''' UnitLocation.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value As TestResultType_simple
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class MeasureDetailsTypeReplacedComponents

    ''' <summary>
    ''' Entries are RemoteReference objects written as repeated ReplacedComponent elements.
    ''' InstalledComponents below uses the same RemoteReference type, so the two lists differ only
    ''' in element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ReplacedComponent")>
    Public Property ReplacedComponent As RemoteReference()

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class MeasureDetailsTypeInstalledComponents

    <System.Xml.Serialization.XmlElementAttribute("InstalledComponent")>
    Public Property InstalledComponent As RemoteReference()

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class


''' <summary>
''' Holds exactly one floor construction variant, chosen through the element-name mapping on Item.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FloorType

    ''' <summary>
    ''' XmlSerializer picks the child element name from the runtime type of Item. Assigning a
    ''' FloorTypeWoodFrame writes a WoodFrame child, and reading a SolidConcrete child yields a
    ''' FloorTypeSolidConcrete. An object of any type outside these five makes serialization throw
    ''' InvalidOperationException, and Nothing writes no child.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Other", GetType(FloorTypeOther)),
     System.Xml.Serialization.XmlElementAttribute("SolidConcrete", GetType(FloorTypeSolidConcrete)),
     System.Xml.Serialization.XmlElementAttribute("SteelFrame", GetType(FloorTypeSteelFrame)),
     System.Xml.Serialization.XmlElementAttribute("StructuralInsulatedPanel", GetType(FloorTypeStructuralInsulatedPanel)),
     System.Xml.Serialization.XmlElementAttribute("WoodFrame", GetType(FloorTypeWoodFrame))>
    Public Property Item As Object

    ''' <summary>
    ''' This attribute belongs to the FloorType wrapper element itself, separate from the dataSource
    ''' on whichever variant object Item holds.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

''' <summary>
''' All five floor variant classes share one shape, an optional extension child plus dataSource. The
''' element name chosen in FloorType.Item is what records the construction kind.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FloorTypeOther

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FloorTypeSolidConcrete

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FloorTypeSteelFrame

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FloorTypeStructuralInsulatedPanel

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FloorTypeWoodFrame

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

''' <summary>
''' Single-valued wrapper like UnitLocation: FramingType_simple is written as element text beside
''' the dataSource attribute.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class FramingType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean

    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value As FramingType_simple
End Class

''' <summary>
''' Works like FloorType, with thirteen wall construction variants selected by the runtime type of
''' Item.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class WallType

    ''' <summary>
    ''' The names Other, SolidConcrete, SteelFrame and StructuralInsulatedPanel also appear in
    ''' FloorType but map to the WallType classes here. A FloorTypeSteelFrame assigned to
    ''' WallType.Item is rejected when serializing, and reading a SteelFrame child here always
    ''' produces a WallTypeSteelFrame.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Adobe", GetType(WallTypeAdobe)),
     System.Xml.Serialization.XmlElementAttribute("ConcreteMasonryUnit", GetType(WallTypeConcreteMasonryUnit)),
     System.Xml.Serialization.XmlElementAttribute("DoubleWoodStud", GetType(WallTypeDoubleWoodStud)),
     System.Xml.Serialization.XmlElementAttribute("InsulatedConcreteForms", GetType(WallTypeInsulatedConcreteForms)),
     System.Xml.Serialization.XmlElementAttribute("LogWall", GetType(WallTypeLogWall)),
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(WallTypeOther)),
     System.Xml.Serialization.XmlElementAttribute("SolidConcrete", GetType(WallTypeSolidConcrete)),
     System.Xml.Serialization.XmlElementAttribute("SteelFrame", GetType(WallTypeSteelFrame)),
     System.Xml.Serialization.XmlElementAttribute("Stone", GetType(WallTypeStone)),
     System.Xml.Serialization.XmlElementAttribute("StrawBale", GetType(WallTypeStrawBale)),
     System.Xml.Serialization.XmlElementAttribute("StructuralBrick", GetType(WallTypeStructuralBrick)),
     System.Xml.Serialization.XmlElementAttribute("StructuralInsulatedPanel", GetType(WallTypeStructuralInsulatedPanel)),
     System.Xml.Serialization.XmlElementAttribute("WoodStud", GetType(WallTypeWoodStud))>
    Public Property Item As Object

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean

End Class

''' <summary>
''' Like the floor variants, WallTypeAdobe and WallTypeConcreteMasonryUnit carry only the extension
''' child and dataSource. The wall kind is conveyed solely by the element name WallType writes for
''' them.
''' </summary>
<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class WallTypeAdobe

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class

<System.SerializableAttribute(),
 System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Public Class WallTypeConcreteMasonryUnit

    Public Property extension As extensionType

    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource As DataSource

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified As Boolean
End Class
