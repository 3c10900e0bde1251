''' <summary>
''' Charts actual against modeled fuel use for a residential project or a commercial one. One of the
''' two InitializeActualVsModeled overloads must run first. It stores the project's annual fuel
''' totals, its fuel records and a charting object, then fills the combo box. Each combo selection
''' then rebuilds the chart in Panel1, showing either all fuels annually or a single fuel.
''' </summary>
Public Class ActualVsModeledControl

    Private _AnnualQuantityFuel As AkWarmCalc.SummaryByFuel
    Private _FuelRecords As AkWarmCalc.FuelRecordList
    Private _ActualVsModeledCharting As AkWarmReporting.ActualVsModeledCharting

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub InitializeActualVsModeled(pAkwarmProject As AkWarmCalc.Project)
        _AnnualQuantityFuel = pAkwarmProject.Hm.EnrgResults.AnnualQuantityFuel
        _FuelRecords = pAkwarmProject.Hm.HmInputs.FuelRecords
        _ActualVsModeledCharting = New AkWarmReporting.ActualVsModeledCharting(pAkwarmProject)
        SetupComboBoxControl()
    End Sub

    Public Sub InitializeActualVsModeled(pAkwarmProject As AkWarmCalc.ProjectComm)
        _AnnualQuantityFuel = pAkwarmProject.Bldg.EnrgResults.AnnualQuantityFuel
        _FuelRecords = pAkwarmProject.Bldg.BldgInputs.FuelRecords
        _ActualVsModeledCharting = New AkWarmReporting.ActualVsModeledCharting(pAkwarmProject)
        SetupComboBoxControl()
    End Sub

    Private Sub SetupComboBoxControl()
        Dim comboBoxItems As New List(Of AkWarmCalc.EnergyUtil.FuelType)
        For Each fuelTypeKey As AkWarmCalc.EnergyUtil.FuelType In _AnnualQuantityFuel.GetSingleDictionary.KeyArray
            Dim fuelAnnual = _AnnualQuantityFuel.GetSingleDictionary.Item(fuelTypeKey)
            Dim fuelKey As Integer = CInt(fuelTypeKey)

            ' A fuel is offered when its modeled annual quantity is above zero or any fuel record
            ' uses it. So a fuel modeled at 0 but with one recorded bill still appears. Both sides
            ' are compared as Integer enum values.
            If fuelAnnual > 0 OrElse _FuelRecords.FindIndex(Function(x) CInt(x.FuelType) = fuelKey) >= 0 Then
                comboBoxItems.Add(fuelTypeKey)
            End If
        Next

        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxViewType, Type.GetType("AkWarmCalc.EnergyUtil+FuelType, AkWarmCalc"),
                                                 "Annual, All Fuels", CShort(-9), True,
                                                  comboBoxItems.ToArray, Nothing)

        ' Setting index 0 fires SelectedIndexChanged if the index changes, so the annual all-fuels
        ' chart is the first one shown.
        ComboBoxViewType.SelectedIndex = 0
    End Sub

    Private Sub GenerateActualVsModeledGraph(pFuel As AkWarmCalc.EnergyUtil.FuelType, pIsAnnual As Boolean)
        ' Disposing the previous chart first keeps only one chart in Panel1 at a time.
        UI_Helpers.ClearAndDisposeControls(Panel1) 'take off the old

        Panel1.Controls.Add(_ActualVsModeledCharting.GenerateActualVsModeledGraph(pFuel, pIsAnnual, 986, 401))

    End Sub

    Private Sub ComboBoxViewType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxViewType.SelectedIndexChanged
        ' A SelectedIndex of -1, meaning nothing is selected, draws no chart.
        If ComboBoxViewType.SelectedIndex >= 0 Then
            If ComboBoxViewType.SelectedIndex = 0 Then  'If 0 it means we have annual
                GenerateActualVsModeledGraph(AkWarmCalc.EnergyUtil.FuelType.None, True)
            Else
                ' SelectedValue is turned into text and parsed back into a FuelType, which accepts
                ' either an enum name or a number.
                Dim smonEnumValue As AkWarmCalc.EnergyUtil.FuelType = DirectCast([Enum].Parse(GetType(AkWarmCalc.EnergyUtil.FuelType), CStr(ComboBoxViewType.SelectedValue)), AkWarmCalc.EnergyUtil.FuelType)
                GenerateActualVsModeledGraph(smonEnumValue, False)
            End If
        End If
    End Sub
End Class
