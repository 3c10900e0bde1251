' Maps XML elements in the schema namespace named by each XmlType attribute to plain objects that
' XmlSerializer fills when reading and drains when writing. Most classes hold one text value plus
' an optional dataSource attribute. StudProperties, InteriorFinishInfo and VentilationType instead
' group such wrappers as child elements. The private fields are reached only through their
' property pairs, so the getters and setters are the only path data takes in and out, and none of
' them checks or converts a value. The dataSource attribute is written only when the matching
' dataSourceSpecified flag is True, so callers must set both.
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' Serializable allows runtime serialization of instances, DebuggerStepThrough makes the debugger
''' step over these accessors, and XmlType binds the class's XML type to the schema namespace used
''' by every class here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class Pitch
    
    ''' <summary>
    ''' Holds the dataSource attribute value, but XmlSerializer ignores it on output while
    ''' dataSourceFieldSpecified is False, whatever it contains.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Starts False, so assigning dataSource alone writes nothing; dataSourceSpecified must also be
    ''' set to True before the attribute appears.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to 0 and has no Specified companion, so a Pitch that is never assigned still
    ''' serializes its element text as 0.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlSerializer finds this flag by the Specified suffix on the dataSource name. When
            ' reading, it sets the flag True only if the attribute was present; otherwise
            ' dataSource keeps its default rather than a value from the document.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Double
        Get
            ' Written as the element's text with culture-invariant formatting, so 0.25 becomes the
            ' text 0.25 on any thread locale, and infinities become INF and -INF.
            Return Me.valueField
        End Get
        Set
            ' Stored without a range check. Text that does not parse as an xs:double, such as
            ' letters, makes Deserialize throw InvalidOperationException before this setter runs.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class DeckType
    
    ''' <summary>
    ''' Same attribute pattern as Pitch: this value is written only while dataSourceFieldSpecified
    ''' is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content of the element; its written form is whatever XmlSerializer maps the
    ''' DeckType_simple value to, not a number format.
    ''' </summary>
    Private valueField As DeckType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Read the flag before trusting dataSource after deserialization; False means the
            ' document had no dataSource attribute here.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As DeckType_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Passes the value through unchanged, so the setter adds no validation beyond what the
            ' DeckType_simple type itself allows.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class StudMaterial
    
    ''' <summary>
    ''' Attribute value for this element only; a StudMaterial nested in StudProperties keeps its own
    ''' dataSource, separate from the parent's.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Serialized as the element's text through XmlText, so the element carries no child elements
    ''' of its own, only this value and the optional attribute.
    ''' </summary>
    Private valueField As StudMaterial_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Copying dataSource from one wrapper to another needs this flag copied too, or the
            ' attribute silently disappears from the copy's output.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As StudMaterial_simple
        Get
            ' Returns the stored StudMaterial_simple unchanged; nothing here records whether Value
            ' was ever assigned, so an unset wrapper reports its type's default.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class StudSize
    
    ''' <summary>
    ''' Optional attribute value; it has meaning only while dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value of the element, written through XmlText; the property name Value itself never
    ''' appears in the XML.
    ''' </summary>
    Private valueField As StudSize_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; it only steers whether the
            ' dataSource attribute is emitted.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As StudSize_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' No change notification or check on assignment; the next Serialize call writes
            ' whatever was stored last.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class StudProperties
    
    ''' <summary>
    ''' Written as a Size child element. A Nothing reference is left out of the output, and a
    ''' document without that element leaves this field Nothing after reading.
    ''' </summary>
    Private sizeField As StudSize
    
    ''' <summary>
    ''' Spacing child element; like the other reference-typed members, Nothing means the element is
    ''' omitted.
    ''' </summary>
    Private spacingField As LengthMeasurement
    
    ''' <summary>
    ''' FramingFactor child element, held as a Fraction object and not a raw number, so it carries
    ''' its own serialization rules.
    ''' </summary>
    Private framingFactorField As Fraction
    
    ''' <summary>
    ''' Reuses the StudMaterial wrapper defined above, so the material element can carry its own
    ''' dataSource attribute independent of the StudProperties attribute.
    ''' </summary>
    Private materialField As StudMaterial
    
    ''' <summary>
    ''' Property names become element names verbatim, so this member appears as a lowercase
    ''' extension element; renaming the property changes the XML it reads and writes.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Attribute on the StudProperties element itself, independent of the attributes on the nested
    ''' Size and Material wrappers.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' False by default, so a StudProperties without an explicit flag writes no dataSource
    ''' attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Size() As StudSize
        Get
            ' Returns the stored reference, not a copy: changing the returned StudSize changes
            ' what this object serializes.
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Spacing() As LengthMeasurement
        Get
            ' Returns Nothing until a Spacing is assigned or read from a document, so callers must
            ' check before dereferencing.
            Return Me.spacingField
        End Get
        Set
            Me.spacingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FramingFactor() As Fraction
        Get
            ' Same Nothing rule as the other child elements; an absent FramingFactor element
            ' leaves this Nothing.
            Return Me.framingFactorField
        End Get
        Set
            Me.framingFactorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Material() As StudMaterial
        Get
            ' Callers that set Material.Value should also decide on Material.dataSourceSpecified,
            ' since the nested flag starts False.
            Return Me.materialField
        End Get
        Set
            Me.materialField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            ' Returns the extension object as stored; Nothing means no extension element was read
            ' or will be written.
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            ' Changing this value alone has no effect on output until dataSourceSpecified is True.
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' After reading, True only if the StudProperties element itself had a dataSource
            ' attribute; nested wrappers report their own flags.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class InteriorFinish
    
    ''' <summary>
    ''' Attribute value kept separate from the text value, so source and finish type can be set
    ''' independently.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content of the element, mapped from InteriorFinish_simple by XmlSerializer.
    ''' </summary>
    Private valueField As InteriorFinish_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' When False after deserialization, dataSource holds its type's default, not data from
            ' the document.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As InteriorFinish_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Assigned without checks; whatever InteriorFinish_simple value is stored is the one
            ' serialized.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class InteriorFinishInfo
    
    ''' <summary>
    ''' Written as a Type child element holding an InteriorFinish wrapper, which carries its own
    ''' optional dataSource.
    ''' </summary>
    Private typeField As InteriorFinish
    
    ''' <summary>
    ''' Thickness child element; Nothing omits it from the output.
    ''' </summary>
    Private thicknessField As LengthMeasurement
    
    ''' <summary>
    ''' Uses the WallAndRoofColor wrapper defined below, so the color element follows the same
    ''' text-plus-optional-attribute pattern.
    ''' </summary>
    Private colorField As WallAndRoofColor
    
    ''' <summary>
    ''' Serialized as a lowercase extension element because the element name comes from the property
    ''' name.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Attribute on the InteriorFinishInfo element itself, not on its nested Type or Color
    ''' wrappers.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Starts False; set it True along with dataSource to emit the attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Type() As InteriorFinish
        Get
            ' Returns the shared reference; editing the returned InteriorFinish changes this
            ' object's output.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Thickness() As LengthMeasurement
        Get
            ' Nothing when no Thickness element was read or assigned.
            Return Me.thicknessField
        End Get
        Set
            Me.thicknessField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Color() As WallAndRoofColor
        Get
            ' Nothing when no Color element was read or assigned, so check before reading
            ' Color.Value.
            Return Me.colorField
        End Get
        Set
            Me.colorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property extension() As extensionType
        Get
            Return Me.extensionField
        End Get
        Set
            Me.extensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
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
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class WallAndRoofColor
    
    ''' <summary>
    ''' Written as an attribute only while dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text value of the element, produced by XmlSerializer from the WallAndRoofColor_simple value.
    ''' </summary>
    Private valueField As WallAndRoofColor_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Flag read by XmlSerializer through the Specified naming convention; it is never
            ' written to the XML.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As WallAndRoofColor_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Stores any WallAndRoofColor_simple value given, with no check.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class Emittance
    
    ''' <summary>
    ''' Optional attribute value; it is ignored on output unless the flag is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Double with no Specified companion, so an unset Emittance writes 0 as its text, and nothing
    ''' here restricts the value to any range.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' True after reading only when the element carried a dataSource attribute.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Double
        Get
            ' Formatted culture-invariantly when written, e.g. 0.9 is written as 0.9.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class SolarAbsorptance
    
    ''' <summary>
    ''' Attribute value for this element only.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to 0; the element text is always written, so an unassigned SolarAbsorptance still
    ''' serializes as 0.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Must be True for dataSource to reach the output, and it must be set separately from
            ' dataSource.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Double
        Get
            Return Me.valueField
        End Get
        Set
            ' No bounds check in the setter; negative or above-one values are stored and written
            ' unchanged.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class RoofType
    
    ''' <summary>
    ''' Attribute value; meaningful only while dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text content of the element, mapped from RoofType_simple.
    ''' </summary>
    Private valueField As RoofType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Distinguishes an absent dataSource attribute from one that is present, since
            ' dataSource alone cannot show absence.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As RoofType_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Assigned without validation.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class FoundationThermalBoundary
    
    ''' <summary>
    ''' Attribute value kept apart from the text value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from FoundationThermalBoundary_simple by XmlSerializer.
    ''' </summary>
    Private valueField As FoundationThermalBoundary_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Stays False after reading when the attribute is missing, leaving dataSource at its
            ' default.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As FoundationThermalBoundary_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Stores the value directly; serialization writes whatever is held here.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class VentilationUnit
    
    ''' <summary>
    ''' Optional attribute, written only while the flag is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text of the element, used as the unit for VentilationType below.
    ''' </summary>
    Private valueField As VentilationUnit_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag itself out of the XML.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As VentilationUnit_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' No check ties this unit to the value it describes; VentilationType pairs the two.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class VentilationType
    
    ''' <summary>
    ''' Written as a UnitofMeasure child element; nothing enforces that it is set when Value is, so
    ''' either may be Nothing and omitted.
    ''' </summary>
    Private unitofMeasureField As VentilationUnit
    
    ''' <summary>
    ''' Not XmlText here: this is a child element named Value holding a BuildingAirLeakage. Setting
    ''' it to a BuildingAirLeakage whose Value is 3.5 writes a Value element with text 3.5 inside
    ''' this element.
    ''' </summary>
    Private valueField As BuildingAirLeakage
    
    ''' <summary>
    ''' Attribute on the VentilationType element, separate from the attributes of the nested unit
    ''' and value wrappers.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Starts False, so the attribute is omitted until set True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property UnitofMeasure() As VentilationUnit
        Get
            ' Returns the stored reference; Nothing when no UnitofMeasure element was read or
            ' assigned.
            Return Me.unitofMeasureField
        End Get
        Set
            Me.unitofMeasureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Value() As BuildingAirLeakage
        Get
            ' Returns Nothing when the Value element was absent, so check before reading the
            ' nested number.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            ' Ignored on output while dataSourceSpecified is False.
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' After reading, True only when this element, not its children, had the attribute.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class BuildingAirLeakage
    
    ''' <summary>
    ''' Attribute value, written only while dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to 0 with no Specified flag, so an unset BuildingAirLeakage writes 0 as its text.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Flag used by XmlSerializer through the Specified suffix and never serialized itself.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Double
        Get
            ' Written culture-invariantly; for example 7.25 is written as 7.25, whatever the
            ' thread locale.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class LivingSpaceComponentsAirSealed
    
    ''' <summary>
    ''' Attribute value for this element only.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from LivingSpaceComponentsAirSealed_simple.
    ''' </summary>
    Private valueField As LivingSpaceComponentsAirSealed_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Set True alongside dataSource, or the attribute is dropped on output.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As LivingSpaceComponentsAirSealed_simple
        Get
            ' Returns the stored value unchanged; it reports the type's default if never assigned.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class BasementCrawlspaceComponentsAirSealed
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from BasementCrawlspaceComponentsAirSealed_simple.
    ''' </summary>
    Private valueField As BasementCrawlspaceComponentsAirSealed_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' False after reading means the attribute was absent and dataSource is only a default.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As BasementCrawlspaceComponentsAirSealed_simple
        Get
            ' No check on assignment.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class AtticComponentsAirSealed
    
    ''' <summary>
    ''' Optional attribute value, ignored while the flag is False.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from AtticComponentsAirSealed_simple.
    ''' </summary>
    Private valueField As AtticComponentsAirSealed_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Must be copied together with dataSource when copying between instances.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As AtticComponentsAirSealed_simple
        Get
            ' Returns the stored value unchanged.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class BuildingAirLeakageUnit
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from BuildingAirLeakageUnit_simple.
    ''' </summary>
    Private valueField As BuildingAirLeakageUnit_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Starts False, so the attribute is omitted by default.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As BuildingAirLeakageUnit_simple
        Get
            ' Returns the stored unit value; nothing links it to a numeric reading here.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class BuildingLeakiness
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from BuildingLeakiness_simple.
    ''' </summary>
    Private valueField As BuildingLeakiness_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' True after reading only when the attribute was present.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As BuildingLeakiness_simple
        Get
            ' Returns the stored value as is.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class FanRingUsed
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from FanRingUsed_simple.
    ''' </summary>
    Private valueField As FanRingUsed_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Set it together with dataSource, or the attribute is not written.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As FanRingUsed_simple
        Get
            ' Returns the stored value unchanged.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class FanPressure
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to 0, and the text is always written, so an unset FanPressure serializes as 0.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Flag read by XmlSerializer through the Specified suffix; it is never written as XML.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Double
        Get
            ' The sign is kept as stored; a negative value such as -50 is written as -50.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class HousePressure
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to 0 with no Specified companion, so the text is always emitted.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' False after reading means no dataSource attribute was present.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Double
        Get
            ' Formatted culture-invariantly on output; text that does not parse as an xs:double
            ' makes Deserialize throw InvalidOperationException.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class TypeofInfiltrationLeakage
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from TypeofInfiltrationLeakage_simple.
    ''' </summary>
    Private valueField As TypeofInfiltrationLeakage_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Starts False; dataSource is not written until this is True.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As TypeofInfiltrationLeakage_simple
        Get
            ' Returns the stored value unchanged.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class TypeofInfiltrationMeasurement
    
    ''' <summary>
    ''' Optional attribute value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from TypeofInfiltrationMeasurement_simple.
    ''' </summary>
    Private valueField As TypeofInfiltrationMeasurement_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' True after reading only when the element carried the attribute.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As TypeofInfiltrationMeasurement_simple
        Get
            ' Returns the stored value as is.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")> _
Public Class WindConditions
    
    ''' <summary>
    ''' Optional attribute value, written only while the flag is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Element text, mapped from WindConditions_simple.
    ''' </summary>
    Private valueField As WindConditions_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML; XmlSerializer only consults it.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As WindConditions_simple
        Get
            ' Returns the stored value; it reports the type's default if never assigned or read.
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
