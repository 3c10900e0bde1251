Imports AkWarmCalc
Imports AkWarmReporting

''' <summary>
''' Results of a home calculation (CalcResults): a summary of the rating, costs and fuel use, the
''' improvement options (CalculationResultsImprovementsControl2), actual against modeled use
''' (ActualVsModeledControl, ActualUsagesCalibrationControl) and the residential reports.
''' </summary>
Public Class CalculationResultsControl
    Inherits UserControl

    ''' <summary>Raised with the message when the results cannot be shown.</summary>
    Public Event CalculationError(ByVal message As String)

    ''' <summary>
    ''' Each results page is placed on its own tab by AddPage, and the tab control fills this
    ''' control.
    ''' </summary>
    Private ReadOnly TabControlResults As New TabControl With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' The summary grid is read-only and is refilled by ShowSummary each time CalcResults is set.
    ''' </summary>
    Private ReadOnly DataGridViewSummary As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = SystemColors.Window, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents CalculationResultsImprovementsControl As New CalculationResultsImprovementsControl2 With {.Dock = DockStyle.Fill}
    Friend WithEvents ActualVsModeledControl1 As New ActualVsModeledControl With {.Dock = DockStyle.Fill}
    Friend WithEvents ActualUsagesCalibrationControl1 As New ActualUsagesCalibrationControl With {.Dock = DockStyle.Fill}
    Friend WithEvents ReportListControlResidential As New ReportListControl With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' This is the backing field for CalcResults. It keeps the last controller that was assigned,
    ''' including Nothing.
    ''' </summary>
    Private _CalcResults As CalcController

    Public Sub New()
        DataGridViewSummary.Columns.Add("Item", "Result")
        DataGridViewSummary.Columns.Add("Value", "Value")
        ' Column 1 is the Value column. Right alignment lines up the formatted numbers that
        ' ShowSummary writes.
        DataGridViewSummary.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The order of these AddPage calls sets the tab order, with Summary first.
        AddPage("Summary", DataGridViewSummary)
        AddPage("Improvements", CalculationResultsImprovementsControl)
        AddPage("Actual vs. Modeled", ActualVsModeledControl1)
        AddPage("Calibration", ActualUsagesCalibrationControl1)
        AddPage("Reports", ReportListControlResidential)
        Controls.Add(TabControlResults)
    End Sub

    ''' <summary>
    ''' The content keeps its own Dock setting, and each content here is built with Fill, so it
    ''' fills the new page.
    ''' </summary>
    Private Sub AddPage(title As String, content As Control)
        Dim tp As New TabPage(title)
        tp.Controls.Add(content)
        TabControlResults.TabPages.Add(tp)
    End Sub

    ''' <summary>The calculation whose results are shown; setting it rebuilds every page.</summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property CalcResults As CalcController
        Get
            Return _CalcResults
        End Get
        Set(value As CalcController)
            ' The value is stored before the Nothing check. Assigning Nothing clears the getter
            ' but leaves every page showing the previous results.
            _CalcResults = value
            If value Is Nothing Then Return
            ' The pages are filled one after another. If a step throws, the pages before it
            ' already show the new results and the later ones keep the old ones.
            Try
                Dim proj = value.Proj
                ShowSummary(proj)
                ' The improvements page is handed the controller's ImprovementCalculator, not the
                ' project.
                CalculationResultsImprovementsControl.ImprovementAnalyzer = value.ImprovementCalculator
                ActualVsModeledControl1.InitializeActualVsModeled(proj)
                ActualUsagesCalibrationControl1.Initialize(proj)
                ' Most reports are built from the project. The checklist and combustion safety
                ' reports take proj.Hm.HmInputs, and RenewablesReport takes the controller itself.
                Dim reports As New List(Of AkWarmReport) From {
                    New ReportImprovementsWord_Rate(proj), New ReportImprovementsWord_Wx(proj), New ReportEnergyRating(proj),
                    New PUR101(proj), New BEES_ChecklistReport(proj.Hm.HmInputs), New CombustionSafetyFailureReport(proj.Hm.HmInputs),
                    New LightsAndAppliancesSummaryReport(proj), New RenewablesReport(value)}
                ReportListControlResidential.Reports = reports
                ' The rated home carries its certificate as a picture, saved with the project.
                proj.Hm.EnergyRatingCertificate = New EnergyRatingExporter(New ReportEnergyRating(proj)).ExportToPNG()
                ' Visible is set only once every step above has finished without an exception.
                Visible = True
            Catch ex As Exception
                ' Only the message is passed on; the exception is not rethrown.
                RaiseEvent CalculationError(ex.Message)
            End Try
        End Set
    End Property

    Private Sub ShowSummary(proj As Project)
        Dim rows As DataGridViewRowCollection = DataGridViewSummary.Rows
        ' Rows are cleared first, so a new calculation replaces the old summary instead of adding
        ' to it.
        rows.Clear()
        Dim rate = proj.Hm.RateResults
        ' Each section appears only when its results exist. If RateResults is Nothing, no rating
        ' rows are shown.
        If rate IsNot Nothing Then
            rows.Add("Rating Points", rate.RatingPoints.ToString("0.0"))
            rows.Add("Rating Stars", rate.RatingStars.ToString("0.0"))
            ' In VB, Nothing = "" is True, so the row is skipped when the messages are either
            ' Nothing or empty.
            If rate.RatingMessages <> "" Then rows.Add("Rating Messages", rate.RatingMessages)
        End If
        Dim energy = proj.Hm.EnrgResults
        If energy IsNot Nothing Then
            ' "$#,##0" rounds to whole dollars and adds group separators, so 1234.6 becomes
            ' "$1,235".
            rows.Add("Annual Energy Cost", energy.EnergyCost.ToString("$#,##0"))
            ' The leading spaces indent the end-use costs under the total.
            rows.Add("  Space Heating", energy.CostByEndUse.Space.ToString("$#,##0"))
            rows.Add("  Water Heating", energy.CostByEndUse.DHW.ToString("$#,##0"))
            rows.Add("  Lights and Appliances", energy.CostByEndUse.Appliances.ToString("$#,##0"))
            rows.Add("  Cooling", energy.CostByEndUse.Cooling.ToString("$#,##0"))
            rows.Add("  Renewables", energy.CostByEndUse.Renewables.ToString("$#,##0"))
            rows.Add("CO2, lbs/year", energy.CO2.ToString("#,##0"))
            rows.Add("Design Heat Loss, Btu/hr", energy.DesignHeatLossMainHome.ToString("#,##0"))
            ' One decimal place is kept, so 85.26 becomes "85.3".
            rows.Add("Annual Heating Load, MMBtu", energy.AnnualHeatingLoad.ToString("#,##0.0"))
            If energy.EnergyMessages <> "" Then rows.Add("Messages", energy.EnergyMessages)
        End If
    End Sub
End Class
