' Stand-in for the maker's DataAttributes validation library: the attributes the program puts on
' properties, methods and enumeration members. The Validator (Validator.vb) reads them.

''' <summary>
''' A property attribute the Validator checks: IsValid gets the property's value.
''' </summary>
Public Interface IValidation
    Property Message As String
    Function IsValid(val As Object) As Boolean
End Interface

''' <summary>
''' Base of the value checks below. A value that is Nothing passes the numeric checks, and a
''' value that holds no number fails them.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=True, Inherited:=True)>
Public MustInherit Class ValidationAttribute
    Inherits Attribute
    Implements IValidation

    Public Property Message As String = "Invalid value." Implements IValidation.Message

    Public MustOverride Function IsValid(val As Object) As Boolean Implements IValidation.IsValid

    ''' <summary>The value as a Double (enumerations by their number), or Nothing.</summary>
    Protected Shared Function AsNumber(val As Object) As Double?
        If val Is Nothing OrElse TypeOf val Is DBNull Then Return Nothing
        Try
            If TypeOf val Is [Enum] Then Return Convert.ToDouble(CLng(val))
            ' A class with a widening conversion to Double (an arithmetic expression) gives that.
            Dim op = val.GetType().GetMethod("op_Implicit", {val.GetType()})
            If op IsNot Nothing AndAlso op.ReturnType Is GetType(Double) Then Return CDbl(op.Invoke(Nothing, {val}))
            Return CDbl(val)
        Catch ex As Exception
            Return Double.NaN
        End Try
    End Function

    Protected Shared Function CheckNumber(val As Object, test As Func(Of Double, Boolean)) As Boolean
        Dim n = AsNumber(val)
        If Not n.HasValue Then Return True
        Return Not Double.IsNaN(n.Value) AndAlso test(n.Value)
    End Function
End Class

''' <summary>The value must be zero or more.</summary>
Public Class NonNegativeAttribute
    Inherits ValidationAttribute
    Public Overrides Function IsValid(val As Object) As Boolean
        Return CheckNumber(val, Function(n) n >= 0)
    End Function
End Class

''' <summary>The value must be more than zero.</summary>
Public Class PositiveAttribute
    Inherits ValidationAttribute
    Public Overrides Function IsValid(val As Object) As Boolean
        Return CheckNumber(val, Function(n) n > 0)
    End Function
End Class

''' <summary>The value must lie from Minimum to Maximum, both included.</summary>
Public Class ValidNumberRangeAttribute
    Inherits ValidationAttribute
    Public ReadOnly Property Minimum As Double
    Public ReadOnly Property Maximum As Double
    Public Sub New(min As Double, Optional max As Double = Double.MaxValue)
        Minimum = min
        Maximum = max
    End Sub
    Public Overrides Function IsValid(val As Object) As Boolean
        Return CheckNumber(val, Function(n) n >= Minimum AndAlso n <= Maximum)
    End Function
End Class

''' <summary>The value must not equal the given one (a "missing" marker such as -99).</summary>
Public Class InvalidValueAttribute
    Inherits ValidationAttribute
    Public ReadOnly Property Value As Object
    Public Sub New(value As Object)
        Me.Value = value
    End Sub
    Public Overrides Function IsValid(val As Object) As Boolean
        If val Is Nothing OrElse Value Is Nothing Then Return Not Object.Equals(val, Value)
        Dim a = AsNumber(val), b = AsNumber(Value)
        If a.HasValue AndAlso b.HasValue AndAlso Not Double.IsNaN(a.Value) AndAlso Not Double.IsNaN(b.Value) Then
            Return a.Value <> b.Value
        End If
        Return Not String.Equals(val.ToString(), Value.ToString())
    End Function
End Class

''' <summary>The text must not be Nothing or empty.</summary>
Public Class NotZeroLengthAttribute
    Inherits ValidationAttribute
    Public Overrides Function IsValid(val As Object) As Boolean
        Return val IsNot Nothing AndAlso val.ToString().Length > 0
    End Function
End Class

''' <summary>
''' Marks a Sub X(msgs As MessageList) that the Validator calls to add its own messages.
''' </summary>
<AttributeUsage(AttributeTargets.Method)>
Public Class CheckDataAttribute
    Inherits Attribute
End Class

''' <summary>The text shown for an enumeration member (Utilities.GetEnumDescription).</summary>
<AttributeUsage(AttributeTargets.Field)>
Public Class EnumDescriptionAttribute
    Inherits Attribute
    Public ReadOnly Property Description As String
    Public Sub New(description As String)
        Me.Description = description
    End Sub
End Class

''' <summary>Marks an enumeration member no longer offered (Utilities.IsEnumDeprecated).</summary>
<AttributeUsage(AttributeTargets.Field)>
Public Class EnumDeprecatedAttribute
    Inherits Attribute
    Public ReadOnly Property Deprecated As Boolean
    Public Sub New(deprecated As Boolean)
        Me.Deprecated = deprecated
    End Sub
End Class
