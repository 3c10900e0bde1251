' A dialog that edits one heating-distribution object in place. The Distribution setter loads the
' object's values into the controls and shows the duct inputs only for forced-air systems. Each
' control's event handler then writes its change straight back to that same object, so a
' Distribution must be assigned before the user touches the form. The three location percentages
' are kept summing to 100.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
Imports AkWarmCalc
Imports Microsoft.VisualBasic.CompilerServices

Public Class DialogHeatDistribution
    Private mDistribution As HtrDistribution

#Region "   Properties  "
    <Bindable(True), Browsable(False)>
    Public Property Distribution() As HtrDistribution
        Get
            Return mDistribution
        End Get
        Set
            ' The field is assigned before the controls are filled because setting the up-down and
            ' checkbox values below raises their change handlers, which write into mDistribution.
            mDistribution = Value
            NumericUpDownUnconditionedPct.Value = CDec(Value.LocationPctUnCondx)
            NumericUpDownSemiConditionedPct.Value = CDec(Value.LocationPctSemiCondx)
            CheckBoxUnconditionedInsulation.Checked = Value.InsulatedUnCondx
            CheckBoxSemiConditionedInsulation.Checked = Value.InsulatedSemiCondx
            CheckBoxDuctworkInGarage.Checked = Value.HasDuctworkInGarage

            'Only show the extra ducting infor if ducts
            If Value.DistribType = HtrDistribution.DistributionType.Forced_Air Then
                PanelAdditionalDuctInputs.Visible = True
                NumericTextBoxLeakageTestResults.Value = Value.DuctLeakTest
                ComboBoxDuctConstructionQuality.SelectedValue = Value.DuctQuality
                LabelPercent.Text = "% of Ductwork" & vbNewLine & "In This Space"
                CheckBoxMeetsIECCReducedLeakage.Checked = Value.MeetsIECCreducedLeakage
            Else
                PanelAdditionalDuctInputs.Visible = False
                LabelPercent.Text = "% of Piping" & vbNewLine & "In This Space"
            End If
        End Set
    End Property
#End Region
#Region "   Event Handlers  "
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cancel only closes the form; values the handlers already wrote into mDistribution are not
    ''' rolled back here.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NumericUpDownPct_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownUnconditionedPct.ValueChanged, NumericUpDownSemiConditionedPct.ValueChanged
        ' The conditioned space takes whatever share the other two spaces leave
        If NumericUpDownUnconditionedPct.Value + NumericUpDownSemiConditionedPct.Value <= 100 Then
            NumericUpDownConditionedPct.Value = 100 - (NumericUpDownUnconditionedPct.Value + NumericUpDownSemiConditionedPct.Value)
        Else
            If sender Is NumericUpDownUnconditionedPct Then
                NumericUpDownSemiConditionedPct.Value = 100 - NumericUpDownUnconditionedPct.Value
            Else
                NumericUpDownUnconditionedPct.Value = 100 - NumericUpDownSemiConditionedPct.Value
            End If
        End If
        ' Only the control that raised the event is stored. A value forced by the clamp above is
        ' stored by the nested call it triggers.
        If sender Is NumericUpDownUnconditionedPct Then
            mDistribution.LocationPctUnCondx = Convert.ToSingle(NumericUpDownUnconditionedPct.Value)
        ElseIf sender Is NumericUpDownSemiConditionedPct Then
            mDistribution.LocationPctSemiCondx = Convert.ToSingle(NumericUpDownSemiConditionedPct.Value)
        End If
    End Sub

    Private Sub CheckBoxSemiConditionedInsulation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSemiConditionedInsulation.CheckedChanged
        mDistribution.InsulatedSemiCondx = CBool(sender.Checked)
    End Sub

    Private Sub CheckBoxUnconditionedInsulation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxUnconditionedInsulation.CheckedChanged
        mDistribution.InsulatedUnCondx = CBool(sender.Checked)
    End Sub

    ''' <summary>
    ''' Validated fires only after focus leaves the box and validation succeeds, so typing alone
    ''' does not update the object.
    ''' </summary>
    Private Sub NumericTextBoxLeakageTestResults_Validated(sender As Object, e As EventArgs) Handles NumericTextBoxLeakageTestResults.Validated
        mDistribution.DuctLeakTest = CSng(sender.value)
    End Sub

    Private Sub ComboBoxDuctConstructionQuality_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDuctConstructionQuality.SelectedIndexChanged
        With ComboBoxDuctConstructionQuality
            ' The guard skips the event when nothing is selected or no Distribution has been
            ' assigned yet. The selected item's value member is cast back to the enum.
            If .SelectedIndex >= 0 And mDistribution IsNot Nothing Then mDistribution.DuctQuality = CType(.SelectedItem.value, HtrDistribution.DuctLeakageQuality)
        End With
    End Sub
#End Region

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxDuctConstructionQuality, GetType(HtrDistribution.DuctLeakageQuality), "", Nothing, True, Nothing, Nothing)
    End Sub

    Private Sub CheckBoxMeetsIECCReducedLeakage_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxMeetsIECCReducedLeakage.CheckedChanged
        mDistribution.MeetsIECCreducedLeakage = sender.Checked
    End Sub

    Private Sub CheckBoxDuctworkInGarage_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxDuctworkInGarage.CheckedChanged
        mDistribution.HasDuctworkInGarage = sender.Checked
    End Sub

End Class
