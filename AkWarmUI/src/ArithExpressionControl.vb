Imports AkWarmCalc

''' <summary>
''' Edits an ArithExpression: a title, a multi-line box for the expression (lines such as
''' "Wall A: 24 * 8") and the evaluated total. An optional button (ShowButton, ButtonText) raises
''' ButtonClicked, for example to open the area calculator.
''' </summary>
Public Class ArithExpressionControl
    Inherits UserControl

    ''' <summary>
    ''' A user control that edits one ArithExpression as text and shows its evaluated total, with an
    ''' optional button that only raises ButtonClicked. Typing stores the box text as the
    ''' expression, recomputes the total and raises ArithExpressionChanged. Setting ArithExpression,
    ''' as a binding does, copies the expression into the box. Both paths compare texts with line
    ''' ends normalized, so each side's write does not echo back. OnLayout stacks the title, the
    ''' stretched box and a bottom row holding the total and the button.
    ''' </summary>
    Public Event ButtonClicked()
    ''' <summary>Lets a binding to ArithExpression see changes.</summary>
    Public Event ArithExpressionChanged As EventHandler

    Private WithEvents LabelTitle As New Label With {.AutoSize = True, .Location = New Point(0, 0)}
    Private WithEvents TextBoxExpression As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True}
    Private WithEvents LabelResult As New Label With {.AutoSize = True, .Font = New Font("Tahoma", 9.0!, FontStyle.Bold)}
    Private WithEvents ButtonWizard As New Button With {.AutoSize = True, .Visible = False}

    ''' <summary>
    ''' Never Nothing, because the ArithExpression setter swaps Nothing or any other type for a new
    ''' instance.
    ''' </summary>
    Private _ArithExpression As New ArithExpression
    Private _FormatString As String = ""

    Public Sub New()
        Controls.AddRange(New Control() {LabelTitle, TextBoxExpression, LabelResult, ButtonWizard})
        MinimumSize = New Size(157, 70)
        Size = New Size(300, 90)
    End Sub

    Public Property Title As String
        Get
            Return LabelTitle.Text
        End Get
        Set(value As String)
            LabelTitle.Text = value
        End Set
    End Property

    Public Property ButtonText As String
        Get
            Return ButtonWizard.Text
        End Get
        Set(value As String)
            ButtonWizard.Text = value
        End Set
    End Property

    Public Property ShowButton As Boolean
        Get
            Return ButtonWizard.Visible
        End Get
        Set(value As Boolean)
            ButtonWizard.Visible = value
            ' The button's height counts toward the bottom row only while it is visible, so the
            ' box is resized.
            PerformLayout()
        End Set
    End Property

    ''' <summary>Format for the total, e.g. "#,##0"; empty shows the number as it is.</summary>
    Public Property FormatString As String
        Get
            Return _FormatString
        End Get
        Set(value As String)
            ' Nothing becomes "", so ShowResult's single empty test covers both.
            _FormatString = If(value, "")
            ShowResult()
        End Set
    End Property

    <System.ComponentModel.Bindable(True), System.ComponentModel.Browsable(False),
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property ArithExpression As Object
        Get
            Return _ArithExpression
        End Get
        Set(value As Object)
            _ArithExpression = If(TryCast(value, ArithExpression), New ArithExpression)
            ' The box is rewritten only when its text differs, so a binding pushing back the value
            ' just typed leaves the box alone.
            If TextBoxExpression.Text <> ToBoxText(_ArithExpression.Expression) Then TextBoxExpression.Text = ToBoxText(_ArithExpression.Expression)
            ShowResult()
        End Set
    End Property

    Private Shared Function ToBoxText(expression As String) As String
        ' CRLF is first reduced to LF so it does not become CR CR LF; "a\nb" and "a\r\nb" both
        ' give "a\r\nb".
        Return If(expression, "").Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
    End Function

    Private Sub ShowResult()
        Dim v = _ArithExpression.Value
        ' For example, 1234.5 with "#,##0" shows "= 1,235" in an English culture.
        LabelResult.Text = "= " & If(_FormatString = "", v.ToString, v.ToString(_FormatString))
    End Sub

    Private Sub TextBoxExpression_TextChanged(sender As Object, e As EventArgs) Handles TextBoxExpression.TextChanged
        ' The expression is stored with LF line ends. When the setter fills the box, the texts
        ' match here, so no change event is raised.
        Dim newText = TextBoxExpression.Text.Replace(vbCrLf, vbLf)
        If newText <> If(_ArithExpression.Expression, "").Replace(vbCrLf, vbLf) Then
            _ArithExpression.Expression = newText
            ShowResult()
            RaiseEvent ArithExpressionChanged(Me, EventArgs.Empty)
        End If
    End Sub

    Private Sub ButtonWizard_Click(sender As Object, e As EventArgs) Handles ButtonWizard.Click
        RaiseEvent ButtonClicked()
    End Sub

    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        ' The base constructor can lay out before the field initializers have created the
        ' children.
        If TextBoxExpression Is Nothing Then Return
        Dim top = LabelTitle.Bottom + 2
        Dim bottomRow = Math.Max(LabelResult.Height, If(ButtonWizard.Visible, ButtonWizard.Height, 0))
        ' For example, top 15, client height 90 and a visible 23-pixel button give a 48-pixel box
        ' (90-15-23-4), and never less than 20.
        TextBoxExpression.SetBounds(0, top, ClientSize.Width, Math.Max(20, ClientSize.Height - top - bottomRow - 4))
        LabelResult.Location = New Point(0, TextBoxExpression.Bottom + 2)
        ButtonWizard.Location = New Point(ClientSize.Width - ButtonWizard.Width, TextBoxExpression.Bottom + 2)
    End Sub
End Class
