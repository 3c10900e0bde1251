' Drives the air leakage input screen. The constructor fills the improvement list from the
' UI_YesNo enum, tags it with the "air" category and sets the help topic. The event handlers then
' keep each field's visibility and enabled state in step with the selected radio options. When the
' per-square-foot estimate is chosen, a handler also writes to the current item of
' AirLeakageBindingSource, so that item must be an AirLeakage whenever those radio buttons change.
#Region "Imports"

Imports AkWarmCalc
Imports AkWarmUI.UI_Helpers

#End Region 'Imports

Public Class AirLeakageControl

#Region "Constructors"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ListControl_SetEnumDatasource(ImprovementInputsControlAirLeakage, GetType(UI_YesNo), "", Nothing, True, Nothing, Nothing)
        ImprovementInputsControlAirLeakage.BoilerplateCategory = "air"

        'Setup a DefaultHelpTopic for this control when shown in the Common Screen.
        DefaultHelpTopic = "com-air-leakage-screen"

        SetupHandlers()

    End Sub

#End Region 'Constructors

    Private Sub cmdShieldHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShieldHelp.Click
        UI_Helpers.ShowAkWarmHelp("wind-shielding")
    End Sub

    Private Sub cmdHtHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHtHelp.Click
        UI_Helpers.ShowAkWarmHelp("average-height")
    End Sub

    Private Sub ImprovementInputsControlAirLeakage_SelectedImprovementChanged(ByVal SelectedID As Integer) Handles _
    ImprovementInputsControlAirLeakage.SelectedImprovementChanged

        Select Case SelectedID

            ' The IDs -99, -9 and 0 leave the improvement options disabled; any other selected ID
            ' enables them.
            Case -99, -9, 0
                RadioGroupBoxAirImprovement.Enabled = False
            Case Else
                RadioGroupBoxAirImprovement.Enabled = True
        End Select

    End Sub

    Private Sub AirLeakageTypeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    optBlowerTest.CheckedChanged, optEstimatedPerFt2.CheckedChanged, optEstimatedTot.CheckedChanged

        ' Blower-door tests and total estimates both take a single CFM50 figure, so they share one
        ' layout and allow both the test-pressure and the CFM-reduction choices.
        If optBlowerTest.Checked Or optEstimatedTot.Checked Then
            LabelCFM50.Visible = True
            NumericTextBoxCFM50.Visible = True
            LabelCFM50perFt2.Visible = False
            NumericCFM50perFt2.Visible = False
            LabelCFMperFt2Help.Visible = False
            RadioGroupBoxTestPressure.Enabled = True
            optCFMreduction.Enabled = True
        ElseIf optEstimatedPerFt2.Checked Then
            LabelCFM50.Visible = False
            NumericTextBoxCFM50.Visible = False
            LabelCFM50perFt2.Visible = True
            NumericCFM50perFt2.Visible = True
            LabelCFMperFt2Help.Visible = True
            RadioGroupBoxTestPressure.Enabled = False
            ' With only a per-square-foot figure, the bound record's reduction method is forced to
            ' Percent and the CFM-reduction option is disabled below, so the record and the screen
            ' agree.
            CType(AirLeakageBindingSource.Current, AirLeakage).AirReductionMethod = _
            AirLeakage.ReductionInputMethod.Percent
            optCFMreduction.Enabled = False
        End If

    End Sub

    Private Sub AirReductionMethodChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    optCFMreduction.CheckedChanged, optPercentReduction.CheckedChanged

        ' Only one reduction box is enabled at a time: the CFM box when optCFMreduction is
        ' checked, otherwise the percent box.
        If optCFMreduction.Checked Then
            NumericTextBoxAirReduction.Enabled = True
            NumericTextBoxAirReductionPct.Enabled = False
        Else
            NumericTextBoxAirReduction.Enabled = False
            NumericTextBoxAirReductionPct.Enabled = True
        End If

    End Sub

End Class
