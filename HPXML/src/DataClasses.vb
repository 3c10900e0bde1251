' Maps nested XML elements for utility and fuel providers, their businesses, contact roles and
' people onto plain classes that System.Xml.Serialization.XmlSerializer reads and writes. Complex
' elements become classes whose properties are child elements, written in declaration order, and
' single-value leaves become small wrappers whose Value is the element text. Every class here
' repeats one pair: a dataSource attribute and a dataSourceSpecified flag that the serializer
' checks before writing that attribute. Repeated children are plain arrays, written as runs of
' sibling elements with no wrapper element around them. BusinessContactType is the one choice
' point, where the runtime type of its Item decides which of four element names appears.
Imports System.Xml.Serialization


''' <summary>
''' Anonymous schema type, so the XmlType carries no type name of its own and the element name is
''' chosen wherever this class is used. It holds only the repeated UtilityFuelProvider children plus
''' the dataSource attribute, with no extension element. DebuggerStepThrough makes the debugger step
''' over these accessors instead of into them. Serializable matters only to runtime formatters and
''' has no effect on the XML mapping.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class UtilityUtilitiesorFuelProviders
    
    ''' <summary>
    ''' Written as one UtilityFuelProvider element per array entry, placed directly under this
    ''' element with no extra wrapper, so three entries give three sibling elements. Nothing or an
    ''' empty array writes none. Reading a document that has no such elements can leave this
    ''' Nothing, so callers check for Nothing before looping.
    ''' </summary>
    Private utilityFuelProviderField() As UtilityFuelProvider
    
    ''' <summary>
    ''' Value of the dataSource attribute. XmlSerializer writes it only when
    ''' dataSourceFieldSpecified is True, so setting this field alone never puts the attribute in
    ''' the output.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Companion flag for dataSource, which the serializer finds through the
    ''' member-name-plus-Specified pattern on the public properties. When reading, it becomes True
    ''' only if the attribute was present. That lets callers tell a missing attribute apart from one
    ''' that holds the type's default value.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("UtilityFuelProvider")>  _
    Public Property UtilityFuelProvider() As UtilityFuelProvider()
        Get
            Return Me.utilityFuelProviderField
        End Get
        Set
            ' Stores the caller's array reference, not a copy, so later changes to that array's
            ' elements change what gets serialized from this object.
            Me.utilityFuelProviderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property dataSource() As DataSource
        Get
            Return Me.dataSourceField
        End Get
        Set
            ' Does not touch dataSourceSpecified. Code that sets dataSource must also set
            ' dataSourceSpecified to True, or the attribute is left out of the output.
            Me.dataSourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property dataSourceSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag from becoming an attribute of its own. Renaming either
            ' dataSource or dataSourceSpecified breaks the name pairing, and the flag then stops
            ' controlling whether the attribute is written.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Public Class UtilityFuelProvider
    
    ''' <summary>
    ''' Provider record that can also be a document root, per its XmlRoot; IsNullable false means a
    ''' Nothing root is not written as an xsi:nil element. Properties with no XmlElement attribute
    ''' use their own names as element names. XmlSerializer writes members in declaration order,
    ''' which is the order a schema sequence expects, so moving a property here moves its element in
    ''' the output.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Repeated ExternalResource elements, following the same array rule as the provider list: one
    ''' element per entry, and none for Nothing or an empty array.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    Private utilityNameField As HPXMLString
    
    ''' <summary>
    ''' MeterNumber and UtilityAccountNumber are separate single elements, written after UtilityName
    ''' in that order.
    ''' </summary>
    Private meterNumberField As HPXMLString
    
    Private utilityAccountNumberField As HPXMLString
    
    ''' <summary>
    ''' HPXMLBoolean is a class, so leaving Permission Nothing omits the element entirely. A wrapper
    ''' whose Value is False still writes an element with the text false. The two cases stay
    ''' distinguishable after a round trip.
    ''' </summary>
    Private permissionField As HPXMLBoolean
    
    ''' <summary>
    ''' Repeated UtilityServiceTypeProvided elements. For example, an array of two ConsumptionType
    ''' entries writes two consecutive elements named UtilityServiceTypeProvided at this position,
    ''' between Permission and BusinessInfo.
    ''' </summary>
    Private utilityServiceTypeProvidedField() As ConsumptionType
    
    ''' <summary>
    ''' A single nested business record, whose own SystemIdentifier and contact lists are kept
    ''' separate from the provider's.
    ''' </summary>
    Private businessInfoField As BusinessInfoType
    
    ''' <summary>
    ''' Repeated BusinessContactInfo elements of the same type that BusinessInfoType writes under
    ''' the element name BusinessContact. The XmlElement name, not the type, decides which name
    ''' appears.
    ''' </summary>
    Private businessContactInfoField() As BusinessContactInfoType
    
    ''' <summary>
    ''' The property name is used unchanged as the element name, so this serializes as a lowercase
    ''' extension element, and renaming the property renames the element. In every class here that
    ''' has an extension, it is the last element property.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Each element carries its own dataSource. Nothing here copies the provider's value down to
    ''' BusinessInfo, contacts or other children, so it has to be set on each object where it is
    ''' wanted.
    ''' </summary>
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
    Public Property UtilityName() As HPXMLString
        Get
            Return Me.utilityNameField
        End Get
        Set
            Me.utilityNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MeterNumber() As HPXMLString
        Get
            Return Me.meterNumberField
        End Get
        Set
            Me.meterNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UtilityAccountNumber() As HPXMLString
        Get
            Return Me.utilityAccountNumberField
        End Get
        Set
            Me.utilityAccountNumberField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Permission() As HPXMLBoolean
        Get
            Return Me.permissionField
        End Get
        Set
            Me.permissionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("UtilityServiceTypeProvided")>  _
    Public Property UtilityServiceTypeProvided() As ConsumptionType()
        Get
            Return Me.utilityServiceTypeProvidedField
        End Get
        Set
            Me.utilityServiceTypeProvidedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BusinessInfo() As BusinessInfoType
        Get
            Return Me.businessInfoField
        End Get
        Set
            Me.businessInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("BusinessContactInfo")>  _
    Public Property BusinessContactInfo() As BusinessContactInfoType()
        Get
            Return Me.businessContactInfoField
        End Get
        Set
            Me.businessContactInfoField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute("SystemIdentifiersInfo", [Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Public Class SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Identifier block whose XmlRoot names the root element SystemIdentifiersInfo, not the class
    ''' name. As a named schema type, it is shared by the SystemIdentifier properties of
    ''' UtilityFuelProvider, BusinessInfoType and IndividualInfo, so a change here changes all
    ''' three.
    ''' </summary>
    Private sendingSystemIdentifierTypeField As SendingSystemIdentifierType
    
    Private sendingSystemIdentifierValueField As SendingSystemIdentifierValue
    
    ''' <summary>
    ''' Receiving identifiers follow the sending pair, so the output order is sending type, sending
    ''' value, receiving type, receiving value, matching the field order.
    ''' </summary>
    Private receivingSystemIdentifierTypeField As ReceivingSystemIdentifierType
    
    Private receivingSystemIdentifierValueField As ReceivingSystemIdentifierValue
    
    ''' <summary>
    ''' Written as the id attribute with schema type ID, which must be a valid XML name and unique
    ''' within the document. The setter stores any string as given.
    ''' </summary>
    Private idField As String
    
    ''' <summary>
    ''' IDREF attribute naming another element's id. It stays a plain string, and nothing here
    ''' resolves it to an object, so code that follows the reference searches for the identifier
    ''' block whose id matches.
    ''' </summary>
    Private sameasField As String
    
    ''' <summary>
    ''' This dataSource describes the identifier block itself, independent of the provider, business
    ''' or person that contains it.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SendingSystemIdentifierType() As SendingSystemIdentifierType
        Get
            Return Me.sendingSystemIdentifierTypeField
        End Get
        Set
            Me.sendingSystemIdentifierTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SendingSystemIdentifierValue() As SendingSystemIdentifierValue
        Get
            Return Me.sendingSystemIdentifierValueField
        End Get
        Set
            Me.sendingSystemIdentifierValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReceivingSystemIdentifierType() As ReceivingSystemIdentifierType
        Get
            Return Me.receivingSystemIdentifierTypeField
        End Get
        Set
            Me.receivingSystemIdentifierTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReceivingSystemIdentifierValue() As ReceivingSystemIdentifierValue
        Get
            Return Me.receivingSystemIdentifierValueField
        End Get
        Set
            Me.receivingSystemIdentifierValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
    Public Property sameas() As String
        Get
            Return Me.sameasField
        End Get
        Set
            Me.sameasField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class HPXMLBoolean
    
    ''' <summary>
    ''' Wrapper for one boolean leaf. XmlText puts Value in the element text, and dataSource goes on
    ''' the same element as an attribute. For example, Value True with dataSourceSpecified False
    ''' writes an element whose only content is the text true.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Boolean defaults to False, so a wrapper created without setting Value still writes false. On
    ''' reading, the text follows the schema boolean type, so 1 and 0 are accepted alongside true
    ''' and false.
    ''' </summary>
    Private valueField As Boolean
    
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
    Public Property Value() As Boolean
        Get
            ' Written in the lowercase schema form true or false, not as Visual Basic's True or
            ' False text.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessInfoType
    
    ''' <summary>
    ''' Business record reused by UtilityFuelProvider.BusinessInfo. Each of its arrays becomes a run
    ''' of sibling elements in declaration order: certifications, then contacts, then telephones,
    ''' then emails, each run empty when its array is Nothing.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    Private businessNameField As HPXMLString
    
    ''' <summary>
    ''' BusinessType and BusinessSpecialization are single wrappers, each written at most once,
    ''' after BusinessName.
    ''' </summary>
    Private businessTypeField As BusinessType
    
    Private businessSpecializationField As BusinessSpecialization
    
    ''' <summary>
    ''' Repeated elements named Certification, each holding one BusinessCertification wrapper; the
    ''' XmlElement name overrides the type name. Every entry carries its own dataSource.
    ''' </summary>
    Private certificationField() As BusinessCertification
    
    ''' <summary>
    ''' Same BusinessContactInfoType as UtilityFuelProvider.BusinessContactInfo, but written under
    ''' the element name BusinessContact.
    ''' </summary>
    Private businessContactField() As BusinessContactInfoType
    
    ''' <summary>
    ''' Written as TelephoneInfo and EmailInfo here. IndividualInfo writes the same types as
    ''' Telephone and Email, so code that reads both places must look for different element names.
    ''' </summary>
    Private telephoneInfoField() As TelephoneInfoType
    
    Private emailInfoField() As EmailInfoType
    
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
    Public Property BusinessName() As HPXMLString
        Get
            Return Me.businessNameField
        End Get
        Set
            Me.businessNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BusinessType() As BusinessType
        Get
            Return Me.businessTypeField
        End Get
        Set
            Me.businessTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BusinessSpecialization() As BusinessSpecialization
        Get
            Return Me.businessSpecializationField
        End Get
        Set
            Me.businessSpecializationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Certification")>  _
    Public Property Certification() As BusinessCertification()
        Get
            Return Me.certificationField
        End Get
        Set
            Me.certificationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("BusinessContact")>  _
    Public Property BusinessContact() As BusinessContactInfoType()
        Get
            Return Me.businessContactField
        End Get
        Set
            Me.businessContactField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("TelephoneInfo")>  _
    Public Property TelephoneInfo() As TelephoneInfoType()
        Get
            Return Me.telephoneInfoField
        End Get
        Set
            Me.telephoneInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("EmailInfo")>  _
    Public Property EmailInfo() As EmailInfoType()
        Get
            Return Me.emailInfoField
        End Get
        Set
            Me.emailInfoField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessType
    
    ''' <summary>
    ''' Single-value wrapper with the same shape as HPXMLBoolean: a Value of type
    ''' BusinessType_simple goes in the element text, and dataSource becomes an attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As BusinessType_simple
    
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
    Public Property Value() As BusinessType_simple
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessSpecialization
    
    ''' <summary>
    ''' Same wrapper shape, holding a BusinessSpecialization_simple value as element text.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As BusinessSpecialization_simple
    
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
    Public Property Value() As BusinessSpecialization_simple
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessCertification
    
    ''' <summary>
    ''' Same wrapper shape for one certification. BusinessInfoType holds an array of these, one per
    ''' Certification element.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As BusinessCertification_simple
    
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
    Public Property Value() As BusinessCertification_simple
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessContactInfoType
    
    ''' <summary>
    ''' Pairs a contact role choice with the person in that role. Children are written in the order
    ''' ContactType, Person, extension, and a contact with Person left Nothing writes no Person
    ''' element.
    ''' </summary>
    Private contactTypeField As BusinessContactType
    
    ''' <summary>
    ''' One person per contact, so several people in the same role take several
    ''' BusinessContactInfoType entries.
    ''' </summary>
    Private personField As IndividualInfo
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property ContactType() As BusinessContactType
        Get
            ' When this is Nothing, no ContactType element is written, and the role cannot be read
            ' back from this contact later.
            Return Me.contactTypeField
        End Get
        Set
            Me.contactTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Person() As IndividualInfo
        Get
            Return Me.personField
        End Get
        Set
            Me.personField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessContactType
    
    ''' <summary>
    ''' Holds one choice object. The four XmlElement attributes on Item map each class to its
    ''' element name. For example, Item = New BusinessContactTypeOwner() writes an empty Owner
    ''' element inside ContactType, while Item left Nothing writes no child. An object of any other
    ''' type makes XmlSerializer throw InvalidOperationException when writing.
    ''' </summary>
    Private itemField As Object
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Auditor", GetType(BusinessContactTypeAuditor)),  _
     System.Xml.Serialization.XmlElementAttribute("Implementer", GetType(BusinessContactTypeImplementer)),  _
     System.Xml.Serialization.XmlElementAttribute("Other", GetType(BusinessContactTypeOther)),  _
     System.Xml.Serialization.XmlElementAttribute("Owner", GetType(BusinessContactTypeOwner))>  _
    Public Property Item() As Object
        Get
            ' After reading, the element name has decided which class was created. Callers tell
            ' the roles apart with TypeOf Item Is BusinessContactTypeAuditor and similar checks
            ' before casting.
            Return Me.itemField
        End Get
        Set
            ' Accepts any Object. The type check happens only when XmlSerializer writes, so a
            ' wrong type surfaces there rather than at assignment.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessContactTypeAuditor
    
    ''' <summary>
    ''' Body of the Auditor choice in BusinessContactType.Item, declared as an anonymous type.
    ''' Qualifications repeat as sibling Qualification elements, each one an AuditorQualification
    ''' wrapper with its own dataSource.
    ''' </summary>
    Private qualificationField() As AuditorQualification
    
    ''' <summary>
    ''' A single StateCode that covers the whole Qualification array rather than one state per
    ''' qualification. It is written after all the Qualification elements.
    ''' </summary>
    Private stateWhereQualificationHeldField As StateCode
    
    ''' <summary>
    ''' Wrapper whose Value is kept as text rather than a number, as IntegerGreaterThanOrEqualToZero
    ''' shows.
    ''' </summary>
    Private yearsExperienceField As IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' Written last, after YearsExperience.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Qualification")>  _
    Public Property Qualification() As AuditorQualification()
        Get
            Return Me.qualificationField
        End Get
        Set
            Me.qualificationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property StateWhereQualificationHeld() As StateCode
        Get
            Return Me.stateWhereQualificationHeldField
        End Get
        Set
            Me.stateWhereQualificationHeldField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property YearsExperience() As IntegerGreaterThanOrEqualToZero
        Get
            Return Me.yearsExperienceField
        End Get
        Set
            Me.yearsExperienceField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AuditorQualification
    
    ''' <summary>
    ''' Wrapper for one auditor qualification, with a Value of type AuditorQualification_simple as
    ''' element text.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As AuditorQualification_simple
    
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
    Public Property Value() As AuditorQualification_simple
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class StateCode
    
    ''' <summary>
    ''' Wrapper for a state code held as free text, used by both Auditor and Implementer.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A plain String with no length or format check in the setter, so the text is written exactly
    ''' as stored.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class IntegerGreaterThanOrEqualToZero
    
    ''' <summary>
    ''' Wrapper for a whole-number leaf, used here for YearsExperience.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as a String because XmlSerializer maps the unbounded schema integer type to String;
    ''' DataType integer on Value records that schema type. The setter stores the text as given.
    ''' Converting it is left to callers: for example, Integer.Parse on "12" gives 12.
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
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessContactTypeImplementer
    
    ''' <summary>
    ''' Body of the Implementer choice. It mirrors Auditor, with repeated Qualification elements and
    ''' one StateWhereQualificationHeld, but its qualifications use ImplementerQualification and it
    ''' has no YearsExperience.
    ''' </summary>
    Private qualificationField() As ImplementerQualification
    
    Private stateWhereQualificationHeldField As StateCode
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Qualification")>  _
    Public Property Qualification() As ImplementerQualification()
        Get
            Return Me.qualificationField
        End Get
        Set
            Me.qualificationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property StateWhereQualificationHeld() As StateCode
        Get
            Return Me.stateWhereQualificationHeldField
        End Get
        Set
            Me.stateWhereQualificationHeldField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class ImplementerQualification
    
    ''' <summary>
    ''' Wrapper for one implementer qualification, with a Value of type
    ''' ImplementerQualification_simple as element text.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As ImplementerQualification_simple
    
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
    Public Property Value() As ImplementerQualification_simple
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessContactTypeOther
    
    ''' <summary>
    ''' Body of the Other choice. Unlike Owner, it carries a Description element, written before
    ''' extension.
    ''' </summary>
    Private descriptionField As HPXMLString
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Description() As HPXMLString
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class BusinessContactTypeOwner
    
    ''' <summary>
    ''' Body of the Owner choice. It holds no data beyond extension and dataSource, so a new
    ''' instance writes an empty Owner element, and the presence of that element alone records the
    ''' owner role.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class IndividualInfo
    
    ''' <summary>
    ''' Person record reached through BusinessContactInfoType.Person. Its children are written in
    ''' the order SystemIdentifier, ExternalResource entries, Name, IndividualType, Telephone
    ''' entries, Email entries, extension.
    ''' </summary>
    Private systemIdentifierField As SystemIdentifiersInfoType
    
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' IndividualInfoName is an anonymous type, used here as the body of this Name element.
    ''' </summary>
    Private nameField As IndividualInfoName
    
    Private individualTypeField As IndividualType
    
    ''' <summary>
    ''' Repeated Telephone elements come first, then repeated Email elements, both after
    ''' IndividualType and before extension.
    ''' </summary>
    Private telephoneField() As TelephoneInfoType
    
    Private emailField() As EmailInfoType
    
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
    Public Property Name() As IndividualInfoName
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IndividualType() As IndividualType
        Get
            Return Me.individualTypeField
        End Get
        Set
            Me.individualTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Telephone")>  _
    Public Property Telephone() As TelephoneInfoType()
        Get
            Return Me.telephoneField
        End Get
        Set
            Me.telephoneField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Email")>  _
    Public Property Email() As EmailInfoType()
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class IndividualInfoName
    
    ''' <summary>
    ''' Body of the Name element. Parts are written in the order PrefixName, FirstName, MiddleName,
    ''' LastName, SuffixName. PrefixName is a class, so leaving it Nothing writes no PrefixName
    ''' element.
    ''' </summary>
    Private prefixNameField As PrefixName
    
    ''' <summary>
    ''' FirstName, MiddleName and LastName are each a separate element of the same type, not one
    ''' combined text value.
    ''' </summary>
    Private firstNameField As HPXMLString
    
    Private middleNameField As HPXMLString
    
    Private lastNameField As HPXMLString
    
    Private suffixNameField As SuffixName
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property PrefixName() As PrefixName
        Get
            Return Me.prefixNameField
        End Get
        Set
            Me.prefixNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FirstName() As HPXMLString
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MiddleName() As HPXMLString
        Get
            Return Me.middleNameField
        End Get
        Set
            Me.middleNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LastName() As HPXMLString
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SuffixName() As SuffixName
        Get
            Return Me.suffixNameField
        End Get
        Set
            Me.suffixNameField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class PrefixName
    
    ''' <summary>
    ''' Wrapper for a name prefix with the same shape as StateCode: a String Value as element text,
    ''' plus the dataSource attribute.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The prefix is a plain String, written as element text exactly as stored.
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
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class
