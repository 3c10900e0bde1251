' Lets the user scale the library cost of each efficiency level by a percentage or shift it by a
' fixed dollar amount, optionally apply a DIY factor, and choose which levels to consider. The
' caller sets ImprovementInputsControl and ImprovementInputs, then calls BindData, which fills the
' grid from the city's cost level. Each edit to the percent, dollar or DIY inputs recomputes the
' Adjusted Cost column from the grid's own library cost and DIY values. On OK the inputs are
' validated and then written back into the ImprovementInputs object, including its excluded-levels
' list.
Imports AkWarmCalc

Public Class DialogAdjustCost

    Private _mImprovementInputsControl As ImprovementInputsControl
    Private _mImprovementInputs As ImprovementInputs

    ''' <summary>
    ''' Must be set before BindData, which reads the location and library cost providers from this
    ''' control.
    ''' </summary>
    Public WriteOnly Property ImprovementInputsControl As ImprovementInputsControl
        Set(ByVal Value As ImprovementInputsControl)
            _mImprovementInputsControl = Value
        End Set
    End Property

    ''' <summary>
    ''' Any value that is not an ImprovementInputs clears the stored reference and resets the
    ''' percent box and DIY checkbox, leaving the dollar box as it was.
    ''' </summary>
    Public WriteOnly Property ImprovementInputs() As Object
        Set(ByVal Value As Object)
            If TypeOf Value Is ImprovementInputs Then
                _mImprovementInputs = Value
                Me.NumericTextBoxCostAdjustmentPercent.Value = _mImprovementInputs.CostAdj
                Me.NumericTextBoxCostAdjustmentDollar.Value = _mImprovementInputs.CostAdjAbsolute
                Me.CheckBoxDIYCosts.Checked = _mImprovementInputs.DIYcost
                ' A nonzero saved dollar adjustment opens the dialog in dollar mode; zero opens it
                ' in percent mode.
                If _mImprovementInputs.CostAdjAbsolute <> 0 Then
                    Me.RadioOptionCostAdjustmentDollar.Checked = True
                Else
                    Me.RadioOptionCostAdjustmentPercent.Checked = True
                End If
            Else
                _mImprovementInputs = Nothing

                Me.NumericTextBoxCostAdjustmentPercent.Value = 0
                Me.CheckBoxDIYCosts.Checked = False
            End If
        End Set
    End Property

    Public Sub BindData()

        ' Add improvement levels to DataGridview
        Dim lImprovementCostLevel As Integer
        ' The city's ImprovementCostLevel picks which set of library efficiency levels is listed.
        lImprovementCostLevel = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.City)(_mImprovementInputsControl.LocationProvider.CityID()).ImprovementCostLevel
        Dim lLstLevel As List(Of EfficiencyLevelInfo) = _mImprovementInputsControl.LibraryCostsProvider.GetLevels(lImprovementCostLevel)

        'Add level rows to EfficiencyLevels grid
        Dim lInputs As ImprovementInputs = Nothing
        Try
            lInputs = _mImprovementInputs
        Catch ex As Exception
        End Try

        Dim lLevels As New List(Of EfficiencyLevel)
        For Each EL As EfficiencyLevelInfo In lLstLevel
            Dim lEL As New EfficiencyLevel()

            lEL.ID = EL.ID
            ' With no inputs object, Consider keeps whatever default EfficiencyLevel gives it.
            If lInputs IsNot Nothing Then
                lEL.Consider = ShouldConsider(lInputs.ExcludedLevels, lEL.ID)
            End If
            lEL.EfficiencyLevelDescription = EL.LevelDescription
            lEL.LibraryCost = EL.InitialCost
            lEL.DIYadjustment = EL.DIYadjustment
            ' Uses the form's current percent, dollar and DIY values, so the ImprovementInputs
            ' setter has to run before BindData for saved adjustments to show.
            lEL.AdjustedCost = AdjustInitialCost(EL.InitialCost, EL.DIYadjustment)
            lLevels.Add(lEL)
        Next

        For Each lEL As EfficiencyLevel In lLevels
            ' Column order matters: indexes 3 and 4 are the two cost columns that CellFormatting
            ' shows as currency.
            DataGridViewEfficiencyLevels.Rows.Add(New String() {lEL.ID, lEL.Consider, lEL.EfficiencyLevelDescription, lEL.LibraryCost, lEL.AdjustedCost, lEL.DIYadjustment})
        Next

    End Sub

    ''' <summary>
    ''' Returns False when pID appears anywhere in the list; an empty list yields True. The list is
    ''' only read.
    ''' </summary>
    Private Function ShouldConsider(ByRef pExcludedLevels As List(Of Integer), ByVal pID As Integer) As Boolean

        Dim lShouldConsider As Boolean = True
        For Each lID As Integer In pExcludedLevels
            If lID = pID Then
                lShouldConsider = False
            End If
        Next

        Return lShouldConsider

    End Function

    Private Function AdjustInitialCost(ByVal pInitialCost As Single, ByVal pDIYadj As Single) As Single

        ' Default cost is the initial cost
        Dim lAdjustedCost As Single = pInitialCost

        ' DIY multiplier: with the box checked and a DIY adjustment of -0.3, costs are scaled by
        ' 0.7; unchecked, by 1.
        Dim lDIYCost As Single = IIf(Me.CheckBoxDIYCosts.Checked, 1.0 + pDIYadj, 1.0)

        ' Override lAdjustedCost to be adjusted value
        If IsNumeric(NumericTextBoxCostAdjustmentPercent.Value) And IsNumeric(NumericTextBoxCostAdjustmentDollar.Value) Then
            ' Example: library cost 1000, DIY off, 10 percent, 50 dollars gives 1000 × 1 × 1.1 +
            ' 50 = 1150. If either box is not numeric, the library cost comes back unchanged,
            ' without even the DIY factor.
            lAdjustedCost = pInitialCost * lDIYCost * ((100.0 + CSng(NumericTextBoxCostAdjustmentPercent.Value)) / 100.0) + CSng(NumericTextBoxCostAdjustmentDollar.Value)
        End If

        Return lAdjustedCost

    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' On failure the dialog stays open; IsInputsValid has already shown the reasons.
        If IsInputsValid() Then
            ' Populate _mImprovementInputs with values from form
            If TypeOf _mImprovementInputs Is ImprovementInputs Then
                _mImprovementInputs.CostAdj = IIf(IsNumeric(Me.NumericTextBoxCostAdjustmentPercent.Value), CSng(Me.NumericTextBoxCostAdjustmentPercent.Value), 0.0)
                _mImprovementInputs.CostAdjAbsolute = IIf(IsNumeric(Me.NumericTextBoxCostAdjustmentDollar.Value), CSng(Me.NumericTextBoxCostAdjustmentDollar.Value), 0.0)
                UpdateExcludedLevelsList()
                _mImprovementInputs.DIYcost = Me.CheckBoxDIYCosts.Checked
            End If
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Switching mode zeroes the box that becomes disabled, so only one kind of adjustment feeds
    ''' the formula, then refreshes every adjusted cost.
    ''' </summary>
    Private Sub RadioListAdjustMethodChanged(ByVal sender As System.Object, ByVal NewValue As Object) Handles RadioGroupBoxCostAdjustMethod.ValueChanged
        If NewValue IsNot Nothing Then
            If Me.RadioOptionCostAdjustmentDollar.Checked Then
                Me.NumericTextBoxCostAdjustmentDollar.Enabled = True
                Me.NumericTextBoxCostAdjustmentPercent.Enabled = False
                Me.NumericTextBoxCostAdjustmentPercent.Value = 0.0
            Else
                Me.NumericTextBoxCostAdjustmentDollar.Enabled = False
                Me.NumericTextBoxCostAdjustmentDollar.Value = 0.0
                Me.NumericTextBoxCostAdjustmentPercent.Enabled = True
            End If

            UpdateAdjustedCost()
        End If
    End Sub

    Private Sub DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewEfficiencyLevels.CellFormatting

        ' Cosmetically add the corresponding $ to the Cost and Adjusted Cost cells
        Dim lbAddDollar As Boolean = e.ColumnIndex = 3 Or e.ColumnIndex = 4
        If lbAddDollar Then
            Dim lCurrentValue As Single = CSng(e.Value)
            e.Value = lCurrentValue.ToString("$#,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Every text change, keystroke by keystroke, recomputes all adjusted costs.
    ''' </summary>
    Private Sub CostAdjustmentPercent_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericTextBoxCostAdjustmentPercent.TextChanged
        UpdateAdjustedCost()
    End Sub

    Private Sub CostAdjustmentDollar_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericTextBoxCostAdjustmentDollar.TextChanged
        UpdateAdjustedCost()
    End Sub

    Private Sub CheckBoxDIYCosts_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDIYCosts.CheckedChanged
        UpdateAdjustedCost()
    End Sub

    Private Function IsInputsValid() As Boolean

        Dim lLstEfficiencyLevels As List(Of EfficiencyLevel) = GetEfficiencyListFromGrid()

        Dim lMsg As String = ""
        Dim lIsValid As Boolean = True

        ' The percent range is checked only in percent mode; a floor of -99 keeps the cost
        ' multiplier at 0.01 or more.
        If Me.RadioOptionCostAdjustmentPercent.Checked AndAlso (CSng(Me.NumericTextBoxCostAdjustmentPercent.Value) < -99.0 Or CSng(Me.NumericTextBoxCostAdjustmentPercent.Value) > 500.0) Then
            lIsValid = False
            lMsg &= vbCrLf & "% Cost Adjustment must be between -99 and 500%."
        End If

        ' Relies on the AdjustedCost cells being current, which holds because each input change
        ' rewrites them.
        If Me.RadioOptionCostAdjustmentDollar.Checked Then
            Dim lHasError As Boolean = False
            For Each lEfficiencyLevel As EfficiencyLevel In lLstEfficiencyLevels
                If lEfficiencyLevel.AdjustedCost <= 0.0 Then
                    lHasError = True
                End If
            Next

            If lHasError Then
                lIsValid = False
                lMsg &= vbCrLf & "Please adjust the $ cost to make all adjusted costs greater then 0."
            End If
        End If

        Dim lExcludedLevelCount As Integer = 0
        For Each lEfficiencyLevel As EfficiencyLevel In lLstEfficiencyLevels
            If Not lEfficiencyLevel.Consider Then
                lExcludedLevelCount += 1
            End If
        Next

        ' Fails when every row is unchecked, and also when the grid has no rows, since 0 equals 0.
        If lExcludedLevelCount = lLstEfficiencyLevels.Count Then
            lIsValid = False
            lMsg &= vbCrLf & "At least one Efficiency Level must be selected."
        End If

        If Not lIsValid Then
            ' All failed checks are reported together in one message box.
            MsgBox(lMsg, vbOKOnly + vbInformation, "Validation Error")
        End If

        Return lIsValid

    End Function

    ''' <summary>
    ''' Reads cells by column name and relies on implicit conversion of each cell value; list order
    ''' matches row order.
    ''' </summary>
    Private Function GetEfficiencyListFromGrid() As List(Of EfficiencyLevel)

        Dim lLstEfficiencyLevels As New List(Of EfficiencyLevel)
        For lRowIndex As Integer = 0 To DataGridViewEfficiencyLevels.Rows.Count - 1
            Dim lEfficiencyLevel As New EfficiencyLevel
            lEfficiencyLevel.ID = DataGridViewEfficiencyLevels.Rows(lRowIndex).Cells("ID").Value
            lEfficiencyLevel.Consider = DataGridViewEfficiencyLevels.Rows(lRowIndex).Cells("Consider").Value
            lEfficiencyLevel.EfficiencyLevelDescription = DataGridViewEfficiencyLevels.Rows(lRowIndex).Cells("EfficiencyLevel").Value
            lEfficiencyLevel.LibraryCost = DataGridViewEfficiencyLevels.Rows(lRowIndex).Cells("LibraryCost").Value
            lEfficiencyLevel.AdjustedCost = DataGridViewEfficiencyLevels.Rows(lRowIndex).Cells("AdjustedCost").Value
            lEfficiencyLevel.DIYadjustment = DataGridViewEfficiencyLevels.Rows(lRowIndex).Cells("DIYadjustment").Value

            lLstEfficiencyLevels.Add(lEfficiencyLevel)
        Next

        Return lLstEfficiencyLevels

    End Function

    ''' <summary>
    ''' Adds unchecked IDs not yet listed and removes checked ones; IDs in the list that have no
    ''' grid row are left untouched.
    ''' </summary>
    Private Sub UpdateExcludedLevelsList()

        ' Update excludedlevels list by comparing the list in the grid which is control
        ' dat is being adjusted for consider and not consider
        Dim lLstEfficiencyLevels As List(Of EfficiencyLevel) = GetEfficiencyListFromGrid()

        For Each lEfficiencyLevel As EfficiencyLevel In lLstEfficiencyLevels
            If Not lEfficiencyLevel.Consider Then
                If Not _mImprovementInputs.ExcludedLevels.Contains(lEfficiencyLevel.ID) Then
                    _mImprovementInputs.ExcludedLevels.Add(lEfficiencyLevel.ID)
                End If
            ElseIf _mImprovementInputs.ExcludedLevels.Contains(lEfficiencyLevel.ID) Then
                _mImprovementInputs.ExcludedLevels.Remove(lEfficiencyLevel.ID)
            End If
        Next

    End Sub

    Private Sub UpdateAdjustedCost()

        ' Adjust all costs for all rows of a DataGridView bounded to a list of EfficiencyLevels
        Dim lLstEfficiencyLevels As List(Of EfficiencyLevel) = GetEfficiencyListFromGrid()

        ' The list is read once before the loop, so row index i in the grid and in the list refer
        ' to the same level.
        For lRowIndex As Integer = 0 To DataGridViewEfficiencyLevels.Rows.Count - 1
            DataGridViewEfficiencyLevels.Rows(lRowIndex).Cells("AdjustedCost").Value = AdjustInitialCost(lLstEfficiencyLevels.Item(lRowIndex).LibraryCost, _
                                                                                                            lLstEfficiencyLevels.Item(lRowIndex).DIYadjustment)
        Next

    End Sub

End Class
