Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeDoubleWoodStud
    
    ''' <summary>
    ''' Backing store for the Staggered child element. The property passes it through unchanged,
    ''' with no check. This is the only wall kind shown here that carries its own detail besides the
    ''' shared extension and dataSource members.
    ''' </summary>
    Private staggeredField As HPXMLBoolean
    
    ''' <summary>
    ''' Backing store for the optional extension child element. The brackets on the property name do
    ''' not change the XML name, so the element is written as extension.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Value of the dataSource attribute. Under XmlSerializer's Specified pattern it reaches the
    ''' XML only while dataSourceFieldSpecified is True, so setting this field alone writes nothing.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' XmlSerializer checks this flag before it writes dataSource, and sets it to True when it
    ''' reads that attribute. It starts False, so a new object writes no dataSource attribute until
    ''' a caller sets the flag.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Staggered() As HPXMLBoolean
        Get
            ' Returns the stored value as is. When the element was absent on read, this is
            ' whatever the field held before, which for a new object is its default.
            Return Me.staggeredField
        End Get
        Set
            Me.staggeredField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            ' Nothing here depends on extension being set. Leaving it at its default writes no
            ' extension element for reference types.
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            ' Returns the stored value even while dataSourceSpecified is False, so callers that
            ' read this must check the flag first to know whether the attribute was really
            ' present.
            Return Me.dataSourceField
        End Get
        Set
            ' Setting the attribute value does not touch dataSourceSpecified. A caller that wants
            ' the attribute in the output must set both, or the value is silently dropped on
            ' write.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag itself out of the XML. The serializer finds it only by its
            ' name, dataSource plus Specified, so renaming either property breaks the pairing.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Setting True while dataSourceField still holds its default writes that default as
            ' the attribute value, rather than leaving the attribute out.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeInsulatedConcreteForms
    
    ''' <summary>
    ''' This wall kind has no detail of its own. With extension unset and the flag False, the
    ''' element is written empty, with no children and no attribute.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            ' Stepping into this accessor in the debugger passes straight over it, because the
            ' class carries DebuggerStepThrough.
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
            ' Gives back the last assigned value whether or not it will be serialized.
            ' Serialization is decided only by dataSourceSpecified.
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
            ' After deserialization, True means the source element had a dataSource attribute and
            ' False means it had none.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Clearing this to False keeps dataSourceField's value in memory but stops it being
            ' written on the next serialize.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeLogWall
    
    ''' <summary>
    ''' Same shape as the other empty wall kinds: the extension element is the only child the
    ''' serializer will read into this type.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            ' Assignment replaces any earlier extension wholesale. The two are never merged.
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
            ' The stored value is written as the attribute text in the form the serializer uses
            ' for a DataSource, and it is read back the same way.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Because the class is partial, another declaration may add members, but this flag
            ' governs only dataSource.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeOther
    
    ''' <summary>
    ''' The extension field is the only child element this wall kind maps; any other child under
    ''' this element is not mapped to a member. By default XmlSerializer skips unknown elements
    ''' rather than failing.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            ' The setter performs no validation, so any extensionType instance, or none, is
            ' accepted.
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
            ' Writes and reads of dataSource are independent of extension. Either can be present
            ' without the other.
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
            ' A round trip keeps this flag in step: read an element without the attribute, write
            ' it back, and the attribute stays absent.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeSolidConcrete
    
    ''' <summary>
    ''' Backing field for extension on this wall kind. The shape matches the other single-child wall
    ''' classes, so code handling one can treat the others the same way.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Read by XmlSerializer only when dataSourceSpecified is True at write time.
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
            ' Defaults to False, so an instance built in code writes no dataSource until a caller
            ' opts in.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeSteelFrame
    
    ''' <summary>
    ''' This wall kind has no framing detail of its own; extension is the only child it maps.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' No range or membership check happens here. Whatever DataSource value is assigned is
            ' what gets written.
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
            ' Keep this in step with dataSource: set True together with the value, and False to
            ' suppress it.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeStone
    
    ''' <summary>
    ''' As with the other single-child wall kinds, an empty element is a valid result of serializing
    ''' a new instance.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' The value stays in memory after serialization; writing does not reset it or the
            ' flag.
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
            ' Also set by the serializer while reading, so after deserialization it tells whether
            ' the source carried the attribute.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeStrawBale
    
    ''' <summary>
    ''' The only child element mapped for this wall kind.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Assigning here and forgetting dataSourceSpecified is the usual way the attribute
            ' goes missing from output.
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
            ' XmlIgnore on the property means this flag is never read from or written to XML as an
            ' element or attribute of its own.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeStructuralBrick
    
    ''' <summary>
    ''' Holds the optional extension child. No other member of this class maps an element.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Serialized as an attribute, not a child element, because of XmlAttribute on the
            ' property.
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
            ' Defaults to False for every new instance, because a Boolean field starts False.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeStructuralInsulatedPanel
    
    ''' <summary>
    ''' Extension element storage for this wall kind. Like its siblings, it has no further
    ''' wall-specific members.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Stored as given. No conversion happens until XmlSerializer formats it as attribute
            ' text.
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
            ' Setting this flag has no effect on dataSourceField itself. It only gates the write.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WallTypeWoodStud
    
    ''' <summary>
    ''' First of the three wall-specific children. They are written in the order the properties are
    ''' declared, ExpandedPolystyreneSheathing, OptimumValueEngineering, then FramingType, ahead of
    ''' extension.
    ''' </summary>
    Private expandedPolystyreneSheathingField As HPXMLBoolean
    
    ''' <summary>
    ''' Holds the OptimumValueEngineering child and is independent of the other two flags. Any
    ''' combination of the three may be set or left unset.
    ''' </summary>
    Private optimumValueEngineeringField As HPXMLBoolean
    
    ''' <summary>
    ''' The field and the property share the type's name, FramingType. VB resolves the declared type
    ''' here, so the property's type is the FramingType type, not a recursive reference.
    ''' </summary>
    Private framingTypeField As FramingType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property ExpandedPolystyreneSheathing() As HPXMLBoolean
        Get
            Return Me.expandedPolystyreneSheathingField
        End Get
        Set
            ' Assigned without checks, so a caller can store a value the schema would not allow
            ' and it will still be written.
            Me.expandedPolystyreneSheathingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OptimumValueEngineering() As HPXMLBoolean
        Get
            Return Me.optimumValueEngineeringField
        End Get
        Set
            Me.optimumValueEngineeringField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FramingType() As FramingType
        Get
            ' Returns the stored FramingType. When the element was absent on read, this holds
            ' whatever the field held before.
            Return Me.framingTypeField
        End Get
        Set
            Me.framingTypeField = value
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
            ' Same dataSource attribute as the other wall kinds, written only with
            ' dataSourceSpecified set.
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
            ' Serializer-managed presence flag for dataSource. It is True after reading an element
            ' that had the attribute.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class JobRole
    
    ''' <summary>
    ''' Attribute value for this simple-content element. The element's text lives separately in
    ''' valueField.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Gates dataSource on write as in the other classes. Here the element carries text rather than
    ''' child elements.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content of the element. XmlText on Value makes the serializer read and write this as
    ''' the element's inner text instead of a child element.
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
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            ' On read, this gets the element's full text as a string. No trimming or checking
            ' happens in this code.
            Return Me.valueField
        End Get
        Set
            ' Leaving this Nothing writes the element with no text. An empty string does likewise.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameType
    
    ''' <summary>
    ''' Holds exactly one frame kind. The XmlElement list on Item makes the serializer pick the
    ''' element name from the runtime type, so a WindowFrameTypeVinyl instance is written as
    ''' &lt;Vinyl&gt;.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Attribute value on the frame-type wrapper itself, separate from any dataSource on the chosen
    ''' frame kind inside Item.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Presence flag for this wrapper's dataSource. The chosen frame kind keeps its own separate
    ''' flag.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Aluminum", GetType(WindowFrameTypeAluminum)),  _
     System.Xml.Serialization.XmlElementAttribute("Composite", GetType(WindowFrameTypeComposite)),  _
     System.Xml.Serialization.XmlElementAttribute("Fiberglass", GetType(WindowFrameTypeFiberglass)),  _
     System.Xml.Serialization.XmlElementAttribute("Metal", GetType(WindowFrameTypeMetal)),  _
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(WindowFrameTypeOther)),  _
     System.Xml.Serialization.XmlElementAttribute("Vinyl", GetType(WindowFrameTypeVinyl)),  _
     System.Xml.Serialization.XmlElementAttribute("Wood", GetType(WindowFrameTypeWood))>  _
    Public Property Item() As Object
        Get
            ' After reading, the child element name decides the runtime type: an <Aluminum> child
            ' gives a WindowFrameTypeAluminum here. Callers branch with TypeOf Item Is ... to find
            ' out which kind they hold.
            Return Me.itemField
        End Get
        Set
            ' Any Object is accepted here, but at write time XmlSerializer throws if the runtime
            ' type is not one of the seven listed types. If this is Nothing, no frame element is
            ' written.
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Sets the wrapper's attribute only. To mark the inner frame kind's source, set
            ' dataSource on the Item object.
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
            ' Needed alongside dataSource for the wrapper's attribute to appear.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameTypeAluminum
    
    ''' <summary>
    ''' ThermalBreak child for the Aluminum choice. Only this kind and the Metal kind carry it, so
    ''' code reading it must first check that Item is one of those two types.
    ''' </summary>
    Private thermalBreakField As HPXMLBoolean
    
    ''' <summary>
    ''' Written after ThermalBreak, following property declaration order.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property ThermalBreak() As HPXMLBoolean
        Get
            Return Me.thermalBreakField
        End Get
        Set
            ' Stored without validation or defaulting.
            Me.thermalBreakField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            ' Returns the extension child of the Aluminum frame kind, separate from any extension
            ' elsewhere.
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
            ' Marks the Aluminum element's own attribute, independent of the wrapper's dataSource.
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
            ' Must be True for the Aluminum element's dataSource to be written.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameTypeComposite
    
    ''' <summary>
    ''' The Composite choice has no frame-specific detail. When selected, its element may be written
    ''' empty.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Attribute on the Composite element itself.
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
            ' False unless set by the caller or by the serializer during reading.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameTypeFiberglass
    
    ''' <summary>
    ''' The Fiberglass choice maps only extension and the dataSource attribute.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' The stored value is written only under the flag below.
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
            ' Presence flag for the Fiberglass element's attribute.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameTypeMetal
    
    ''' <summary>
    ''' Same ThermalBreak child as the Aluminum kind, but held in a different class. Code that
    ''' handles both must check for each type separately.
    ''' </summary>
    Private thermalBreakField As HPXMLBoolean
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property ThermalBreak() As HPXMLBoolean
        Get
            Return Me.thermalBreakField
        End Get
        Set
            ' The setter keeps the given value as is.
            Me.thermalBreakField = value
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
            ' Attribute on the Metal element, gated by dataSourceSpecified.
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
            ' Turning this off drops the attribute from the next write without clearing the stored
            ' value.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameTypeOther
    
    ''' <summary>
    ''' Typed as Object with no element type mapping. What this holds after reading is whatever
    ''' XmlSerializer produces for untyped content, so code using it must test the runtime type
    ''' rather than assume a string.
    ''' </summary>
    Private descriptionField As Object
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Description() As Object
        Get
            Return Me.descriptionField
        End Get
        Set
            ' Any object may be assigned, but the serializer can write only runtime types it knows
            ' how to serialize.
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [extension]() As extensionType
        Get
            ' Written after Description, following declaration order.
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
            ' Attribute on the Other element itself.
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
            ' The usual Specified gate for the Other kind's dataSource.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameTypeVinyl
    
    ''' <summary>
    ''' The Vinyl choice maps only extension and dataSource.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Written only when the paired flag is True.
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
            ' Presence flag for the Vinyl element's attribute.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowFrameTypeWood
    
    ''' <summary>
    ''' The Wood choice maps only extension and dataSource.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
            ' Attribute on the Wood element, separate from the wrapper's.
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
            ' Must be True for the Wood element's attribute to appear.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ModeledUsageType
    
    ''' <summary>
    ''' Unlike the anonymous types above, this type is named in the schema. Its children are written
    ''' in declaration order: EnergyType, UnitofMeasure, AnnualConsumption, AnnualFuelCost, the
    ''' repeated ConsumptionByEndUse, BaseLoad, ElectricityDemandKW, then extension.
    ''' </summary>
    Private energyTypeField As FuelType
    
    ''' <summary>
    ''' Holds the unit element. Nothing here ties it to the numeric totals below, so any conversion
    ''' between units belongs to the callers.
    ''' </summary>
    Private unitofMeasureField As energyUnitType
    
    ''' <summary>
    ''' The annual total as an HPXMLDouble. No check here keeps it consistent with the per-end-use
    ''' entries.
    ''' </summary>
    Private annualConsumptionField As HPXMLDouble
    
    Private annualFuelCostField As HPXMLDouble
    
    ''' <summary>
    ''' An array mapped by XmlElement, so each entry becomes a ConsumptionByEndUse element directly
    ''' under this one, with no wrapper element. If the array is Nothing, none are written.
    ''' </summary>
    Private consumptionByEndUseField() As EndUseInfoType
    
    Private baseLoadField As HPXMLDouble
    
    Private electricityDemandKWField As HPXMLDouble
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property EnergyType() As FuelType
        Get
            Return Me.energyTypeField
        End Get
        Set
            ' Stored without checks against UnitofMeasure.
            Me.energyTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UnitofMeasure() As energyUnitType
        Get
            Return Me.unitofMeasureField
        End Get
        Set
            Me.unitofMeasureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AnnualConsumption() As HPXMLDouble
        Get
            Return Me.annualConsumptionField
        End Get
        Set
            ' The setter does not recompute or check anything, and nothing is derived from other
            ' members.
            Me.annualConsumptionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AnnualFuelCost() As HPXMLDouble
        Get
            Return Me.annualFuelCostField
        End Get
        Set
            Me.annualFuelCostField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ConsumptionByEndUse")>  _
    Public Property ConsumptionByEndUse() As EndUseInfoType()
        Get
            ' After reading, this is an array of every ConsumptionByEndUse element found, in
            ' document order. When the source had none, the array is not created.
            Return Me.consumptionByEndUseField
        End Get
        Set
            ' Assigning replaces the whole array. Changing an element of the returned array also
            ' changes what this object will serialize, because the getter returns the field
            ' itself.
            Me.consumptionByEndUseField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BaseLoad() As HPXMLDouble
        Get
            Return Me.baseLoadField
        End Get
        Set
            ' Stored exactly as given, with no relation enforced to the other totals.
            Me.baseLoadField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ElectricityDemandKW() As HPXMLDouble
        Get
            Return Me.electricityDemandKWField
        End Get
        Set
            ' An independent value. No code here relates it to AnnualConsumption.
            Me.electricityDemandKWField = value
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
            ' Written as this element's attribute only while dataSourceSpecified is True.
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
            ' The usual Specified gate for this element's dataSource.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class StatusMessage
    
    ''' <summary>
    ''' First of three string children, written in the order MessageType, MessageID, Message.
    ''' </summary>
    Private messageTypeField As HPXMLString
    
    ''' <summary>
    ''' An HPXMLString child. No uniqueness or format rule is applied here.
    ''' </summary>
    Private messageIDField As HPXMLString
    
    ''' <summary>
    ''' Holds the message text element. Its length and content are unchecked.
    ''' </summary>
    Private messageField As HPXMLString
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property MessageType() As HPXMLString
        Get
            Return Me.messageTypeField
        End Get
        Set
            ' Stored as given. This code does not check the type against any list.
            Me.messageTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MessageID() As HPXMLString
        Get
            Return Me.messageIDField
        End Get
        Set
            Me.messageIDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Message() As HPXMLString
        Get
            Return Me.messageField
        End Get
        Set
            ' Accepts any HPXMLString, including none, in which case no Message element is
            ' produced if the type is a reference type.
            Me.messageField = value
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
            ' Attribute on the status message element, gated by the flag below.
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
            ' Must be True for this message's dataSource attribute to be written.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class RadonTestTypes
    
    ''' <summary>
    ''' Attribute on a simple-content element whose text is a RadonTestTypes_simple value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text mapped by XmlText. On read, text the serializer cannot convert to
    ''' RadonTestTypes_simple makes deserialization fail instead of leaving a default.
    ''' </summary>
    Private valueField As RadonTestTypes_simple
    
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
    Public Property Value() As RadonTestTypes_simple
        Get
            ' Returns the converted text value. When the element was absent, this object is not
            ' created.
            Return Me.valueField
        End Get
        Set
            ' The assigned value is formatted back to text only at write time.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class RadonTestLocation
    
    ''' <summary>
    ''' Attribute on the radon test location element, gated by dataSourceSpecified.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text converted to RadonTestLocation_simple. Failed conversion on read throws, as for
    ''' RadonTestTypes.
    ''' </summary>
    Private valueField As RadonTestLocation_simple
    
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
    Public Property Value() As RadonTestLocation_simple
        Get
            ' Gives the converted location value.
            Return Me.valueField
        End Get
        Set
            ' Stored as given and formatted to text only when serialized.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class COReading
    
    ''' <summary>
    ''' Attribute on the CO reading element. This attribute is optional, but the numeric text below
    ''' is not.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A plain Double with no Specified flag, so the text is always written. An unset reading is 0
    ''' and writes as 0, which cannot be told apart from a measured zero.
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
            ' On read, the element text is parsed with XML number rules, which do not depend on
            ' the current culture. Text that does not parse makes deserialization throw.
            Return Me.valueField
        End Get
        Set
            ' Any Double is accepted, including negative values or NaN. These are written in XML
            ' number form.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class CAZApplianceReading
    
    ''' <summary>
    ''' The PoorScenario child as an HPXMLDouble. It is written before CurrentCondition and
    ''' TestResult, following declaration order.
    ''' </summary>
    Private poorScenarioField As HPXMLDouble
    
    ''' <summary>
    ''' The second reading. No code here compares it with PoorScenario or derives TestResult from
    ''' the two.
    ''' </summary>
    Private currentConditionField As HPXMLDouble
    
    ''' <summary>
    ''' Holds the result element, set only by a caller or by reading. Nothing computes it from the
    ''' two readings.
    ''' </summary>
    Private testResultField As TestResultType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property PoorScenario() As HPXMLDouble
        Get
            Return Me.poorScenarioField
        End Get
        Set
            ' Stored without checks. An inconsistent pairing with TestResult is written as is.
            Me.poorScenarioField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CurrentCondition() As HPXMLDouble
        Get
            Return Me.currentConditionField
        End Get
        Set
            Me.currentConditionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TestResult() As TestResultType
        Get
            Return Me.testResultField
        End Get
        Set
            ' Assigning here does not touch the readings, and assigning a reading does not change
            ' this.
            Me.testResultField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Attribute on this reading's element. This class maps no extension child, so only
            ' these five members take part in serialization.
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
            ' The usual Specified gate: the dataSource attribute appears only when this is True.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
