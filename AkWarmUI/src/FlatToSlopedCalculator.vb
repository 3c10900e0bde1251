''' <summary>
''' Dialog that turns a pitch, entered as a horizontal run and a vertical rise, into the multiplier
''' that converts a flat area to a sloped area: the hypotenuse divided by the run. Loading the form
''' and each change to either box recompute the multiplier, show it to three decimals and enable OK
''' only for a usable pitch. Callers read SlopeMultiplier after the dialog closes and use
''' DialogResult to tell OK from Cancel.
''' </summary>
Friend Class FlatToSlopedCalculator
    Inherits System.Windows.Forms.Form
    Dim mSlopeMultiplier As Double = 1
    Public ReadOnly Property SlopeMultiplier() As Double
        Get
            Return mSlopeMultiplier
        End Get
    End Property
    Private Sub CalcSlopeArea()
        ' makes the conversion from flat area
        ' to sloped area.
        Dim Vert As Single
        Dim Horz As Single
        Horz = NumericUpDownHorizontal.Value
        Vert = NumericUpDownVertical.Value
        ' A zero run would divide by zero, so this case disables OK and leaves mSlopeMultiplier at
        ' its last valid value, which is 1 at start.
        If Horz > 0 And Vert >= 0 Then
            ' With a run of 12 and a rise of 4, sqrt(144 + 16) / 12 = 12.649 / 12, shown as 1.054;
            ' a rise of 0 gives exactly 1.000.
            mSlopeMultiplier = System.Math.Sqrt(Horz * Horz + Vert * Vert) / Horz
            lblSlopeConvert.Text = "Conversion Multiplier: " & Format(mSlopeMultiplier, "0.000")
            cmdOK.Enabled = True
        Else
            lblSlopeConvert.Text = "Conversion Multiplier: "
            cmdOK.Enabled = False
        End If
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub cmdCancel_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Enter

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' ok we know where to end up
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub cmdPaste_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Enter

    End Sub

    Private Sub frmSlopeArea_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        CalcSlopeArea()
    End Sub

    Private Sub txtHoriz_GotFocus()

    End Sub

    Private Sub txtVert_GotFocus()

    End Sub

    Private Sub NumericUpDown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownHorizontal.Enter, NumericUpDownVertical.Enter
        ' Selecting the whole text on entry lets a typed number replace the old one.
        sender.select(0, sender.text.length)
    End Sub

    Private Sub NumericUpDownHorizontal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownVertical.ValueChanged, NumericUpDownHorizontal.ValueChanged
        CalcSlopeArea()
    End Sub
End Class
