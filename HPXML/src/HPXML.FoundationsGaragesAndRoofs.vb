'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class EnclosureFoundationsFoundation

    '''<remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()

    '''<remarks/>
    Public Property AttachedToSpace() As LocalReference

    '''<remarks/>
    Public Property FoundationType() As FoundationType

    '''<remarks/>
    Public Property VentilationRate() As VentilationType

    '''<remarks/>
    Public Property ThermalBoundary() As FoundationThermalBoundary

    '''<remarks/>
    Public Property WithinInfiltrationVolume() As HPXMLBoolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToRimJoist")>
    Public Property AttachedToRimJoist() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToWall")>
    Public Property AttachedToWall() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToFoundationWall")>
    Public Property AttachedToFoundationWall() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToFloor")>
    Public Property AttachedToFloor() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToSlab")>
    Public Property AttachedToSlab() As LocalReference()

    '''<remarks/>
    Public Property AnnualEnergyUse() As EnclosureFoundationsFoundationAnnualEnergyUse

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationType

    ''' <summary>
    ''' Backing store for Item, holding at most one foundation-kind object at a time. XmlSerializer
    ''' uses the ten XmlElementAttribute entries on Item to map between the runtime type and the
    ''' child element name. When reading, an element such as Crawlspace causes a
    ''' FoundationTypeCrawlspace to be created and stored here. When writing, the stored object's
    ''' type selects the element name. While the field is Nothing, no foundation-kind child element
    ''' is written, and the field stays Nothing after reading a FoundationType that has no such
    ''' child.
    ''' </summary>
    Private itemField As Object

    ''' <summary>
    ''' Backing store for the dataSource XML attribute. Because this field always holds some value
    ''' even when the attribute was absent, it cannot by itself show whether the attribute exists.
    ''' XmlSerializer therefore pairs it with dataSourceFieldSpecified under its "Specified" naming
    ''' convention. That flag, not this value, decides whether the attribute appears in the output.
    ''' </summary>
    Private dataSourceField As DataSource

    ''' <summary>
    ''' Presence flag for the dataSource attribute, False for a new instance. XmlSerializer sets it
    ''' to True when reading a document whose FoundationType element carries dataSource. When
    ''' writing, XmlSerializer emits the attribute only if this flag is True. The same dataSource
    ''' and dataSourceSpecified pairing appears on every class in this file, so the flag rule below
    ''' applies to each of them.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AboveApartment", GetType(FoundationTypeAboveApartment)),
     System.Xml.Serialization.XmlElementAttribute("Ambient", GetType(FoundationTypeAmbient)),
     System.Xml.Serialization.XmlElementAttribute("Basement", GetType(FoundationTypeBasement)),
     System.Xml.Serialization.XmlElementAttribute("BellyAndWing", GetType(FoundationTypeBellyAndWing)),
     System.Xml.Serialization.XmlElementAttribute("Combination", GetType(FoundationTypeCombination)),
     System.Xml.Serialization.XmlElementAttribute("Crawlspace", GetType(FoundationTypeCrawlspace)),
     System.Xml.Serialization.XmlElementAttribute("Garage", GetType(FoundationTypeGarage)),
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(FoundationTypeOther)),
     System.Xml.Serialization.XmlElementAttribute("RubbleStone", GetType(FoundationTypeRubbleStone)),
     System.Xml.Serialization.XmlElementAttribute("SlabOnGrade", GetType(FoundationTypeSlabOnGrade))>
    Public Property Item() As Object
        Get
            ' Returns the stored object as it is, typed only as Object. Callers must test its
            ' runtime type, for example TypeOf Item Is FoundationTypeBasement, before casting to
            ' read kind-specific members. Basement has Finished, Conditioned and Walkout,
            ' Crawlspace has Vented and Conditioned, Garage has Conditioned, and BellyAndWing has
            ' SkirtPresent and BellyWrapCondition. The other six kinds carry only extension and
            ' dataSource, so for them the element name is the only information.
            Return Me.itemField
        End Get
        Set(value As Object)
            ' Stores the value without any type check, and it replaces whatever kind was held
            ' before. A FoundationType can therefore describe only one foundation kind at a time,
            ' matching the single-choice element list on Item. Only the ten listed classes have an
            ' element name that XmlSerializer can map to, so these are the only values that
            ' serialize as a foundation kind.
            Me.itemField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource
        Get
            ' Returns the stored value whether or not dataSourceSpecified is True. After reading a
            ' document without the attribute, this getter still returns the field's default value.
            ' Callers should check dataSourceSpecified before treating the returned value as
            ' something the document supplied.
            Return Me.dataSourceField
        End Get
        Set(value As DataSource)
            ' Assigning a value here leaves dataSourceSpecified unchanged, so on its own the value
            ' is dropped when the object is serialized. For example, setting dataSource on a fresh
            ' FoundationType and serializing produces no dataSource attribute until
            ' dataSourceSpecified is also set to True. The two setters can be called in either
            ' order, but both are needed.
            Me.dataSourceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Marked XmlIgnore, so the flag itself is never written as an element or attribute. It
            ' exists only to tell XmlSerializer whether the dataSource attribute is present.
            ' Reading it is the way to tell an absent attribute from one that holds the default
            ' value.
            Return Me.dataSourceFieldSpecified
        End Get
        Set(value As Boolean)
            ' Setting this to True makes the next serialization write dataSource with whatever
            ' value the field then holds, even one never assigned. Setting it to False removes the
            ' attribute from the output but keeps the stored value, so turning the flag back on
            ' restores the earlier value.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeAboveApartment

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeAmbient

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeBasement

    '''<remarks/>
    Public Property Finished() As HPXMLBoolean

    '''<remarks/>
    Public Property Conditioned() As HPXMLBoolean

    '''<remarks/>
    Public Property Walkout() As HPXMLBoolean

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeBellyAndWing

    '''<remarks/>
    Public Property SkirtPresent() As HPXMLBoolean

    '''<remarks/>
    Public Property BellyWrapCondition() As ManufacturedHomeBellyWrapCondition

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class ManufacturedHomeBellyWrapCondition

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>
    Public Property Value() As ManufacturedHomeBellyWrapCondition_simple

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeCombination

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeCrawlspace

    '''<remarks/>
    Public Property Vented() As HPXMLBoolean

    '''<remarks/>
    Public Property Conditioned() As HPXMLBoolean

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeGarage

    '''<remarks/>
    Public Property Conditioned() As HPXMLBoolean

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeOther

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeRubbleStone

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class FoundationTypeSlabOnGrade

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class EnclosureFoundationsFoundationAnnualEnergyUse

    '''<remarks/>
    Public Property ConsumptionInfo() As ConsumptionInfoType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class EnclosureGarages

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Garage")>
    Public Property Garage() As EnclosureGaragesGarage()

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class EnclosureGaragesGarage

    '''<remarks/>
    Public Property SystemIdentifier() As SystemIdentifiersInfoType

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ExternalResource")>
    Public Property ExternalResource() As ExternalResource()

    '''<remarks/>
    Public Property AttachedToSpace() As LocalReference

    '''<remarks/>
    Public Property GarageType() As EnclosureGaragesGarageGarageType

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToRoof")>
    Public Property AttachedToRoof() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToWall")>
    Public Property AttachedToWall() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToFoundationWall")>
    Public Property AttachedToFoundationWall() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToFloor")>
    Public Property AttachedToFloor() As LocalReference()

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("AttachedToSlab")>
    Public Property AttachedToSlab() As LocalReference()

    '''<remarks/>
    Public Property AnnualEnergyUse() As EnclosureGaragesGarageAnnualEnergyUse

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class EnclosureGaragesGarageGarageType

    '''<remarks/>
    Public Property AttachedtoHouse() As HPXMLBoolean

    '''<remarks/>
    Public Property Vented() As HPXMLBoolean

    '''<remarks/>
    Public Property Conditioned() As HPXMLBoolean

    '''<remarks/>
    Public Property extension() As extensionType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class EnclosureGaragesGarageAnnualEnergyUse

    '''<remarks/>
    Public Property ConsumptionInfo() As ConsumptionInfoType

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>
Partial Public Class EnclosureRoofs

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Roof")>
    Public Property Roof() As EnclosureRoofsRoof()

    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>
    Public Property dataSource() As DataSource

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property dataSourceSpecified() As Boolean

End Class
