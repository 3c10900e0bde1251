' Maps duct, air-distribution, insulation and season elements onto classes that
' System.Xml.Serialization reads and writes. Simple wrappers pair one value, written as element
' text, with an optional dataSource attribute. Containers hold those wrappers as child elements:
' AirDistributionInfo holds Ducts, DuctLeakageMeasurement and pressure readings, and each Ducts
' entry holds DuctType, InsulationMaterial and the R-value wrappers. Every class repeats the same
' dataSource plus dataSourceSpecified pair, so callers must set the flag together with the
' attribute. InsulationMaterial keeps one polymorphic Item whose XML element name comes from a
' separate choice value.
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Public Class DuctLeakageTestUnitofMeasure
    
    ''' <summary>
    ''' Backing store for the optional dataSource XML attribute. Storing a value here does not by
    ''' itself make the attribute appear, because the serializer also checks
    ''' dataSourceFieldSpecified.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' XmlSerializer checks the matching dataSourceSpecified property before writing dataSource. It
    ''' sets that property to True when the attribute is present on read, and it stays False (the
    ''' Boolean default) when the attribute is absent.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the element's content. The XmlText mapping on Value writes it as the text of the
    ''' element rather than as a child element.
    ''' </summary>
    Private valueField As DuctLeakageTestUnitofMeasure_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Assigning dataSource leaves dataSourceSpecified unchanged. A caller who wants the
            ' attribute in the output must also set dataSourceSpecified to True, or the assigned
            ' value is silently dropped on write.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' Marked XmlIgnore so the flag never appears in the XML. The serializer still uses it
            ' by naming convention to decide whether dataSource is emitted.
            Return Me.dataSourceFieldSpecified
        End Get
        Set
            ' Setting this to False suppresses the attribute even when dataSource holds a value,
            ' which is how a caller removes the attribute without clearing the field.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As DuctLeakageTestUnitofMeasure_simple
        Get
            ' Read back as the element's text. When the element carries only a dataSource
            ' attribute, this holds whatever the serializer assigns for empty content.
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
Public Class DuctLeakageTestMethod
    
    ''' <summary>
    ''' Same attribute-plus-flag pattern as the other wrappers: the attribute is written only when
    ''' dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The test-method value, serialized as the element's text content next to the optional
    ''' dataSource attribute.
    ''' </summary>
    Private valueField As DuctLeakageTestMethod_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Set dataSourceSpecified alongside this setter; otherwise the attribute is omitted
            ' when the object is written.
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
    Public Property Value() As DuctLeakageTestMethod_simple
        Get
            ' Returns the text content that the serializer parsed from the element.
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
Public Class LeakinessObservedVisualInspection
    
    ''' <summary>
    ''' Optional attribute value; it only reaches the XML when the companion Specified flag is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Visual-inspection result, carried as the element's text through the XmlText mapping on
    ''' Value.
    ''' </summary>
    Private valueField As LeakinessObservedVisualInspection_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Like the other wrappers, assigning here alone does not cause the attribute to be
            ' written.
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
    Public Property Value() As LeakinessObservedVisualInspection_simple
        Get
            ' The value the serializer read from the element text. The same class is reused
            ' wherever the element appears.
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
Public Class DuctType
    
    ''' <summary>
    ''' DuctType wrapper. Both DuctLeakageMeasurementType and AirDistributionInfoDucts reference
    ''' this class, so changing its mapping affects both elements.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Duct type value written as element text. The dataSource attribute on this wrapper is
    ''' separate from the dataSource on the parent element.
    ''' </summary>
    Private valueField As DuctType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' The wrapper's own dataSource applies to this element only; the parent's attribute is
            ' set on the parent object.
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
    Public Property Value() As DuctType_simple
        Get
            ' Read back from the element's text content.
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
Public Class DuctLeakageMeasurementType
    
    ''' <summary>
    ''' XmlSerializer writes and expects child elements in member declaration order, so the order of
    ''' these properties must keep matching the schema sequence. A property left as Nothing is
    ''' omitted from the output.
    ''' </summary>
    Private ductTypeField As DuctType
    
    ''' <summary>
    ''' Optional visual-inspection result. It can be present together with a measured DuctLeakage,
    ''' because nothing here makes the two exclusive.
    ''' </summary>
    Private leakinessObservedVisualInspectionField As LeakinessObservedVisualInspection
    
    ''' <summary>
    ''' Describes how the leakage test was done. It pairs with DuctLeakage, which carries the
    ''' measured number and its units.
    ''' </summary>
    Private ductLeakageTestMethodField As DuctLeakageTestMethod
    
    ''' <summary>
    ''' Nested container holding units, measured value and the total-or-to-outside qualifier. It
    ''' maps to an inline anonymous type in the schema, which is why its class name joins the parent
    ''' and element names.
    ''' </summary>
    Private ductLeakageField As DuctLeakageMeasurementTypeDuctLeakage
    
    ''' <summary>
    ''' Effective leakage area, reusing the SurfaceArea wrapper. No check here ties it to
    ''' DuctLeakage.
    ''' </summary>
    Private effectiveLeakageAreaField As SurfaceArea
    
    ''' <summary>
    ''' Extension element for content outside the fixed set of children. It is written last because
    ''' it is declared after the other element members.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Governs whether the dataSource attribute on the measurement element itself is serialized.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property DuctType() As DuctType
        Get
            Return Me.ductTypeField
        End Get
        Set
            Me.ductTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LeakinessObservedVisualInspection() As LeakinessObservedVisualInspection
        Get
            Return Me.leakinessObservedVisualInspectionField
        End Get
        Set
            Me.leakinessObservedVisualInspectionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctLeakageTestMethod() As DuctLeakageTestMethod
        Get
            Return Me.ductLeakageTestMethodField
        End Get
        Set
            Me.ductLeakageTestMethodField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctLeakage() As DuctLeakageMeasurementTypeDuctLeakage
        Get
            Return Me.ductLeakageField
        End Get
        Set
            ' Replacing the nested object drops its units, value and qualifier together, because
            ' they live only inside this one instance.
            Me.ductLeakageField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EffectiveLeakageArea() As SurfaceArea
        Get
            Return Me.effectiveLeakageAreaField
        End Get
        Set
            Me.effectiveLeakageAreaField = value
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
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' As elsewhere, also set dataSourceSpecified to True for this attribute to be written.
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
Public Class DuctLeakageMeasurementTypeDuctLeakage
    
    ''' <summary>
    ''' Units live in a separate wrapper from Value, so a measured number without Units is
    ''' representable and nothing here makes the number self-describing.
    ''' </summary>
    Private unitsField As DuctLeakageTestUnitofMeasure
    
    ''' <summary>
    ''' The measured leakage number. It is read together with Units and TotalOrToOutside to know
    ''' what it measures.
    ''' </summary>
    Private valueField As MeasuredDuctLeakage
    
    ''' <summary>
    ''' Tells whether the value covers total duct leakage or only leakage to outside. Two
    ''' measurements of the same system can differ only in this field.
    ''' </summary>
    Private totalOrToOutsideField As DuctLeakageTotalOrToOutside
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Companion flag for the nested element's own dataSource attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Units() As DuctLeakageTestUnitofMeasure
        Get
            Return Me.unitsField
        End Get
        Set
            Me.unitsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Value() As MeasuredDuctLeakage
        Get
            Return Me.valueField
        End Get
        Set
            ' Units are not changed when the number is replaced, so callers that switch units must
            ' update Units as well.
            Me.valueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalOrToOutside() As DuctLeakageTotalOrToOutside
        Get
            Return Me.totalOrToOutsideField
        End Get
        Set
            Me.totalOrToOutsideField = value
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
Public Class AirHandlerMotorType
    
    ''' <summary>
    ''' Optional provenance attribute; it is emitted only when dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Air-handler motor type, written as the element's text content.
    ''' </summary>
    Private valueField As AirHandlerMotorType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Setting only this leaves the attribute out of the output until the flag is also set.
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
    Public Property Value() As AirHandlerMotorType_simple
        Get
            ' Value as parsed from the element's text.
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
Public Class AirDistributionType
    
    ''' <summary>
    ''' Same dataSource pattern as the other single-value wrappers in this file.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Air distribution type, serialized as the element's text.
    ''' </summary>
    Private valueField As AirDistributionType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Pair with dataSourceSpecified = True to have the attribute written.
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
    Public Property Value() As AirDistributionType_simple
        Get
            ' Read from element text; the dataSource attribute, when present, sets the Specified
            ' flag on read.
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
Public Class AirDistributionInfo
    
    ''' <summary>
    ''' Child elements of AirDistributionInfo follow declaration order on write. Null members are
    ''' skipped, so every child here is optional from the code's point of view.
    ''' </summary>
    Private airDistributionTypeField As AirDistributionType
    
    Private airHandlerMotorTypeField As AirHandlerMotorType
    
    ''' <summary>
    ''' Unwrapped repeated element: because of XmlElement("DuctLeakageMeasurement"), each array
    ''' entry becomes its own sibling element with no enclosing list element. For example, a
    ''' two-entry array writes two consecutive DuctLeakageMeasurement elements.
    ''' </summary>
    Private ductLeakageMeasurementField() As DuctLeakageMeasurementType
    
    ''' <summary>
    ''' Yes/no judgement on duct sizing, stored in the HPXMLBoolean wrapper rather than a plain
    ''' Boolean so it can carry its own dataSource.
    ''' </summary>
    Private ductSystemSizingAppropriateField As HPXMLBoolean
    
    ''' <summary>
    ''' Also unwrapped: one Ducts element per array entry. Reading collects all consecutive Ducts
    ''' elements back into this array in document order.
    ''' </summary>
    Private ductsField() As AirDistributionInfoDucts
    
    ''' <summary>
    ''' Count of return registers. The wrapper's name indicates a non-negative integer, but this
    ''' property does no range check itself.
    ''' </summary>
    Private numberofReturnRegistersField As IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' Holds supply-side and return-side static pressure readings in one nested object.
    ''' </summary>
    Private totalExternalStaticPressureMeasurementField As AirDistributionInfoTotalExternalStaticPressureMeasurement
    
    ''' <summary>
    ''' Extension element, written after the other children because it is declared last among the
    ''' element members.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property AirDistributionType() As AirDistributionType
        Get
            Return Me.airDistributionTypeField
        End Get
        Set
            Me.airDistributionTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AirHandlerMotorType() As AirHandlerMotorType
        Get
            Return Me.airHandlerMotorTypeField
        End Get
        Set
            Me.airHandlerMotorTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("DuctLeakageMeasurement")>  _
    Public Property DuctLeakageMeasurement() As DuctLeakageMeasurementType()
        Get
            Return Me.ductLeakageMeasurementField
        End Get
        Set
            ' The array is stored by reference, so later changes a caller makes to the same array
            ' object are seen here and in any later serialization.
            Me.ductLeakageMeasurementField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctSystemSizingAppropriate() As HPXMLBoolean
        Get
            Return Me.ductSystemSizingAppropriateField
        End Get
        Set
            Me.ductSystemSizingAppropriateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Ducts")>  _
    Public Property Ducts() As AirDistributionInfoDucts()
        Get
            Return Me.ductsField
        End Get
        Set
            ' Assigning Nothing or an empty array both produce no Ducts elements on write.
            Me.ductsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumberofReturnRegisters() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.numberofReturnRegistersField
        End Get
        Set
            Me.numberofReturnRegistersField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalExternalStaticPressureMeasurement() As AirDistributionInfoTotalExternalStaticPressureMeasurement
        Get
            Return Me.totalExternalStaticPressureMeasurementField
        End Get
        Set
            Me.totalExternalStaticPressureMeasurementField = value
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
Public Class AirDistributionInfoDucts
    
    ''' <summary>
    ''' Declaration order of these fields' properties defines the element order on write, starting
    ''' with SystemIdentifier. Moving a property changes where its element appears.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Repeated ExternalResource elements, unwrapped like the arrays in AirDistributionInfo.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private ductTypeField As DuctType
    
    Private ductMaterialField As DuctMaterial
    
    ''' <summary>
    ''' Insulation material, modelled as a choice: the InsulationMaterial object carries exactly one
    ''' Item plus the name that says which element it is.
    ''' </summary>
    Private ductInsulationMaterialField As InsulationMaterial
    
    ''' <summary>
    ''' Nominal insulation R-value. DuctEffectiveRValue is a separate element, and no code here
    ''' derives one from the other.
    ''' </summary>
    Private ductInsulationRValueField As RValue
    
    Private ductInsulationThicknessField As LengthMeasurement
    
    ''' <summary>
    ''' Condition of the insulation, stored in its own wrapper with its own dataSource.
    ''' </summary>
    Private ductInsulationConditionField As InsulationCondition
    
    Private ductBuriedInsulationLevelField As DuctBuriedInsulationLevel
    
    ''' <summary>
    ''' Effective R-value wrapper. Its Double value is stored exactly as assigned, so a caller
    ''' relying on the name's greater-than-zero range must check the number itself.
    ''' </summary>
    Private ductEffectiveRValueField As RValueGreaterThanZero
    
    Private ductLocationField As DuctLocation
    
    ''' <summary>
    ''' Share of duct area held by this Ducts entry. Fraction and DuctSurfaceArea are independent
    ''' fields, and nothing here computes either from the other.
    ''' </summary>
    Private fractionDuctAreaField As Fraction
    
    Private ductSurfaceAreaField As SurfaceArea
    
    ''' <summary>
    ''' Duct shape is the last data element before extension in the write order.
    ''' </summary>
    Private ductShapeField As DuctShape
    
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
            ' Like the other arrays, each entry is written as a separate ExternalResource element.
            Me.externalResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctType() As DuctType
        Get
            Return Me.ductTypeField
        End Get
        Set
            Me.ductTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctMaterial() As DuctMaterial
        Get
            Return Me.ductMaterialField
        End Get
        Set
            Me.ductMaterialField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctInsulationMaterial() As InsulationMaterial
        Get
            Return Me.ductInsulationMaterialField
        End Get
        Set
            Me.ductInsulationMaterialField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctInsulationRValue() As RValue
        Get
            Return Me.ductInsulationRValueField
        End Get
        Set
            ' Changing the nominal R-value does not update DuctEffectiveRValue; the two must be
            ' kept consistent by the caller.
            Me.ductInsulationRValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctInsulationThickness() As LengthMeasurement
        Get
            Return Me.ductInsulationThicknessField
        End Get
        Set
            Me.ductInsulationThicknessField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctInsulationCondition() As InsulationCondition
        Get
            Return Me.ductInsulationConditionField
        End Get
        Set
            Me.ductInsulationConditionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctBuriedInsulationLevel() As DuctBuriedInsulationLevel
        Get
            Return Me.ductBuriedInsulationLevelField
        End Get
        Set
            Me.ductBuriedInsulationLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctEffectiveRValue() As RValueGreaterThanZero
        Get
            Return Me.ductEffectiveRValueField
        End Get
        Set
            Me.ductEffectiveRValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctLocation() As DuctLocation
        Get
            Return Me.ductLocationField
        End Get
        Set
            Me.ductLocationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FractionDuctArea() As Fraction
        Get
            Return Me.fractionDuctAreaField
        End Get
        Set
            ' The fraction is stored as assigned. Checking that fractions across several Ducts
            ' entries are consistent is left to callers.
            Me.fractionDuctAreaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctSurfaceArea() As SurfaceArea
        Get
            Return Me.ductSurfaceAreaField
        End Get
        Set
            Me.ductSurfaceAreaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DuctShape() As DuctShape
        Get
            Return Me.ductShapeField
        End Get
        Set
            Me.ductShapeField = value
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
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Set dataSourceSpecified to True too, or this attribute is dropped.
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
Public Class InsulationMaterial
    
    ''' <summary>
    ''' Holds whichever insulation element was chosen. Its runtime type must match one of the
    ''' XmlElement mappings on Item: InsulationBattType, InsulationLooseFillType,
    ''' InsulationRigidType, InsulationSprayFoamType, HPXMLString, or plain Object for None and
    ''' Unknown.
    ''' </summary>
    Private itemField As Object
    
    ''' <summary>
    ''' Choice identifier naming the element that Item is written as. Because None and Unknown both
    ''' map to Object, only this value tells them apart.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType5
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Batt", GetType(InsulationBattType)),  _
     System.Xml.Serialization.XmlElementAttribute("LooseFill", GetType(InsulationLooseFillType)),  _
     System.Xml.Serialization.XmlElementAttribute("None", GetType(Object)),  _
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(HPXMLString)),  _
     System.Xml.Serialization.XmlElementAttribute("Rigid", GetType(InsulationRigidType)),  _
     System.Xml.Serialization.XmlElementAttribute("SprayFoam", GetType(InsulationSprayFoamType)),  _
     System.Xml.Serialization.XmlElementAttribute("Unknown", GetType(Object)),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As Object
        Get
            ' On read, the serializer fills Item with the instance for whichever choice element it
            ' found and sets ItemElementName to match.
            Return Me.itemField
        End Get
        Set
            ' Set ItemElementName in the same step. For example, assigning an
            ' InsulationLooseFillType means choosing the LooseFill member. If ItemElementName
            ' keeps its enum default and the mapped type does not match Item, serialization fails.
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType5
        Get
            ' XmlIgnore keeps the selector out of the XML itself;
            ' XmlChoiceIdentifier("ItemElementName") on Item makes the serializer read and write
            ' it.
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' The material object's own dataSource, separate from any dataSource on the chosen
            ' Item.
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
Public Class InsulationBattType
    
    ''' <summary>
    ''' Batt material wrapper, selected through InsulationMaterial.Item when the chosen element is
    ''' Batt.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Batt type value, written as element text.
    ''' </summary>
    Private valueField As InsulationBattType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Attribute appears only when dataSourceSpecified is True.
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
    Public Property Value() As InsulationBattType_simple
        Get
            ' Parsed from the Batt element's text.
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
Public Class InsulationLooseFillType
    
    ''' <summary>
    ''' Loose-fill wrapper, one of the typed choices for InsulationMaterial.Item.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Loose-fill type, serialized as text content.
    ''' </summary>
    Private valueField As InsulationLooseFillType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Pair with the Specified flag, as in every wrapper in this file.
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
    Public Property Value() As InsulationLooseFillType_simple
        Get
            ' Value read from the LooseFill element text.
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
Public Class InsulationRigidType
    
    ''' <summary>
    ''' Rigid insulation wrapper, reached through InsulationMaterial.Item under the Rigid element
    ''' name.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Rigid board type, written as the element's text.
    ''' </summary>
    Private valueField As InsulationRigidType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Setting the attribute value alone does not emit it.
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
    Public Property Value() As InsulationRigidType_simple
        Get
            ' Parsed from the Rigid element's text.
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
Public Class InsulationSprayFoamType
    
    ''' <summary>
    ''' Spray-foam wrapper, the last typed choice for InsulationMaterial.Item.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Spray-foam type value, carried as element text.
    ''' </summary>
    Private valueField As InsulationSprayFoamType_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Also set dataSourceSpecified to True to write this.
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
    Public Property Value() As InsulationSprayFoamType_simple
        Get
            ' Read from the SprayFoam element's text.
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
Public Class InsulationCondition
    
    ''' <summary>
    ''' Wrapper for the insulation condition, with the usual optional dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Condition value, serialized as the element's text.
    ''' </summary>
    Private valueField As InsulationCondition_simple
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' The attribute needs the companion flag set to True to be written.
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
    Public Property Value() As InsulationCondition_simple
        Get
            ' Value parsed from element text.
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
Public Class RValueGreaterThanZero
    
    ''' <summary>
    ''' Optional attribute, written only when the Specified flag is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Double is a value type, so it is never Nothing and always written as element text. An
    ''' unset wrapper therefore writes 0 rather than omitting the value.
    ''' </summary>
    Private valueField As Double
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Same rule: assign dataSourceSpecified as well.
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
            ' Returns the number parsed from the element text as an XML double.
            Return Me.valueField
        End Get
        Set
            ' No range check is applied here; 0 or a negative number is stored and serialized as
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
Public Class AirDistributionInfoTotalExternalStaticPressureMeasurement
    
    ''' <summary>
    ''' Supply and Return share the TotalExternalStaticPressureMeasurement type, so the element name
    ''' is the only thing that tells the two readings apart.
    ''' </summary>
    Private supplyField As TotalExternalStaticPressureMeasurement
    
    ''' <summary>
    ''' Return-side reading. Either side may be Nothing, and that side is then omitted from the
    ''' output.
    ''' </summary>
    Private returnField As TotalExternalStaticPressureMeasurement
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Supply() As TotalExternalStaticPressureMeasurement
        Get
            Return Me.supplyField
        End Get
        Set
            Me.supplyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [Return]() As TotalExternalStaticPressureMeasurement
        Get
            Return Me.returnField
        End Get
        Set
            Me.returnField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            ' Attribute on the nested pressure element, independent of AirDistributionInfo's own
            ' dataSource.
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
            ' Controls whether that attribute is written.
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
Public Class DayOfMonth
    
    ''' <summary>
    ''' Optional provenance attribute for the day value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as String because of DataType:="integer" on Value, which XmlSerializer maps only to
    ''' String. The digits are kept as text, so callers convert to a number themselves; for example
    ''' "15" stays the string "15".
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Assigning alone does not emit the attribute; set dataSourceSpecified too.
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
            ' Returns the text exactly as it was read, with no numeric conversion.
            Return Me.valueField
        End Get
        Set
            ' The string is stored as given; the setter does no parsing or range check for a day
            ' of the month.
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
Public Class Month
    
    ''' <summary>
    ''' Optional provenance attribute for the month value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as String for the same integer mapping as DayOfMonth. A month such as 3 travels as the
    ''' text "3", and callers must parse it.
    ''' </summary>
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Pair with the Specified flag to have the attribute written.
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
            ' Raw month text, not converted to a number here.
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
Public Class Season
    
    ''' <summary>
    ''' A season is four separate wrappers: begin month and day, end month and day. Nothing here
    ''' checks that they form a valid date or that the end follows the begin, so a season that runs
    ''' from month 11 to month 3 and crosses the year end can be stored.
    ''' </summary>
    Private beginMonthField As Month
    
    ''' <summary>
    ''' Begin day, paired with BeginMonth. The two are set independently, so a caller changing one
    ''' must keep the other consistent.
    ''' </summary>
    Private beginDayOfMonthField As DayOfMonth
    
    ''' <summary>
    ''' End month, written after both begin elements because of declaration order.
    ''' </summary>
    Private endMonthField As Month
    
    Private endDayOfMonthField As DayOfMonth
    
    ''' <summary>
    ''' Season-level dataSource, separate from the attributes on each Month and DayOfMonth wrapper.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property BeginMonth() As Month
        Get
            Return Me.beginMonthField
        End Get
        Set
            ' Replacing the month wrapper discards its own dataSource too, because that attribute
            ' lives inside the wrapper.
            Me.beginMonthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BeginDayOfMonth() As DayOfMonth
        Get
            Return Me.beginDayOfMonthField
        End Get
        Set
            Me.beginDayOfMonthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EndMonth() As Month
        Get
            Return Me.endMonthField
        End Get
        Set
            Me.endMonthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EndDayOfMonth() As DayOfMonth
        Get
            Return Me.endDayOfMonthField
        End Get
        Set
            ' Same as the other date parts: the value is stored without validation against
            ' EndMonth.
            Me.endDayOfMonthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Season attribute; it is written only when dataSourceSpecified is True.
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
            ' Setting False removes the season's dataSource from the output while keeping the
            ' stored value.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
