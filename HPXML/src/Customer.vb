' Holds HPXML data in classes that XmlSerializer maps to and from elements in the HPXML namespace
' named in each class's XmlType attribute. Contacts, contractors, software info, system
' identifiers and associations are built from nested objects, arrays and plain values, each kept
' in a private field behind a get/set property. Nearly every class carries a dataSource attribute
' that is paired with a dataSourceSpecified flag, which decides whether that attribute is written.
' The setters do no checks, so every rule about what appears in the XML comes from the serializer
' attributes and the Specified flags.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class CustomerOtherContact
    
    ''' <summary>
    ''' Written as a Person child element; when this reference is Nothing, XmlSerializer writes no
    ''' Person element at all.
    ''' </summary>
    Private personField As IndividualInfo
    
    ''' <summary>
    ''' Written as an Address child element after Person, because XmlSerializer writes elements in
    ''' field declaration order when no Order is given.
    ''' </summary>
    Private addressField As AddressInformation
    
    ''' <summary>
    ''' Open extension point shared by most classes here; when it is Nothing, no extension element
    ''' is written.
    ''' </summary>
    Private extensionField As extensionType
    
    ''' <summary>
    ''' Written as an XML attribute rather than a child element, and only while
    ''' dataSourceFieldSpecified is True.
    ''' </summary>
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' XmlSerializer treats the Boolean dataSourceSpecified property as the presence switch for
    ''' dataSource. It starts False, so assigning dataSource alone writes nothing; the flag must
    ''' also be set True. On reading, the serializer sets the flag True only when the attribute is
    ''' present.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Person() As IndividualInfo
        Get
            Return Me.personField
        End Get
        Set
            ' Stores the caller's object reference as given, so later changes made through that
            ' reference show up when this contact is serialized.
            Me.personField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Address() As AddressInformation
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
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
            ' Assigning here does not set dataSourceSpecified, so the value stays out of the XML
            ' until that flag is set too.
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
            ' Clearing the flag hides the attribute on output but keeps the stored dataSource
            ' value, so setting the flag True again brings the old value back.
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
Public Class ContractorType
    
    ''' <summary>
    ''' Because of XmlElement("SystemIdentifier"), each array item becomes its own SystemIdentifier
    ''' element directly under the contractor, with no wrapping list element; a Nothing array writes
    ''' none.
    ''' </summary>
    Private systemIdentifierField() As SystemIdentifiersInfoType
    
    ''' <summary>
    ''' Written as repeated ExternalResource elements in array order, in the same way as
    ''' SystemIdentifier.
    ''' </summary>
    Private externalResourceField() As ExternalResource
    
    ''' <summary>
    ''' A single BusinessInfo child, unlike the two arrays above it; it is omitted when Nothing.
    ''' </summary>
    Private businessInfoField As BusinessInfoType
    
    ''' <summary>
    ''' Each subcontractor is itself a ContractorType, so contractors nest to any depth. The graph
    ''' must stay a tree, because XmlSerializer throws when it meets a circular reference, for
    ''' example a contractor listed as its own subcontractor.
    ''' </summary>
    Private subContractorField() As ContractorType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("SystemIdentifier")>  _
    Public Property SystemIdentifier() As SystemIdentifiersInfoType()
        Get
            Return Me.systemIdentifierField
        End Get
        Set
            ' Keeps the array reference itself and not a copy, so resizing or replacing items in
            ' the caller's array changes what gets serialized.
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
    Public Property BusinessInfo() As BusinessInfoType
        Get
            Return Me.businessInfoField
        End Get
        Set
            Me.businessInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("SubContractor")>  _
    Public Property SubContractor() As ContractorType()
        Get
            Return Me.subContractorField
        End Get
        Set
            ' Setting Nothing drops every SubContractor element, and the nested contractors below
            ' them go too.
            Me.subContractorField = value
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
Public Class Contractor
    
    ''' <summary>
    ''' Contractor only wraps one ContractorType under a ContractorDetails element, plus the usual
    ''' extension and dataSource members; the identifiers and business data live in that nested
    ''' object.
    ''' </summary>
    Private contractorDetailsField As ContractorType
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property ContractorDetails() As ContractorType
        Get
            Return Me.contractorDetailsField
        End Get
        Set
            ' When ContractorDetails is left Nothing, the Contractor element is written with only
            ' its attribute and any extension.
            Me.contractorDetailsField = value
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
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class TransactionType
    
    ''' <summary>
    ''' The same optional dataSource attribute as the other classes, which here sits on an element
    ''' whose body is plain text.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Because Value carries XmlText, this value becomes the element's text content and not a child
    ''' element, so the element holds only text plus the optional dataSource attribute.
    ''' </summary>
    Private valueField As TransactionType_simple
    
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
    Public Property Value() As TransactionType_simple
        Get
            Return Me.valueField
        End Get
        Set
            ' Stores the value used for the element text; the member has no Specified flag, so
            ' some text is written on every serialization.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class CreatedDateAndTime
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Date is a value type with no Specified companion, so the text is always written; an object
    ''' never assigned writes Date.MinValue, that is 1 January 0001 at midnight.
    ''' </summary>
    Private valueField As Date
    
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
    Public Property Value() As Date
        Get
            Return Me.valueField
        End Get
        Set
            ' XmlSerializer writes this Date as element text in its dateTime form and parses that
            ' text back when reading.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=False)>  _
