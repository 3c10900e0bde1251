' Maps the HPXML XML namespace named in the attributes onto classes that XmlSerializer reads and
' writes, and adds helpers on the root HPXML class for building documents in code. The root holds
' one header and software block plus repeated Contractor, Customer, Building, Project, Utility and
' Consumption elements. The smaller classes each pair element text with an optional dataSource
' attribute that is written only while its Specified flag is True. The helpers work together:
' GenerateUniqueID issues prefix-n IDs and records them per HPXML instance, the reference builders
' copy such an ID into idref, AddToArray grows the arrays the serializer exposes, and AllIDs walks
' an object graph by reflection to collect ID objects. An ID has to be issued before references to
' it can be built.
Option Strict Off

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Partial Public Class HPXML
    
    ''' <summary>
    ''' Child element of the root; like the other single-valued children here, a Nothing value is
    ''' simply left out when XmlSerializer writes the document.
    ''' </summary>
    Private xMLTransactionHeaderInformationField As XMLTransactionHeaderInformation
    
    Private softwareInfoField As SoftwareInfo
    
    ''' <summary>
    ''' Because the array property carries XmlElement with no XmlArray, entries are written as
    ''' repeated sibling Contractor elements with no wrapper element, and reading collects every
    ''' such sibling back into this array.
    ''' </summary>
    Private contractorField() As Contractor
    
    Private customerField() As Customer
    
    ''' <summary>
    ''' With IsNullable set to True, a Nothing slot inside this array is written as an empty
    ''' Building element marked xsi:nil rather than being skipped; a Nothing array writes no
    ''' Building elements at all.
    ''' </summary>
    Private buildingField() As Building
    
    Private projectField() As Project
    
    Private utilityField() As Utility
    
    Private consumptionField() As Consumption
    
    ''' <summary>
    ''' Written as an attribute on the root element; unlike dataSource it has no Specified
    ''' companion, so nothing in this class suppresses it.
    ''' </summary>
    Private schemaVersionField As schemaVersionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' XmlSerializer writes the dataSource attribute only while this is True and sets it to True
    ''' when the attribute is read; assigning dataSource alone leaves it False, so the attribute
    ''' would be dropped on output.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Public Property XMLTransactionHeaderInformation() As XMLTransactionHeaderInformation
        Get
            Return Me.xMLTransactionHeaderInformationField
        End Get
        Set
            Me.xMLTransactionHeaderInformationField = value
        End Set
    End Property
    
    Public Property SoftwareInfo() As SoftwareInfo
        Get
            Return Me.softwareInfoField
        End Get
        Set
            Me.softwareInfoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Contractor", IsNullable:=true)>  _
    Public Property Contractor() As Contractor()
        Get
            Return Me.contractorField
        End Get
        Set
            Me.contractorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Customer", IsNullable:=true)>  _
    Public Property Customer() As Customer()
        Get
            Return Me.customerField
        End Get
        Set
            Me.customerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Building", IsNullable:=true)>  _
    Public Property Building() As Building()
        Get
            Return Me.buildingField
        End Get
        Set
            Me.buildingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Project", IsNullable:=true)>  _
    Public Property Project() As Project()
        Get
            Return Me.projectField
        End Get
        Set
            Me.projectField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Utility", IsNullable:=true)>  _
    Public Property Utility() As Utility()
        Get
            Return Me.utilityField
        End Get
        Set
            Me.utilityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Consumption", IsNullable:=true)>  _
    Public Property Consumption() As Consumption()
        Get
            Return Me.consumptionField
        End Get
        Set
            Me.consumptionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property schemaVersion() As schemaVersionType
        Get
            Return Me.schemaVersionField
        End Get
        Set
            Me.schemaVersionField = value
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
    ''' XmlIgnore keeps the flag out of the XML; the serializer pairs it with dataSource purely
    ''' through the Specified suffix on the name.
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
    ''' Records every ID that GenerateUniqueID has issued through this instance; it is private, so
    ''' XmlSerializer neither writes it nor fills it from a document being read.
    ''' </summary>
    Private UsedIDs As New List(Of SystemIdentifiersInfoType)
    
    ''' <summary>
    ''' Counts up from 1 until prefix-n is not already in UsedIDs, then records and returns it.
    ''' Example: with X-1 and X-2 issued, prefix X probes 1, 2 and 3 and returns X-3. Gaps are
    ''' refilled: if only X-2 was issued, the next call returns X-1. Every probe scans the whole
    ''' list, so the work grows with the square of the number of IDs issued.
    ''' </summary>
    Public Function GenerateUniqueID(Optional prefix As String = "AkWarm") As SystemIdentifiersInfoType
        Dim newSystemID As New SystemIdentifiersInfoType
        Dim nextnum As Long = 1
        ' The candidate string is rebuilt for each element compared, and the match is plain string
        ' equality on id, so IDs with other prefixes never block a number.
        Do While UsedIDs.Exists(Function(x) x.id = prefix & "-" & nextnum.ToString)
            nextnum += 1
        Loop
        ' Uses the same formatting as the probe above, so the value stored always equals the
        ' string that was just found to be free.
        newSystemID.id = prefix & "-" & nextnum.ToString
        ' Recording the ID before returning is what stops the next call from issuing the same
        ' value again.
        UsedIDs.Add(newSystemID)
        Return newSystemID
    End Function
    
    ''' <summary>
    ''' Copies only the id string into idref, so the reference stays meaningful only while the
    ''' target keeps that id; a Nothing SystemID throws NullReferenceException on the next line.
    ''' </summary>
    Public Function GenerateRemoteReference(SystemID As SystemIdentifiersInfoType) As RemoteReference
        Dim ref As New RemoteReference
        ref.idref = SystemID.id
        Return ref
    End Function
    
    ''' <summary>
    ''' Same as GenerateRemoteReference but yields a LocalReference; neither builder checks that an
    ''' element carrying that id exists anywhere.
    ''' </summary>
    Public Function GenerateLocalReference(SystemID As SystemIdentifiersInfoType) As LocalReference
        Dim ref As New LocalReference
        ref.idref = SystemID.id
        Return ref
    End Function
    
    ''' <summary>
    ''' Wraps a single name element, holding the given text, inside a new extensionType so a caller
    ''' can attach a label to any element that has an extension slot.
    ''' </summary>
    Public Shared Function GenerateExtensionNameElement(Name As String) As extensionType
        Dim doc As New System.Xml.XmlDocument
        ' Creating the element in the same namespace as the classes above keeps it in HPXML's
        ' namespace when it is written out; the XmlDocument serves only as the element's factory
        ' and owner.
        Dim element As System.Xml.XmlElement = doc.CreateElement("name", "http://hpxmlonline.com/2023/09")
        element.InnerText = Name
        Dim ext As New extensionType
        ' ext.Any is a property, so Visual Basic passes it ByRef by copying it into a temporary
        ' and assigning the grown array back to the property after AddToArray returns.
        AddToArray(ext.Any, element)
        Return ext
    End Function
    
    ''' <summary>
    ''' Returns every SystemIdentifiersInfoType reachable from Obj through public members, depth
    ''' first. It recurses into members typed from Obj's own namespace and into the items of
    ''' collections, and it swallows getter failures, so an unreadable member only makes the result
    ''' shorter.
    ''' </summary>
    Private Function AllIDs(Obj As Object) As List(Of SystemIdentifiersInfoType)
        Dim objType As System.Type
        Dim pi As System.Reflection.PropertyInfo
        Dim fi As System.Reflection.FieldInfo
        Dim nextPropType As System.Type
        Dim nextProp As Object
        Dim AllIDsList As New List(Of SystemIdentifiersInfoType)
        ' Nothing stops the recursion here, which covers unset members and empty array slots
        ' without checks at each call site.
        If Obj Is Nothing Then
            Return AllIDsList
        End If
        ' An ID object is collected as it is and not walked further, so anything nested inside an
        ' ID object is not reported.
        If TypeOf Obj Is SystemIdentifiersInfoType Then
            AllIDsList.Add(Obj)
        ElseIf Obj.GetType.IsPrimitive Then
            Return AllIDsList
        ElseIf Obj.GetType.Name = "RuntimeType" Then
            Return AllIDsList
        Else
            objType = Obj.GetType
            ' Only public instance members are visited; private fields, including the backing
            ' fields and UsedIDs, are reached only through the public properties that expose them.
            For Each mi As System.Reflection.MemberInfo In objType.GetMembers(BindingFlags.Instance Or BindingFlags.Public)
                If mi.MemberType = Reflection.MemberTypes.Property Then
                    ' This implicit narrowing from MemberInfo to PropertyInfo compiles only
                    ' because Option Strict is Off; it is valid here since MemberType was checked
                    ' just above.
                    pi = mi
                    ' Read-only, write-only and indexed properties are skipped; GetValue with no
                    ' index arguments would fail on an indexed property.
                    If Not pi.CanRead OrElse Not pi.CanWrite OrElse pi.GetIndexParameters.Count > 0 Then
                        Continue For
                    End If
                    nextPropType = pi.PropertyType
                    ' A getter that throws just drops that member, rather than aborting the whole
                    ' walk.
                    Try
                        nextProp = pi.GetValue(Obj, Nothing)
                    Catch ex As Exception
                        Continue For
                    End Try
                ElseIf mi.MemberType = Reflection.MemberTypes.Field Then
                    fi = mi
                    nextPropType = fi.FieldType
                    Try
                        ' Public fields are read directly, with the same skip-on-failure rule as
                        ' the properties above.
                        nextProp = fi.GetValue(Obj)
                    Catch ex As Exception
                        Continue For
                    End Try
                Else
                    Continue For
                End If
                ' Follows a member only when its declared type shares the namespace of Obj's
                ' runtime type, which keeps the walk inside this model and out of System types.
                ' The test reads the declared type, so a value held in a member declared as Object
                ' is not followed by this branch.
                If nextPropType.Namespace = objType.Namespace And nextProp IsNot Nothing Then
                    AllIDsList.AddRange(AllIDs(nextProp))
                End If
                ' Collections other than String are walked item by item. An array such as
                ' Building() also passed the namespace test above, but arrays expose no public
                ' read-write properties, so that first pass adds nothing and each ID is counted
                ' only once through this loop.
                If GetType(System.Collections.IEnumerable).IsAssignableFrom(nextPropType) And GetType(String).IsAssignableFrom(nextPropType) = False And nextProp IsNot Nothing Then
                    ' GetElementType is Nothing for collections that are not arrays, such as
                    ' lists, so those are always iterated; arrays of primitives such as Double()
                    ' are skipped whole.
                    If nextPropType.GetElementType Is Nothing OrElse nextPropType.GetElementType.IsPrimitive = False Then
                        Dim enumerableObj As System.Collections.IEnumerable = nextProp
                        For Each enumberableObj_obj In enumerableObj
                            ' Nothing items and boxed primitives are filtered out per item, since
                            ' a collection that is not an array can mix both kinds.
                            If enumberableObj_obj IsNot Nothing AndAlso enumberableObj_obj.GetType.IsPrimitive = False Then
                                AllIDsList.AddRange(AllIDs(enumberableObj_obj))
                            End If
                        Next
                    End If
                End If
            Next
        End If
        ' The list follows the member order that GetMembers returns, and reflection does not
        ' promise any particular order for it.
        Return AllIDsList
    End Function
    
    ''' <summary>
    ''' Appends item to arr in place of a List, matching the array-typed properties that
    ''' XmlSerializer binds to. ByRef matters: the caller's variable is pointed at the new array,
    ''' while any other reference to the old array does not see the item.
    ''' </summary>
    Public Shared Sub AddToArray(Of T)(ByRef arr As T(), item As T)
        If arr IsNot Nothing Then
            ' Array.Resize allocates a new array and copies into it; for example, a length-3 array
            ' becomes length 4 and item lands at index 3, so each append costs time proportional
            ' to the current length.
            Array.Resize(arr, arr.Length + 1)
            arr(arr.Length - 1) = item
        Else
            ' ReDim arr(0) gives exactly one slot, because Visual Basic array bounds are upper
            ' bounds, so a Nothing array becomes a one-element array.
            ReDim arr(0)
            arr(0) = item
        End If
    End Sub
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://hpxmlonline.com/2023/09"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="http://hpxmlonline.com/2023/09", IsNullable:=false)>  _
Partial Public Class XMLTransactionHeaderInformation
    
    ''' <summary>
    ''' Carries the document's header details. It is also marked as a possible root in the same
    ''' namespace, so it can be serialized as a document of its own.
    ''' </summary>
    Private xMLTypeField As XMLType
    
    Private xMLGeneratedByField As XMLGeneratedBy
    
    ''' <summary>
    ''' Like the other child elements here, this one is omitted when Nothing, so a header can be
    ''' written with only some of its parts filled in.
    ''' </summary>
    Private createdDateAndTimeField As CreatedDateAndTime
    
    Private transactionField As TransactionType
    
    ''' <summary>
    ''' Open extension slot for content outside the fixed members; GenerateExtensionNameElement
    ''' builds values that fit it.
    ''' </summary>
    Private extensionField As extensionType
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' The same Specified rule as on the root applies here: the header's dataSource attribute is
    ''' written only while this flag is True.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Public Property XMLType() As XMLType
        Get
            Return Me.xMLTypeField
        End Get
        Set
            Me.xMLTypeField = value
        End Set
    End Property
    
    Public Property XMLGeneratedBy() As XMLGeneratedBy
        Get
            Return Me.xMLGeneratedByField
        End Get
        Set
            Me.xMLGeneratedByField = value
        End Set
    End Property
    
    Public Property CreatedDateAndTime() As CreatedDateAndTime
        Get
            Return Me.createdDateAndTimeField
        End Get
        Set
            Me.createdDateAndTimeField = value
        End Set
    End Property
    
    Public Property Transaction() As TransactionType
        Get
            Return Me.transactionField
        End Get
        Set
            Me.transactionField = value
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class XMLType
    
    ''' <summary>
    ''' Pairs element text with an optional dataSource attribute; the wrapper classes below repeat
    ''' this shape and differ only in the type of Value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string text, so any content is accepted on read; nothing here checks it against a list
    ''' of allowed values.
    ''' </summary>
    Private valueField As String
    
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
    ''' XmlText makes Value the element's character content rather than a nested child element, so
    ''' the attribute and the text share one element.
    ''' </summary>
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DoorThirdPartyCertifications
    
    ''' <summary>
    ''' Same wrapper shape as XMLType, with the text typed as DoorThirdPartyCertifications_simple;
    ''' XmlSerializer converts between that type and the element text on every read and write.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text that cannot be converted to this type makes deserialization of the whole document fail
    ''' with an InvalidOperationException.
    ''' </summary>
    Private valueField As DoorThirdPartyCertifications_simple
    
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
    Public Property Value() As DoorThirdPartyCertifications_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DoorMaterial
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Without this flag set to True, the dataSource value stored on the material wrapper is
    ''' silently left out of the output.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As DoorMaterial_simple
    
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
    Public Property Value() As DoorMaterial_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class DoorType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed text value of this door-type element, written as the element content through the
    ''' XmlText attribute below.
    ''' </summary>
    Private valueField As DoorType_simple
    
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
    Public Property Value() As DoorType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowType
    
    ''' <summary>
    ''' The window-type wrapper keeps the same three members; the dataSource attribute and its flag
    ''' work exactly as on the root class.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As WindowType_simple
    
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
    Public Property Value() As WindowType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class PerformanceClass
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed text value of this performance-class element; the conversion to and from text happens
    ''' in XmlSerializer, not in this class.
    ''' </summary>
    Private valueField As PerformanceClass_simple
    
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
    Public Property Value() As PerformanceClass_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GlazingMaterial
    
    ''' <summary>
    ''' Glazing material wrapper: attribute, Specified flag and typed text, with the same write and
    ''' read rules as DoorMaterial.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As GlazingMaterial_simple
    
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
    Public Property Value() As GlazingMaterial_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ScreenMaterial
    
    ''' <summary>
    ''' The screen material wrapper follows the XMLType shape; only the type of the text differs.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As ScreenMaterial_simple
    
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
    Public Property Value() As ScreenMaterial_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class StormLocation
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element text converts through StormLocation_simple; the optional attribute is unaffected
    ''' by what the text holds.
    ''' </summary>
    Private valueField As StormLocation_simple
    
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
    Public Property Value() As StormLocation_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class BlindsClosedOrOpen
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' Deserializing an element that carries a dataSource attribute sets this flag to True, so a
    ''' document read and then written again keeps the attribute.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As BlindsClosedOrOpen_simple
    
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
    Public Property Value() As BlindsClosedOrOpen_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class InteriorShading
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The XmlText attribute on Value places this as the element's content, next to the optional
    ''' dataSource attribute.
    ''' </summary>
    Private valueField As InteriorShading_simple
    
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
    Public Property Value() As InteriorShading_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class ExteriorShading
    
    ''' <summary>
    ''' Exterior shading wrapper with the same three members; setting the flag without assigning
    ''' dataSource writes the attribute with its default value.
    ''' </summary>
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As ExteriorShading_simple
    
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
    Public Property Value() As ExteriorShading_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowThirdPartyCertification
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Certification text for a window; unlike the door certification wrapper above, this one holds
    ''' a single value per element.
    ''' </summary>
    Private valueField As WindowThirdPartyCertification_simple
    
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
    Public Property Value() As WindowThirdPartyCertification_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class SHGC
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Double text value has no Specified companion, so an SHGC object that was never assigned
    ''' writes 0 rather than an empty element; XmlSerializer writes and reads the number in
    ''' invariant culture, with a period as the decimal separator.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class UFactor
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' As in SHGC, the number is always written whenever the wrapper object exists; leaving the
    ''' whole UFactor object as Nothing is the only way to omit it.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class WindowCondition
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Condition text converts through WindowCondition_simple; text that does not convert stops the
    ''' whole read, not just this element.
    ''' </summary>
    Private valueField As WindowCondition_simple
    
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
    Public Property Value() As WindowCondition_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GasFill
    
    Private dataSourceField As DataSource
    
    ''' <summary>
    ''' An unset flag keeps the gas fill element's dataSource attribute out of the XML, even when a
    ''' dataSource value has been assigned.
    ''' </summary>
    Private dataSourceFieldSpecified As Boolean
    
    Private valueField As GasFill_simple
    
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
    Public Property Value() As GasFill_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GlassType
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Glass type text, stored and converted exactly as in the other wrappers in this group.
    ''' </summary>
    Private valueField As GlassType_simple
    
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
    Public Property Value() As GlassType_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://hpxmlonline.com/2023/09")>  _
Partial Public Class GlassLayers
    
    Private dataSourceField As DataSource
    
    Private dataSourceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Layer count is held as GlassLayers_simple text rather than as a number, so its allowed
    ''' values depend on that type and not on this class.
    ''' </summary>
    Private valueField As GlassLayers_simple
    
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
    Public Property Value() As GlassLayers_simple
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class
