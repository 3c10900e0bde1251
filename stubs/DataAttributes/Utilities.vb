' Stand-in for the maker's DataAttributes validation library: helpers for CheckData methods and
' for enumeration descriptions.
Imports System.Runtime.CompilerServices

Public Module Utilities

    ''' <summary>
    ''' Adds "name must be between min and max." when val lies outside min..max (both included),
    ''' and "name cannot be blank (Null)." when val is Nothing unless AllowNull.
    ''' </summary>
    Public Sub CheckBetween(val As Object, min As Double, max As Double, name As String, msgs As MessageList, AllowNull As Boolean,
                            Optional Severity As ValidationMessage.SeverityLevel = ValidationMessage.SeverityLevel.Error)
        If val Is Nothing Then
            If Not AllowNull Then CheckNull(val, name, msgs, Severity)
        ElseIf CDbl(val) < min OrElse CDbl(val) > max Then
            msgs.AddMessage(name, name & " must be between " & min & " and " & max & ".", True, Severity)
        End If
    End Sub

    ''' <summary>Adds "name cannot be blank (Null)." when val is Nothing.</summary>
    Public Sub CheckNull(val As Object, name As String, msgs As MessageList,
                         Optional Severity As ValidationMessage.SeverityLevel = ValidationMessage.SeverityLevel.Error)
        If val Is Nothing OrElse TypeOf val Is DBNull Then msgs.AddMessage(name, name & " cannot be blank (Null).", True, Severity)
    End Sub

    ''' <summary>The member's EnumDescription text, or its name when it has none.</summary>
    <Extension>
    Public Function GetEnumDescription(value As [Enum]) As String
        If value Is Nothing Then Return ""
        Dim attr = EnumAttribute(Of EnumDescriptionAttribute)(value)
        Return If(attr Is Nothing, value.ToString(), attr.Description)
    End Function

    ''' <summary>True when the member is marked EnumDeprecated(True).</summary>
    Public Function IsEnumDeprecated(value As [Enum]) As Boolean
        Dim attr = EnumAttribute(Of EnumDeprecatedAttribute)(value)
        Return attr IsNot Nothing AndAlso attr.Deprecated
    End Function

    Private Function EnumAttribute(Of T As Attribute)(value As [Enum]) As T
        If value Is Nothing Then Return Nothing
        Dim field = value.GetType().GetField(value.ToString())
        If field Is Nothing Then Return Nothing
        Return DirectCast(Attribute.GetCustomAttribute(field, GetType(T)), T)
    End Function

End Module

Namespace Global.Solnoria.Lib.DataAttributes
    ''' <summary>The same helpers under the library's other namespace.</summary>
    Public Module Utilities
        Public Function GetEnumDescription(Of T)(value As T) As String
            Return Global.DataAttributes.Utilities.GetEnumDescription(CType(CObj(value), [Enum]))
        End Function
    End Module
End Namespace
