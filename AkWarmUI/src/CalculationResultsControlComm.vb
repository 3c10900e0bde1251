' Fills a commercial-building results screen from one ProjectComm: a cost summary table, a flow
' panel of fuel-use grid, three charts and an electrical-demand panel, a bound improvements grid
' with a totals grid, the report list and the actual-versus-modeled view. Assigning the
' AkWarmProject property is the only entry point, and it rebuilds everything in a fixed order, so
' every helper reads the project through the shared _AkWarmProject field and assumes it is set.
' Grid selection changes and panel painting then keep the totals and the demand panel's size up to
' date. Buttons export the project to an Excel template or to XML and run diagnostic dumps.
Imports AkWarmCalc
Imports AkWarmReporting
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Text

Public Class CalculationResultsControlComm
    ''' <summary>
    ''' Set only through the AkWarmProject property; all the builders below read it directly and
    ''' would fail with a null reference if called before a project was assigned.
    ''' </summary>
    Private _AkWarmProject As ProjectComm
    ''' <summary>
    ''' Starts at the saved home directory and is overwritten by each Excel or XML dialog, so later
    ''' dialogs in this control open where the user last picked a file.
    ''' </summary>
    Private _CustomDir As String = My.Settings.AkWarmHomeFileDirectory

    Public Property AkWarmProject() As ProjectComm
        Get
            Return _AkWarmProject
        End Get
        Set(ByVal Value As ProjectComm)
            ' Assigning Nothing only stores it and leaves the previously built screen in place.
            _AkWarmProject = Value
            If Not _AkWarmProject Is Nothing Then
                ' Hidden during the rebuild and shown again at the end, so the panel is not seen
                ' half-filled while grids and charts are added.
                Me.Visible = False

                UpdateCostSummaryTable()

                ' The flow panel is emptied and refilled on every assignment, so its child order
                ' (fuel grid, three charts, demand panel) is the display order.
                UI_Helpers.ClearAndDisposeControls(FlowLayoutPanelSummaryGraphs)

                ' FuelUseSummaryGrid is a function, so this builds a new grid for the current
                ' project rather than reusing a designer control.
                FlowLayoutPanelSummaryGraphs.Controls.Add(FuelUseSummaryGrid)

                Dim ProjectCharts As New CommercialCharting(_AkWarmProject)
                ' Each chart is requested at 350 by 350 pixels so they line up in the flow panel.
                Dim AnnualCostChart As Chart = ProjectCharts.GetAnnualCostByEndUseChart(350, 350)
                FlowLayoutPanelSummaryGraphs.Controls.Add(AnnualCostChart)
                Dim AnnualSpaceHeatingChart As Chart = ProjectCharts.GeSpaceHeatingCostByComponent(350, 350)
                FlowLayoutPanelSummaryGraphs.Controls.Add(AnnualSpaceHeatingChart)
                Dim AnnualCostByFuelTypeChart As Chart = ProjectCharts.GetAnnualCostByFuelTypeChart(350, 350)
                FlowLayoutPanelSummaryGraphs.Controls.Add(AnnualCostByFuelTypeChart)
                FlowLayoutPanelSummaryGraphs.Controls.Add(ElectricalDemandsSummaryGrid)

                ' Binding the improvements list drives DataGridViewImprovements; the totals grid
                ' below reads the same list plus that grid's selection.
                ImprovementItemResultsListBindingSource.DataSource = _AkWarmProject.ImprovementAnalyzer.Improvements

                With DataGridViewImprovements
                    ' The maintenance-savings column is hidden when every improvement has zero
                    ' maintenance savings; TrueForAll returns True on an empty list, so it is also
                    ' hidden when there are no improvements.
                    .Columns("MaintSavingsAnnualDataGridViewTextBoxColumn").Visible = _
                        Not (_AkWarmProject.ImprovementAnalyzer.Improvements.TrueForAll(Function(x) x.MaintSavingsAnnual = 0))
                End With

                UpdateImprovementTotalsGrid()

                ' Three report types are built on the same project and handed to the report list
                ' control together.
                Dim reportList As New List(Of AkWarmReporting.AkWarmReport)
                reportList.Add(New ReportAuditWord(AkWarmProject))
                reportList.Add(New LongReportAuditWord(AkWarmProject))
                reportList.Add(New BuildingInputsReport(AkWarmProject))
                ReportListControlCommercial.Reports = reportList

                InitializeActualVsModeled(_AkWarmProject)

                ' Shown only after every part, including the actual-versus-modeled view, has been
                ' filled.
                Me.Visible = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the totals grid from scratch with two or three rows; values passed to Rows.Add fill
    ''' columns by position, so their order must match the column order of
    ''' DataGridViewImprovementTotals.
    ''' </summary>
    Private Sub UpdateImprovementTotalsGrid()
        With DataGridViewImprovementTotals
            Dim rowTotal As AkWarmCalc.ImprovementItemResults
            .Rows.Clear()

            ' Add Total for Cost Effective Improvements to the grid.
            Dim ImprovementTotals As New AkWarmCalc.ImprovementItemResultsList
            ' Only improvements flagged cost-effective are copied into a fresh list so that list's
            ' ImprovementTotals gives their combined figures.
            For Each item As AkWarmCalc.ImprovementItemResults In _
                        AkWarmProject.ImprovementAnalyzer.Improvements. _
                        Where(Function(x) x.IsCostEffective)

                ImprovementTotals.Add(item)
            Next
            rowTotal = ImprovementTotals.ImprovementTotals
            .Rows.Add("Cost Effective Improvements", rowTotal.BCratio, rowTotal.InstallCost, _
                      rowTotal.SavingsAnnual, rowTotal.MaintCostPV, rowTotal.BreakEvenCost, rowTotal.CO2savings)

            ' Add Total for All Improvements to the grid.
            rowTotal = AkWarmProject.ImprovementAnalyzer.Improvements.ImprovementTotals
            .Rows.Add("All Improvements", rowTotal.BCratio, rowTotal.InstallCost, _
                      rowTotal.SavingsAnnual, rowTotal.MaintCostPV, rowTotal.BreakEvenCost, rowTotal.CO2savings)

            ' Add Total for Selected Improvements to the grid.
            If Me.DataGridViewImprovements.SelectedRows.Count > 0 Then
                Dim SelectedImprovementTotals As New AkWarmCalc.ImprovementItemResultsList
                For Each gridRow As Object In Me.DataGridViewImprovements.SelectedRows
                    ' Rows whose bound item is not an ImprovementItemResults are skipped, so the
                    ' selected total only sums real improvements.
                    Dim improvement As AkWarmCalc.ImprovementItemResults = TryCast(gridRow.DataBoundItem, AkWarmCalc.ImprovementItemResults)
                    If Not improvement Is Nothing Then SelectedImprovementTotals.Add(improvement)
                Next
                rowTotal = SelectedImprovementTotals.ImprovementTotals
                .Rows.Add("Selected Improvements", rowTotal.BCratio, rowTotal.InstallCost, _
                          rowTotal.SavingsAnnual, rowTotal.MaintCostPV, rowTotal.BreakEvenCost, rowTotal.CO2savings)
            End If
            ' Resizing to the preferred height lets the grid grow to three rows when something is
            ' selected and shrink back to two when nothing is.
            .Height = .PreferredSize.Height

        End With
    End Sub

    ''' <summary>
    ''' Each selection change recomputes all totals, so the "Selected Improvements" row always
    ''' reflects the current selection.
    ''' </summary>
    Private Sub DataGridViewImprovements_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridViewImprovements.SelectionChanged
        UpdateImprovementTotalsGrid()
    End Sub

    ''' <summary>
    ''' Runs on every paint; ResizeGridPanels only changes sizes when they differ, so repeated
    ''' paints after the first adjustment do nothing.
    ''' </summary>
    Private Sub FlowLayoutPanelSummaryGraphs_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles FlowLayoutPanelSummaryGraphs.Paint
        ResizeGridPanels()
    End Sub

    ''' <summary>
    ''' Columns are rebuilt from the end uses present in the existing building, so the table has
    ''' Description, Total and one column per end use; rows 0, 1 and 2 are then existing, retrofit
    ''' and savings in that order.
    ''' </summary>
    Private Sub UpdateCostSummaryTable()
        Dim endUseList As List(Of EnergyCalcComm.EndUses) = AkWarmProject.EnergyCalculator.FuelSummary.EndUsesPresent
        With DataGridViewSummaryCosts
            .Rows.Clear()
            .Columns.Clear()

            .Columns.Add("Description", "Description")
            .Columns.Add("Total", "Total Energy Use")
            For Each use As EnergyCalcComm.EndUses In endUseList
                ' Each column is keyed by the enum's ToString so the cells below can be addressed
                ' by the same name, while the header shows the enum's description.
                .Columns.Add(use.ToString, DataAttributes.Utilities.GetEnumDescription(use))
            Next
            For Each column As DataGridViewColumn In .Columns
                ' Sorting is turned off so the three rows keep the fixed order that the
                ' index-based cell writes rely on.
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            .Rows.Add("Existing Building", _AkWarmProject.EnergyCalculator.FuelSummary.AnnualEnergyCost)
            .Rows.Add("With Proposed Retrofits", _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.AnnualEnergyCost)
            ' Savings is existing minus retrofit cost, for example 12,000 − 9,500 = 2,500; it is
            ' negative when the retrofit case costs more.
            .Rows.Add("Savings", _AkWarmProject.EnergyCalculator.FuelSummary.AnnualEnergyCost -
                _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.AnnualEnergyCost)

            ' Per-end-use cells are filled by row index and column name, using the same
            ' existing-minus-retrofit rule as the totals.
            For Each use As EnergyCalcComm.EndUses In endUseList
                .Rows(0).Cells(use.ToString).Value = _AkWarmProject.EnergyCalculator.FuelSummary.AnnualEnergyCost(use)
                .Rows(1).Cells(use.ToString).Value = _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.AnnualEnergyCost(use)
                .Rows(2).Cells(use.ToString).Value = _AkWarmProject.EnergyCalculator.FuelSummary.AnnualEnergyCost(use) -
                            _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.AnnualEnergyCost(use)
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Builds a read-only three-column grid of annual fuel use in purchased units, existing versus
    ''' retrofit, one row per fuel.
    ''' </summary>
    Private Function FuelUseSummaryGrid() As DataGridView
        Dim fuelTypeList As List(Of AkWarmCalc.EnergyUtil.FuelType) = _AkWarmProject.EnergyCalculator.FuelSummary.FuelsPresent
        ' Fuels from both cases are merged and de-duplicated, so a fuel used only after the
        ' retrofit still gets a row; Distinct keeps first-seen order, so existing-building fuels
        ' come first.
        fuelTypeList.AddRange(_AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.FuelsPresent)
        fuelTypeList = fuelTypeList.Distinct.ToList

        Dim grid As New DataGridView
        With grid
            ' Formatting
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .AllowUserToResizeColumns = False
            .ReadOnly = True

            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .BackgroundColor = System.Drawing.SystemColors.Control
            .BorderStyle = System.Windows.Forms.BorderStyle.None
            ' Selection colors are set to the normal colors so clicking a cell shows no highlight.
            .DefaultCellStyle.SelectionBackColor = .DefaultCellStyle.BackColor
            .DefaultCellStyle.SelectionForeColor = .DefaultCellStyle.ForeColor

            ' Header
            .Columns.Add("Fuel", "Annual Fuel Use")
            .Columns.Add("ExistingBuilding", "Existing Building")
            .Columns.Add("RetrofitBuilding", "With Proposed Retrofits")
            For Each column As DataGridViewColumn In grid.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With

        ' Rows
        For Each type As AkWarmCalc.EnergyUtil.FuelType In fuelTypeList
            Dim fuelData As AkWarmCalc.EnergyUtil.FuelDataStruct = AkWarmCalc.EnergyUtil.FuelData(type)
            ' Each value is formatted with that fuel's own decimal count, for example "N1" turns
            ' 1234.56 into "1,234.6" in a US culture, followed by a space and the fuel's unit.
            grid.Rows.Add(fuelData.Name,
                          _AkWarmProject.EnergyCalculator.FuelSummary.AnnualFuelUse(type, AkWarmCalc.BuildingEnergyUse.FuelUsageUnit.PurchasedUnits).
                            ToString("N" & fuelData.UnitsDecDigits) & " " & fuelData.Unit,
                          _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.AnnualFuelUse(type, AkWarmCalc.BuildingEnergyUse.FuelUsageUnit.PurchasedUnits).
                            ToString("N" & fuelData.UnitsDecDigits) & " " & fuelData.Unit)
        Next

        ' Sizing to the whole grid shows every row and column without scrollbars inside the flow
        ' panel.
        grid.Size = WholeGridSize(grid)

        Return grid
    End Function

    ''' <summary>
    ''' Returns a panel, not the grid itself: a centered label above a read-only grid of monthly
    ''' peak kW, plus demand-charge rows when the electric utility has a demand charge.
    ''' </summary>
    Private Function ElectricalDemandsSummaryGrid() As Control
        Dim grid As New DataGridView
        With grid
            ' Formatting
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .AllowUserToResizeColumns = False
            .ReadOnly = True

            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .BackgroundColor = System.Drawing.SystemColors.Control
            .BorderStyle = System.Windows.Forms.BorderStyle.None
            .DefaultCellStyle.SelectionBackColor = .DefaultCellStyle.BackColor
            .DefaultCellStyle.SelectionForeColor = .DefaultCellStyle.ForeColor
            ' All cells, including the row captions, are right-aligned.
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Header
            .Columns.Add("Parameter", " ")
            ' Fourteen columns in all: the caption column plus one for each MonthArray index 0
            ' through 12.
            For i As Integer = 0 To 12
                .Columns.Add(MonthArray.MonthAbbrev(i), MonthArray.MonthAbbrev(i))
            Next
            For Each column As DataGridViewColumn In grid.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With

        ' One fourteen-slot array is reused for every row; slot 0 is the caption and slots 1 to 13
        ' map to indexes 0 to 12.
        Dim values(13) As String
        values(0) = "Current Peak Demand (kW)"
        For i As Integer = 0 To 12
            ' Peak demand is formatted with one decimal, for example 42.37 becomes "42.4".
            values(i + 1) = Format(_AkWarmProject.EnergyCalculator.FuelSummary.ElectricPeakDemandKWbyMonth()(i), "#0.0")
        Next
        grid.Rows.Add(values)

        values(0) = "Retrofit Peak Demand (kW)"
        For i As Integer = 0 To 12
            values(i + 1) = Format(_AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.ElectricPeakDemandKWbyMonth()(i), "#0.0")
        Next
        grid.Rows.Add(values)

        ' The rate is nullable; if DemandCharge is Nothing, the comparison below is Nothing, which
        ' If treats as False, so no charge rows are added.
        Dim ElectricRate As Single? = _
            _AkWarmProject.Bldg.BldgInputs.FuelPrices.Find(Function(x) x.FuelType = EnergyUtil.FuelType.Electric).Utility.DemandCharge
        If ElectricRate > 0 Then
            values(0) = "Current Demand Charges"
            Dim total As Double = 0
            Dim value As Double?
            ' Charge rows fill only indexes 1 to 12; slot 1, the index-0 column, is then
            ' overwritten with the sum of those twelve, for example a rate of 15 on 40 kW each
            ' month gives $600 per cell and $7,200 in slot 1.
            For i As Integer = 1 To 12
                values(i + 1) = Format(ElectricRate * _AkWarmProject.EnergyCalculator.FuelSummary.ElectricPeakDemandKWbyMonth()(i), "C0")
                value = total + ElectricRate * _AkWarmProject.EnergyCalculator.FuelSummary.ElectricPeakDemandKWbyMonth()(i)
                total = value
            Next
            ' "C0" formats as currency with no decimals in the current culture.
            values(1) = Format(total, "C0")
            grid.Rows.Add(values)

            values(0) = "Retrofit Demand Charges"
            total = 0
            For i As Integer = 1 To 12
                values(i + 1) = Format(ElectricRate * _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.ElectricPeakDemandKWbyMonth()(i), "C0")
                value = total + ElectricRate * _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.ElectricPeakDemandKWbyMonth()(i)
                total = value
            Next
            values(1) = Format(total, "C0")
            grid.Rows.Add(values)
        End If

        grid.Size = WholeGridSize(grid)
        ' These three names are looked up in ResizeGridPanels and must stay in step with it.
        grid.Name = "GridControl"

        Dim pnl As New Panel
        With pnl
            .BackColor = System.Drawing.Color.White

            Dim lbl As New Label
            .Controls.Add(lbl)
            lbl.Text = "Electrical Demands"
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.Location = New Point(0, 0)
            With lbl
                ' The label first takes the panel's default width; ResizeGridPanels later sets it
                ' to the grid's width once the grid is laid out.
                .Width = pnl.ClientRectangle.Width
                .Name = "PanelLabel"
            End With

            .Controls.Add(grid)
            ' The grid sits below the label, separated by the label's bottom margin plus the
            ' grid's top margin.
            grid.Location = New Point(0, lbl.Bottom + lbl.Margin.Bottom + grid.Margin.Top)
            .Name = "ElectricalDemandsPanel"
        End With

        Return pnl
    End Function

    ''' <summary>
    ''' Finds the electrical demand panel by name and, when its grid no longer matches its
    ''' whole-grid size or the label is not as wide as the grid, resizes the grid, matches the label
    ''' and refits the panel.
    ''' </summary>
    Private Sub ResizeGridPanels()
        With FlowLayoutPanelSummaryGraphs
            For Each ctrl As Object In .Controls
                If ctrl.Name = "ElectricalDemandsPanel" Then
                    Dim pnl As Panel = CType(ctrl, Panel)
                    Dim grid As DataGridView = CType(pnl.Controls("GridControl"), DataGridView)
                    Dim lbl As Label = CType(pnl.Controls("PanelLabel"), Label)
                    ' WholeGridSize is called in this test and again on the next line; both calls
                    ' also auto-resize the grid's columns.
                    If grid.Size <> WholeGridSize(grid) OrElse lbl.Width <> grid.Width Then
                        grid.Size = WholeGridSize(grid)
                        lbl.Width = grid.Width
                        ' AutoSize is switched off and back on with GrowAndShrink so the panel
                        ' refits around the resized grid and label, shrinking as well as growing.
                        pnl.AutoSize = False
                        pnl.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
                        pnl.AutoSize = True
                        pnl.Invalidate(True)
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' The size that shows every row and column of a grid. Mono's grid gives its present size as
    ''' its PreferredSize (and 0 as its columns' width), so the size is summed from the columns,
    ''' sized to their cells, and the rows.
    ''' </summary>
    Private Shared Function WholeGridSize(ByVal grid As DataGridView) As Size
        ' Resizes the grid's own columns to their cells, so calling this changes the grid as well
        ' as measuring it.
        grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        ' Only visible columns and visible rows are counted, headers are included only when shown,
        ' and 2 pixels are added in each direction.
        Return New Size(grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Sum(Function(c) c.Width) + If(grid.RowHeadersVisible, grid.RowHeadersWidth, 0) + 2,
                        grid.Rows.GetRowsHeight(DataGridViewElementStates.Visible) + If(grid.ColumnHeadersVisible, grid.ColumnHeadersHeight, 0) + 2)
    End Function

    Private Sub InitializeActualVsModeled(ByVal pAkWarmProject As ProjectComm)
        ActualVsModeledControl1.InitializeActualVsModeled(pAkWarmProject)
    End Sub

    ''' <summary>
    ''' Opens a chosen Excel file as a template for a new workbook, fills it from the building data
    ''' and brings Excel to the front.
    ''' </summary>
    Private Sub ButtonExcelOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExcelOut.Click
        Dim ofd As New OpenFileDialog
        ofd.Title = "Select an Excel File to use as a Template"
        ofd.Multiselect = False
        ofd.InitialDirectory = _CustomDir
        ofd.Filter = "Excel Files (*.xl*)|*.xl*|All Files (*.*)|*.*"
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fname As String = ofd.FileName
            _CustomDir = IO.Path.GetDirectoryName(fname)

            Dim xlApp As Object
            Try
                ' GetObject without a path attaches to an Excel instance that is already running;
                ' only when that fails is a new one started.
                xlApp = GetObject(, "Excel.Application")
            Catch ex As Exception
                Try
                    xlApp = CreateObject("Excel.Application")
                Catch ex2 As Exception
                    MsgBox("Microsoft Excel must be installed to perform this task.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            End Try

            ' Excel is made visible before the template is opened, so it stays open even if the
            ' chosen file is then rejected.
            xlApp.Visible = True
            Dim xlWb As Object
            Try
                ' Workbooks.Add with a template creates a new unsaved workbook based on the file
                ' and leaves the file itself unchanged.
                xlWb = xlApp.Workbooks.Add(Template:=fname)
            Catch ex As Exception
                MsgBox("The file you selected is not a valid Excel File.", MsgBoxStyle.Exclamation, "Invalid File")
                Exit Sub
            End Try
            ' The project's file name is passed under the key "filename" for FillExcelWorkbook to
            ' place in the workbook.
            Dim fillValues As New Dictionary(Of String, String)
            fillValues.Add("filename", AkWarmProject.FileName)
            AkWarmProject.Bldg.FillExcelWorkbook(xlWb, fillValues)
            xlWb.Activate()
            Try
                ' Activation by window title can fail; the failure is ignored because the workbook
                ' has already been filled.
                AppActivate("Microsoft Excel")
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Writes a clone of the project as UTF-8 XML with image data emptied, showing a wait cursor
    ''' while it works.
    ''' </summary>
    Private Sub ButtonXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXML.Click
        Dim sfd As New SaveFileDialog
        sfd.Title = "Export AkWarm file as XML"
        sfd.InitialDirectory = _CustomDir
        ' The suggested name is the project's file name, including any extension it has, with
        ' ".xml" appended.
        sfd.FileName = IO.Path.GetFileName(AkWarmProject.FileName) & ".xml"
        sfd.DefaultExt = ".xml"
        sfd.AddExtension = True
        sfd.Filter = "XML Files (*.xml)|*.xml"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Dim fname As String = sfd.FileName
            _CustomDir = IO.Path.GetDirectoryName(fname)
            Try
                ' Working on a clone keeps the blanked image data out of the open project.
                Dim exportableProject As ProjectComm = AkWarmProject.Clone
                ' Bytes(0) declares a one-element array, so each image link ends up holding a
                ' single zero byte instead of its picture.
                Dim Bytes(0) As Byte
                For Each Image As ImageLink In exportableProject.Bldg.BldgInputs.ImageLinks
                    Image.ImageByteArr = Bytes
                Next
                ' A UTF8Encoding made with no arguments writes no byte-order mark, and False
                ' overwrites any existing file.
                Using sw As New IO.StreamWriter(fname, False, New System.Text.UTF8Encoding())
                    sw.Write(exportableProject.ToXML_UTF8())
                    sw.Close()
                End Using
            Catch ex As Exception
                MsgBox("An error occurred writing the file.", MsgBoxStyle.Exclamation, "File Error")
            Finally
                ' The cursor is restored in Finally, so it resets whether the write succeeded or
                ' failed.
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only EnergyCalcTest is wired to the button; the other test routines below are not called
    ''' from this file.
    ''' </summary>
    Private Sub ButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTest.Click
        EnergyCalcTest()
    End Sub

    ''' <summary>
    ''' Shows the same merged, de-duplicated fuel list as FuelUseSummaryGrid in a message box, with
    ''' existing and retrofit use separated by a tab.
    ''' </summary>
    Private Sub FuelSummaryTest()
        Dim fuelTypeList As List(Of AkWarmCalc.EnergyUtil.FuelType) = _AkWarmProject.EnergyCalculator.FuelSummary.FuelsPresent
        fuelTypeList.AddRange(_AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.FuelsPresent)
        fuelTypeList = fuelTypeList.Distinct.ToList

        Dim message As New StringBuilder
        For Each type As AkWarmCalc.EnergyUtil.FuelType In fuelTypeList
            Dim fuelData As AkWarmCalc.EnergyUtil.FuelDataStruct = AkWarmCalc.EnergyUtil.FuelData(type)
            message.AppendLine(fuelData.Name & ": " &
                               _AkWarmProject.EnergyCalculator.FuelSummary.AnnualFuelUse(type, AkWarmCalc.BuildingEnergyUse.FuelUsageUnit.PurchasedUnits).
                                ToString("N" & fuelData.UnitsDecDigits) & " " & fuelData.Unit & vbTab &
                               _AkWarmProject.ImprovementAnalyzer.ImprovedCalc.FuelSummary.AnnualFuelUse(type, AkWarmCalc.BuildingEnergyUse.FuelUsageUnit.PurchasedUnits).
                                ToString("N" & fuelData.UnitsDecDigits) & " " & fuelData.Unit)
        Next
        MsgBox(message.ToString, MsgBoxStyle.OkOnly, "Fuel Use")
    End Sub

    ''' <summary>
    ''' Collects diagnostic values for the existing building into a DebugDialog and shows it
    ''' modally.
    ''' </summary>
    Private Sub EnergyCalcTest()
        Dim energyCalc As EnergyCalcComm = _AkWarmProject.EnergyCalculator
        ' These calls run calculations whose return values are discarded; only the values passed
        ' to AddMessage are shown.
        energyCalc.CostByComponent()
        energyCalc.FuelSummary.CO2lbs()
        Dim improvements As ImprovementAnalyzerComm = _AkWarmProject.ImprovementAnalyzer

        Dim debugDlg As New DebugDialog
        Dim cityID As Integer = energyCalc.Building.ReferenceCity
        Dim refCity As AkWarmEnergyLibraryEntities.City = _
            EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.City)(cityID)
        debugDlg.AddMessage("Reference City", refCity.Name)

        energyCalc.DesignHeatLoss(0.82, 0.25)

        ' The average electric price is annual electric cost divided by annual kWh, for example
        ' 12,000 / 80,000 = 0.15, shown as "$0.150/kWh".
        Dim electricPrice As Single =
            energyCalc.FuelSummary.AnnualEnergyCost(
                EnergyUtil.FuelType.Electric) /
            energyCalc.FuelSummary.AnnualFuelUse(
                EnergyUtil.FuelType.Electric, BuildingEnergyUse.FuelUsageUnit.PurchasedUnits)
        debugDlg.AddMessage("Electric Price", _
                            String.Format("{0:$0.000}/kWh", electricPrice))
        debugDlg.AddMessage("Degree Days", String.Format("{0:#,##0}", energyCalc.Wx.HeatingDegreeDays))

        debugDlg.AddMessage("Annual Cost", energyCalc.FuelSummary.AnnualEnergyCost)
        debugDlg.AddMessage("Fuel Use", energyCalc.FuelSummary.FuelUseDetail.DebugSuperShort)
        debugDlg.AddMessage("Avg Occup. Htg Temp", _
            energyCalc.Building.BldgSpaceList.OccupiedHeatingTempAvg.ToString)

        debugDlg.AddMessage("Net Vent Flow", _
            energyCalc.Building.VentSysPrePost.ExistingSystem.FlowRateNet().Debug)
        debugDlg.AddMessage("Flow * Heat Recovery", _
            energyCalc.Building.VentSysPrePost.ExistingSystem.FlowTimesRecovery().Debug)
        debugDlg.AddMessage("Max Flow Needing Heat", _
            energyCalc.Building.VentSysPrePost.ExistingSystem.FlowRequiringHeatMax().Debug)

        ' PV is called with 5 and followed by a line break in the dialog.
        debugDlg.AddMessage("PV over 5 years", energyCalc.FuelSummary.PV(5).ToString & vbCrLf)

        debugDlg.AddMessage("Peak Demand, kW", _
            energyCalc.FuelSummary.ElectricPeakDemandKWbyMonth.Debug)

        debugDlg.AddMessage("Improvements", improvements.Improvements.Debug)

        debugDlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Overwrites every space's PercentPerimeter in the open project's inputs with 80,
    ''' recalculates, and prints index 8 of the hourly sensible and latent gains for the perimeter
    ''' zone.
    ''' </summary>
    Private Sub GainTest()
        Dim BI As BuildingInputs = _AkWarmProject.Bldg.BldgInputs

        For Each space As BldgSpace In BI.BldgSpaceList
            space.PercentPerimeter = 80
        Next
        BI.BldgSpaceList.Calculate()
        BI.BldgSpaceList.HourlySensibleHeatGain().Item(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone).
            Month(8).DebugPrintValues()
        BI.BldgSpaceList.HourlyLatentHeatGain().Item(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone).
            Month(8).DebugPrintValues()
    End Sub

    ''' <summary>
    ''' Recalculates the spaces and reads a building UA from an input box into every slot of a
    ''' MonthArray; CSng throws if the entry is empty or not a number.
    ''' </summary>
    Private Sub TempTest()
        Dim BI As BuildingInputs = _AkWarmProject.Bldg.BldgInputs
        BI.BldgSpaceList.Calculate()
        Dim Wx As New Weather(BI.ReferenceCity)
        Dim UA As New MonthArray(True)
        UA.SetAllValues(CSng(InputBox("Total Building UA", "", "")))

    End Sub

    ''' <summary>
    ''' Sets every space to 100 percent perimeter in the open project's inputs, then runs the
    ''' infiltration and existing ventilation calculations and prints index 8 of their hourly
    ''' results.
    ''' </summary>
    Private Sub InfilVentTest()
        Dim BI As BuildingInputs = _AkWarmProject.Bldg.BldgInputs
        For Each space As BldgSpace In BI.BldgSpaceList
            space.PercentPerimeter = 100
        Next
        BI.BldgSpaceList.Calculate()
        Dim InfilTemp As MonthArray = BI.BldgSpaceList.SimpleHeatingTempAvg
        Dim InfilArea As Single = 0
        Dim summaryArea As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory) = _
            BI.ShellComponents.DetailedAreaSummary
        ' The infiltration area sums the below-grade wall, above/below wall, floor and above-grade
        ' wall categories across every indoor-temperature value.
        For Each IndoorTemp As Object In [Enum].GetValues(GetType(ShellComponent.IndoorTemp))
            InfilArea += summaryArea(IndoorTemp)(AkWarmCalc.ShellComponentList.AreaCategory.BlwWall) + _
                         summaryArea(IndoorTemp)(AkWarmCalc.ShellComponentList.AreaCategory.AbBlwWall) + _
                         summaryArea(IndoorTemp)(AkWarmCalc.ShellComponentList.AreaCategory.Floor) + _
                         summaryArea(IndoorTemp)(AkWarmCalc.ShellComponentList.AreaCategory.AbWall)
        Next

        Dim Wx As New Weather(BI.ReferenceCity)
        ' Infiltration is computed from the spaces' average heating temperature, the reference
        ' city's weather and that summed area, then passed to the existing ventilation system.
        Dim infiltration As MonthArray = BI.AirLeakageInfo.CalculateInfiltration(InfilTemp, Wx, InfilArea)

        BI.VentSysPrePost.ExistingSystem.Calculate(infiltration)
        BI.VentSysPrePost.ExistingSystem.FlowRateNet()
        BI.VentSysPrePost.ExistingSystem.FlowTimesRecovery()
        BI.VentSysPrePost.ExistingSystem.HourlyFuelUse() _
            .Item(EnergyCalcComm.EndUses.Ventilation_Fans).Item(EnergyUtil.FuelType.Electric) _
            .Month(8).DebugPrintValues()
        BI.VentSysPrePost.ExistingSystem.HourlySensibleHeatGain() _
            .Item(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone) _
            .Month(8).DebugPrintValues()
        BI.VentSysPrePost.ExistingSystem.HourlyLatentHeatGain() _
            .Item(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone) _
            .Month(8).DebugPrintValues()
    End Sub

End Class
