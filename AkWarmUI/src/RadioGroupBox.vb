Imports System.ComponentModel

''' <summary>
''' A GroupBox whose radio buttons stand for the values of one property. Each button's Tag holds
''' the value it stands for ("0", "1", ...); Value is the Tag of the checked button, given back in
''' the type of the value last put in (so a bound Short, enum or Boolean gets its own type back).
''' </summary>
Public Class RadioGroupBox
    Inherits GroupBox

    ''' <summary>Raised when a button is checked by the user or by setting Value.</summary>
    Public Event ValueChanged(ByVal sender As Object, ByVal NewValue As Object)

    Private _ValueType As Type
    Private _Setting As Boolean

    <Bindable(True), DefaultValue(CType(Nothing, Object)), TypeConverter(GetType(StringConverter))>
    Public Property Value As Object
        Get
            Dim checkedButton = RadioButtons().Find(Function(rb) rb.Checked)
            Return ConvertTag(If(checkedButton Is Nothing, Nothing, checkedButton.Tag))
        End Get
        Set(value As Object)
            If value IsNot Nothing AndAlso Not TypeOf value Is String AndAlso Not TypeOf value Is DBNull Then _ValueType = value.GetType
            _Setting = True
            Try
                Dim found As RadioButton = Nothing
                For Each rb In RadioButtons()
                    If TagMatches(rb.Tag, value) Then found = rb
                Next
                For Each rb In RadioButtons()
                    rb.Checked = rb Is found
                Next
            Finally
                _Setting = False
            End Try
            RaiseEvent ValueChanged(Me, Me.Value)
        End Set
    End Property

    Private Function RadioButtons() As List(Of RadioButton)
        Return Controls.OfType(Of RadioButton).ToList
    End Function

    Private Function TagMatches(tag As Object, value As Object) As Boolean
        If tag Is Nothing OrElse value Is Nothing OrElse TypeOf value Is DBNull Then Return False
        If TypeOf value Is Boolean Then Return (CStr(tag) <> "0" AndAlso CStr(tag).ToLower <> "false") = CBool(value)
        If TypeOf value Is [Enum] Then value = Convert.ToInt64(value)
        If IsNumeric(tag) AndAlso IsNumeric(value) Then Return CDbl(tag) = CDbl(value)
        Return String.Equals(CStr(tag), CStr(value), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function ConvertTag(tag As Object) As Object
        If tag Is Nothing OrElse _ValueType Is Nothing Then Return tag
        Try
            If _ValueType Is GetType(Boolean) Then Return CStr(tag) <> "0" AndAlso CStr(tag).ToLower <> "false"
            If _ValueType.IsEnum Then Return [Enum].ToObject(_ValueType, CLng(tag))
            Return Convert.ChangeType(tag, _ValueType)
        Catch ex As Exception
            Return tag
        End Try
    End Function

    Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
        MyBase.OnControlAdded(e)
        If TypeOf e.Control Is RadioButton Then AddHandler CType(e.Control, RadioButton).CheckedChanged, AddressOf Button_CheckedChanged
    End Sub

    Private Sub Button_CheckedChanged(sender As Object, e As EventArgs)
        Dim rb = CType(sender, RadioButton)
        If _Setting OrElse Not rb.Checked Then Return
        ' The choice reaches the bound source before the handlers read it.
        For Each b As Binding In DataBindings
            If b.PropertyName = "Value" AndAlso b.IsBinding Then b.WriteValue()
        Next
        RaiseEvent ValueChanged(Me, Me.Value)
    End Sub
End Class