Public Class SoftwareInfo
    
    ''' <summary>
    ''' SoftwareInfo also has an XmlRoot attribute, so it can be serialized on its own as a document
    ''' element as well as nested inside a parent.
    ''' </summary>
    Private softwareProgramUsedField As SoftwareProgramUsed
    
    ''' <summary>
    ''' The version is written as an element that follows SoftwareProgramUsed, keeping declaration
    ''' order.
    ''' </summary>
    Private softwareProgramVersionField As SoftwareProgramVersion
    
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SoftwareProgramUsed() As SoftwareProgramUsed
        Get
            Return Me.softwareProgramUsedField
        End Get
        Set
            Me.softwareProgramUsedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SoftwareProgramVersion() As SoftwareProgramVersion
        Get
            Return Me.softwareProgramVersionField
        End Get
        Set
            Me.softwareProgramVersionField = value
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
            ' Returns only the presence switch for dataSource; the serializer reads it, but
            ' XmlIgnore keeps it out of the XML.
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=False)>  _
Public Class BuildingSystemIdentifiers
    
    ''' <summary>
    ''' A single nested SystemIdentifiersInfo element, unlike ContractorType, which holds an array
    ''' of SystemIdentifier elements of the same type.
    ''' </summary>
    Private systemIdentifiersInfoField As SystemIdentifiersInfoType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' As in the other classes, False leaves dataSource out of the written XML.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property SystemIdentifiersInfo() As SystemIdentifiersInfoType
        Get
            Return Me.systemIdentifiersInfoField
        End Get
        Set
            Me.systemIdentifiersInfoField = value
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
 System.Xml.Serialization.XmlRootAttribute("Associations", [Namespace]:="http://hpxmlonline.com/2023/09", IsNullable:=False)>  _
Public Class AssociationsType
    
    ''' <summary>
    ''' AssociationsType is the named root type for an Associations element. Job, Locations and
    ''' Contractor below are child elements, each skipped when its field is Nothing.
    ''' </summary>
    Private jobField As AssociationsTypeJob
    
    ''' <summary>
    ''' The Locations wrapper holds a repeated Location list, so an empty list means a Nothing
    ''' wrapper, or a wrapper whose array is Nothing.
    ''' </summary>
    Private locationsField As AssociationsTypeLocations
    
    ''' <summary>
    ''' The contractor association holds only an optional ID attribute and dataSource, with no child
    ''' elements.
    ''' </summary>
    Private contractorField As AssociationsTypeContractor
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Job() As AssociationsTypeJob
        Get
            Return Me.jobField
        End Get
        Set
            Me.jobField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Locations() As AssociationsTypeLocations
        Get
            Return Me.locationsField
        End Get
        Set
            Me.locationsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Contractor() As AssociationsTypeContractor
        Get
            Return Me.contractorField
        End Get
        Set
            Me.contractorField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AssociationsTypeJob
    
    ''' <summary>
    ''' A wrapper for the job's Measure list; when it is Nothing, no Measures element is written.
    ''' </summary>
    Private measuresField As AssociationsTypeJobMeasures
    
    Private jobRoleField As JobRole
    
    ''' <summary>
    ''' An Integer attribute with no Specified flag, so ID is always written and an unset job writes
    ''' ID="0".
    ''' </summary>
    Private idField As Integer
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    Public Property Measures() As AssociationsTypeJobMeasures
        Get
            Return Me.measuresField
        End Get
        Set
            Me.measuresField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property JobRole() As JobRole
        Get
            Return Me.jobRoleField
        End Get
        Set
            Me.jobRoleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            ' Any Integer is accepted; nothing here checks that the ID matches a job defined
            ' elsewhere in the document.
            Me.idField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AssociationsTypeJobMeasures
    
    ''' <summary>
    ''' Each item becomes a Measure element inside the Measures wrapper, in array order; duplicate
    ''' entries are written as they are.
    ''' </summary>
    Private measureField() As AssociationsTypeJobMeasuresMeasure
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Measure")>  _
    Public Property Measure() As AssociationsTypeJobMeasuresMeasure()
        Get
            Return Me.measureField
        End Get
        Set
            Me.measureField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AssociationsTypeJobMeasuresMeasure
    
    ''' <summary>
    ''' Each Measure reference is only an ID attribute, which is always written and is 0 by default.
    ''' </summary>
    Private idField As Integer
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AssociationsTypeLocations
    
    ''' <summary>
    ''' Each array item becomes a Location element inside the Locations wrapper; setting Nothing
    ''' removes them all.
    ''' </summary>
    Private locationField() As AssociationsTypeLocationsLocation
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Location")>  _
    Public Property Location() As AssociationsTypeLocationsLocation()
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AssociationsTypeLocationsLocation
    
    ''' <summary>
    ''' Like the measure ID, this attribute is always written, so a Location created without an ID
    ''' appears as ID="0".
    ''' </summary>
    Private idField As Integer
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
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
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Class AssociationsTypeContractor
    
    ''' <summary>
    ''' Unlike the job, measure and location IDs, this ID is optional; it appears in the XML only
    ''' while idFieldSpecified is True.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Presence switch for ID, following the same Specified convention as dataSource. It starts
    ''' False, so a contractor ID of 0 and an unset ID both write nothing until it is set.
    ''' </summary>
    Private idFieldSpecified As Boolean
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            ' Setting ID alone is not enough to emit it; IDSpecified must also be set True.
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IDSpecified() As Boolean
        Get
            Return Me.idFieldSpecified
        End Get
        Set
            ' On reading, XmlSerializer sets this True only when an ID attribute was present, so
            ' it tells an absent ID apart from an explicit 0.
            Me.idFieldSpecified = value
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
            ' The last dataSource switch in this file, and it works like every other one: set it
            ' True to write the attribute, set it False to drop it.
            Me.dataSourceFieldSpecified = value
        End Set
    End Property
End Class
