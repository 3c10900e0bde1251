' Stand-in for the maker's DataAttributes validation library: validation messages, the message
' list, and the Validator that checks an object's property attributes and CheckData methods,
' walking its child objects and lists.
Imports System.Reflection
Imports System.Runtime.CompilerServices

''' <summary>One validation message about a property (a path such as ShellComponents(3).Area).</summary>
Public Class ValidationMessage
    Public Enum SeverityLevel
        Normal
        Warning
        WarningError
        ActionAdvised
        [Error]
    End Enum

    Public Property PropertyName As String = ""
    Public Property Message As String = ""
    ''' <summary>The object that holds the property.</summary>
    Public Property ParentObject As Object
    Public Property IsError As Boolean = True
    Public Property Severity As SeverityLevel = SeverityLevel.Error

    Public Overrides Function ToString() As String
        Return Message
    End Function
End Class

Public Class MessageList
    Inherits List(Of ValidationMessage)

    Public Sub AddMessage(PropertyName As String, Message As String, Optional IsError As Boolean = True,
                          Optional Severity As ValidationMessage.SeverityLevel = ValidationMessage.SeverityLevel.Error)
        Add(New ValidationMessage With {.PropertyName = PropertyName, .Message = Message, .IsError = IsError, .Severity = Severity})
    End Sub

    Public Function AsListOfString() As List(Of String)
        Return ConvertAll(Function(m) m.Message)
    End Function
End Class

Public Class Validator

    ''' <summary>
    ''' Checks obj: the IValidation attributes on its public properties, its CheckData methods, and
    ''' the same for the objects and list items its properties hold. With a PropertyName, only the
    ''' messages about that property (a path through child objects may be given), checking Value in
    ''' place of the property's own when one is given. Messages go into MessageList when one is
    ''' given; the list is returned.
    ''' </summary>
    Public Function Validate(obj As Object, Optional PropertyName As String = Nothing, Optional Value As Object = Nothing,
                             Optional MessageList As MessageList = Nothing) As MessageList
        If MessageList Is Nothing Then MessageList = New MessageList
        If obj Is Nothing Then Return MessageList
        If String.IsNullOrEmpty(PropertyName) Then
            ValidateObject(obj, "", MessageList, New HashSet(Of Object)(New ReferenceComparer))
            Return MessageList
        End If

        ' The attributes of the named property, on the object at the end of the path.
        Dim owner As Object = obj
        Dim parts = PropertyName.Split("."c)
        For i = 0 To parts.Length - 2
            Dim p = owner.GetType().GetProperty(parts(i))
            If p Is Nothing Then Exit For
            owner = p.GetValue(owner, Nothing)
            If owner Is Nothing Then Exit For
        Next
        Dim prop = If(owner Is Nothing, Nothing, owner.GetType().GetProperty(parts(parts.Length - 1)))
        If prop IsNot Nothing Then
            Dim val = If(Value IsNot Nothing, Value, ReadValue(prop, owner))
            CheckAttributes(prop, val, owner, PropertyName, MessageList)
        End If
        ' The CheckData messages that name the property.
        Dim own As New MessageList
        RunCheckData(obj, "", own)
        MessageList.AddRange(own.FindAll(Function(m) String.Equals(m.PropertyName, PropertyName, StringComparison.OrdinalIgnoreCase)))
        Return MessageList
    End Function

    Private Sub ValidateObject(obj As Object, path As String, msgs As MessageList, seen As HashSet(Of Object))
        If Not seen.Add(obj) Then Return
        Dim t = obj.GetType()
        For Each prop In t.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            If prop.GetIndexParameters().Length > 0 OrElse Not prop.CanRead Then Continue For
            Dim val = ReadValue(prop, obj)
            CheckAttributes(prop, val, obj, path & prop.Name, msgs)
            ' Only the data an object holds is walked (what XmlSerializer saves: settable
            ' properties and lists), not what read-only properties look up, such as library records.
            If prop.IsDefined(GetType(Xml.Serialization.XmlIgnoreAttribute), True) Then Continue For
            If Not prop.CanWrite AndAlso Not TypeOf val Is IList Then Continue For
            If val Is Nothing Then Continue For
            If IsProgramType(val.GetType()) Then
                ValidateObject(val, path & prop.Name & ".", msgs, seen)
            ElseIf TypeOf val Is IList Then
                ValidateItems(DirectCast(val, IList), path & prop.Name, msgs, seen)
            End If
        Next
        If TypeOf obj Is IList Then ValidateItems(DirectCast(obj, IList), path.TrimEnd("."c), msgs, seen)
        RunCheckData(obj, path, msgs)
    End Sub

    Private Sub ValidateItems(items As IList, path As String, msgs As MessageList, seen As HashSet(Of Object))
        Dim i = 0
        For Each item In items
            If item IsNot Nothing AndAlso IsProgramType(item.GetType()) Then
                ValidateObject(item, path & "(" & i & ").", msgs, seen)
            End If
            i += 1
        Next
    End Sub

    Private Shared Sub CheckAttributes(prop As PropertyInfo, val As Object, owner As Object, path As String, msgs As MessageList)
        For Each attr In prop.GetCustomAttributes(True).OfType(Of IValidation)()
            If Not attr.IsValid(val) Then
                msgs.Add(New ValidationMessage With {.PropertyName = path, .Message = attr.Message, .ParentObject = owner})
            End If
        Next
    End Sub

    Private Shared Sub RunCheckData(obj As Object, path As String, msgs As MessageList)
        For Each m In obj.GetType().GetMethods(BindingFlags.Public Or BindingFlags.Instance)
            If m.GetCustomAttributes(GetType(CheckDataAttribute), True).Length = 0 Then Continue For
            Dim own As New MessageList
            m.Invoke(obj, New Object() {own})
            For Each msg In own
                msg.PropertyName = path & msg.PropertyName
                If msg.ParentObject Is Nothing Then msg.ParentObject = obj
                msgs.Add(msg)
            Next
        Next
    End Sub

    ''' <summary>The property's value; Nothing when reading it throws.</summary>
    Private Shared Function ReadValue(prop As PropertyInfo, obj As Object) As Object
        Try
            Return prop.GetValue(obj, Nothing)
        Catch ex As TargetInvocationException
            Return Nothing
        End Try
    End Function

    ''' <summary>Classes of the program (not of the framework), whose properties are walked.</summary>
    Private Shared Function IsProgramType(t As Type) As Boolean
        If Not t.IsClass OrElse t Is GetType(String) Then Return False
        Dim asm = t.Assembly.GetName().Name
        Return Not (asm = "mscorlib" OrElse asm = "netstandard" OrElse asm.StartsWith("System") OrElse asm.StartsWith("Microsoft"))
    End Function

    Private Class ReferenceComparer
        Implements IEqualityComparer(Of Object)
        Public Shadows Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Return x Is y
        End Function
        Public Shadows Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            Return RuntimeHelpers.GetHashCode(obj)
        End Function
    End Class
End Class
