' A right-aligned text box that keeps a numeric value in an Object field, showing raw text while
' focused and formatted text otherwise. Key presses are filtered to digits, control keys and, if
' allowed, "." and "-"; each edit is copied back into the value through ModifiedChanged. Entering
' shows the raw value and selects it, and leaving turns a lone "." or "-" into empty or zero and
' reformats. The focus flag, set by Enter and Leave, decides which display the Value setter uses.
Imports System.Diagnostics
Imports System.ComponentModel

Public Class NumericTextBox
    Inherits System.Windows.Forms.TextBox

    Private _HasFocus As Boolean = False

    ''' <summary>
    ''' Holds Nothing, DBNull, a number, numeric text copied from Text, or "" for an emptied box
    ''' when AllowNull is set.
    ''' </summary>
    <Bindable(True)> Private mValue As Object = Nothing
    Public Property Value() As Object
        Get
            Return mValue
        End Get
        Set(value As Object)
            mValue = value
            ' While focused, raw text is shown so formatting does not move characters under the
            ' user's caret.
            If _HasFocus Then
                If mValue Is Nothing Then
                    Text = ""
                Else
                    Text = mValue.ToString()
                End If
            Else
                DisplayFormattedValue()
            End If
        End Set
    End Property

    Private mFormatString As String = ""
    Public Property FormatString() As String
        Get
            Return mFormatString
        End Get
        Set(ByVal value As String)
            mFormatString = value
            DisplayFormattedValue()
        End Set
    End Property

    Private mAllowDecimal As Boolean = True
    Public Property AllowDecimal() As Boolean
        Get
            Return mAllowDecimal
        End Get
        Set(ByVal value As Boolean)
            mAllowDecimal = value
        End Set
    End Property

    Private mAllowNegative As Boolean = True
    Public Property AllowNegative() As Boolean
        Get
            Return mAllowNegative
        End Get
        Set(value As Boolean)
            mAllowNegative = value
        End Set
    End Property

    Private mAllowNull As Boolean = False
    Public Property AllowNull() As Boolean
        Get
            Return mAllowNull
        End Get
        Set(ByVal value As Boolean)
            mAllowNull = value
        End Set
    End Property

    ''' <summary>
    ''' Checks only single typed characters, so "." and "-" are accepted at any position; whole-text
    ''' validity is checked later in Handle_ModifiedChanged.
    ''' </summary>
    Private Sub Handle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Char.IsControl(e.KeyChar) Then
            e.Handled = False
            Exit Sub
        End If
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
            Exit Sub
        End If
        If mAllowDecimal And e.KeyChar = "." Then
            e.Handled = False
            Exit Sub
        End If
        If mAllowNegative And e.KeyChar = "-" Then
            e.Handled = False
            Exit Sub

        End If
        e.Handled = True
        Beep()
    End Sub

    Private Sub Handle_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        _HasFocus = True
        If (mValue Is Nothing OrElse IsDBNull(mValue)) Then
            Text = ""
        Else
            Text = mValue.ToString()
        End If

        ' Selected once the click or key that brought the focus is done (waiting for it with
        ' DoEvents here re-entered the focus change and lost the next click). A box whose window
        ' is not made yet, such as one just rebuilt, selects at once.
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf SelectAll)) Else SelectAll()
    End Sub

    Private Sub Handle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        _HasFocus = False
        ' A partial entry left on its own is treated like an empty box.
        If TypeOf mValue Is String AndAlso (CStr(mValue) = "." OrElse CStr(mValue) = "-") Then
            If mAllowNull Then
                mValue = ""
            Else
                mValue = 0
            End If
        End If
        DisplayFormattedValue()
        SelectionLength = 0     'Make sure no value is selected (avoid appearance of selection rectangle)
    End Sub
    Private Sub DisplayFormattedValue()
        Try
            If mValue Is Nothing OrElse IsDBNull(mValue) Then          ' Must be before text is displayed, so don't display xxxx if numeric null
                Text = ""
            ElseIf IsNumeric(mValue) Then
                If mFormatString <> "" Then
                    ' Numeric strings convert too: a value of "3.5" with format "0.00" shows
                    ' "3.50".
                    Text = (CType(mValue, Decimal)).ToString(mFormatString)
                Else
                    Text = (CType(mValue, Decimal)).ToString
                End If
            ElseIf mValue = "" Then
                Text = ""
            Else
                Text = "Error"
            End If
        Catch ex As Exception
            Text = "Error"
            Trace.WriteLine(ex.ToString())
        End Try
    End Sub

    Private Sub Handle_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ModifiedChanged
        If (Modified) Then
            ' Partial text such as "-" or "1." is kept as the value so typing can go on; for
            ' example "1.2." fails IsNumeric and is replaced by the last good value.
            If IsNumeric(Text) Or Text = "." Or Text = "-" Then
                mValue = Text
            ElseIf Text = "" Then
                If mAllowNull Then
                    mValue = ""
                Else
                    mValue = 0
                End If
            Else
                Text = mValue
            End If
            ' Clearing Modified lets the next edit raise ModifiedChanged again; without it only
            ' the first change would be captured.
            Modified = False
        End If
    End Sub

    Public Sub New()
        TextAlign = HorizontalAlignment.Right
    End Sub

End Class
