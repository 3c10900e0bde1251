' Two printable reports, each drawing a single page onto the G surface inherited from
' PrintableReport. Each PrintPage calls the base handler first, then moves a StringDrawer cursor
' down the page by setting CurY, calling IncrementLine or passing explicit x positions. The cost
' report prints data handed to its constructor: a client block, an optional note, a prebuilt bar
' graph and dollar totals. The energy flows report reads everything from one EnergyCalc: a
' twelve-month table, annual totals in MMBtu, design loads and a version footer.
Imports System.Drawing.Printing
Imports AkWarmCalc

Public Class ReportCostByComponent
    Inherits PrintableReport
    Public Overrides ReadOnly Property Description As String
        Get
            Return "A report showing the Cost by Component graph."
        End Get
    End Property
    Public Overrides ReadOnly Property Title As String
        Get
            Return "Cost by Component Report"
        End Get
    End Property

    Private _EnergyCalc As EnergyCalc
    Private _CostByCompGraph As BarGraph
    Private _TotalCost As Single
    Private _SavingsToBase As Single
    Private _Note As String

    ''' <summary>
    ''' Only stores the arguments; nothing is drawn or computed until printing, so the objects
    ''' passed in are read at that later time.
    ''' </summary>
    Public Sub New(EnergyCalculator As EnergyCalc, CostByCompGraph As BarGraph, TotalCost As Single, SavingsToBase As Single, Note As String)
        _EnergyCalc = EnergyCalculator
        _CostByCompGraph = CostByCompGraph
        _TotalCost = TotalCost
        _SavingsToBase = SavingsToBase
        _Note = Note
    End Sub

    Protected Overrides Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        ' The base handler runs before any drawing on G.
        MyBase.PrintPage(sender, e)


        Dim areaFont As New Font("Arial", 0.3, FontStyle.Bold, GraphicsUnit.Inch)
        Dim sd As New StringDrawer(Me.G, areaFont)
        sd.Alignment = StringAlignment.Center
        sd.CurY = 1
        sd.CurX = 4.25

        sd.Draw("Cost by Component")
        sd.IncrementLine(2)


        ' Labels start at x = 1 and their values start at this column, so values line up under
        ' each other.
        Dim x = 1.8F
        sd.Alignment = StringAlignment.Near

        Dim hasSeveralSeries As Boolean
        With _EnergyCalc.Home
            sd.CurFont = New System.Drawing.Font("Arial", 0.15, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Inch)
            sd.Draw("Client:  ", 1)
            sd.Draw(.ClientString, FontStyle.Regular, x)

            sd.IncrementLine(1)
            sd.Draw("Home at:  ", FontStyle.Bold, 1)
            sd.Draw(.HomeAddr, FontStyle.Regular, x)

            sd.IncrementLine(1)
            sd.Draw(.HomeCity + ", " + .HomeState + "  " + .HomeZip, x)

        End With

        ' A nonzero length converts to True, so a note of only spaces is skipped. The note must
        ' not be Nothing, because Trim is called on it.
        If _Note.Trim.Length Then
            sd.IncrementLine(2)
            sd.Draw("Note:  ", FontStyle.Bold, 1)
            sd.Draw(_Note, FontStyle.Regular)
        End If

        sd.IncrementLine(3)
        ' The graph is drawn 6.5 wide with its left edge at 1 and its top at the cursor, but it
        ' does not move the StringDrawer cursor.
        _CostByCompGraph.Draw(G, 6.5, 1, sd.CurY)
        hasSeveralSeries = (_CostByCompGraph.Series.Count > 1)
        ' The cursor is moved past the graph by hand, further when there is more than one series:
        ' from CurY 5 it goes to 9.2 rather than 8.8.
        sd.CurY += IIf(hasSeveralSeries, 4.2, 3.8)
        sd.Draw("Total Annual Energy Cost including Lights/Appliances (not shown above):  ", FontStyle.Regular, 1)
        sd.Draw(Format(_TotalCost, "$#,##0"), FontStyle.Regular)

        ' The savings line is printed only when the graph has several series.
        If (hasSeveralSeries) Then
            sd.IncrementLine(1)
            sd.Draw("Savings relative to Base Case:  ", FontStyle.Regular, 1)
            sd.Draw(Format(_SavingsToBase, "$#,##0"), FontStyle.Regular)
        End If
    End Sub
End Class

Public Class ReportEnergyFlows
    Inherits PrintableReport

    Private mEnergyCalc As EnergyCalc

    Public Overrides ReadOnly Property Title As String
        Get
            Return "Heating Energy Flows Report"
        End Get
    End Property

    Public Overrides ReadOnly Property Description() As String
        Get
            Return "Shows monthly losses and gains for the home and estimates the design heating load."
        End Get
    End Property

    Public Sub New(ByVal EnergyCalculator As EnergyCalc)
        mEnergyCalc = EnergyCalculator
    End Sub

    Protected Overrides Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.PrintPage(sender, e)

        Dim areaFont As New Font("Arial", 0.3, FontStyle.Bold, GraphicsUnit.Inch)
        Dim sd As New StringDrawer(Me.G, areaFont)
        sd.Alignment = StringAlignment.Center
        sd.CurY = 1
        sd.CurX = 4.25

        sd.Draw("AkWarm Heating Energy Flows Report")
        sd.IncrementLine(2)


        Dim x = 2.3F

        sd.Alignment = StringAlignment.Near

        With mEnergyCalc.Home
            sd.CurFont = New System.Drawing.Font("Arial", 0.15, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Inch)
            sd.Draw("Client:  ", 1.5F)
            sd.Draw(.ClientString, FontStyle.Regular, x)

            sd.IncrementLine(1)
            sd.Draw("Home at:  ", FontStyle.Bold, 1.5)
            sd.Draw(.HomeAddr, FontStyle.Regular, x)

            sd.IncrementLine(1)
            sd.Draw(.HomeCity + ", " + .HomeState + "  " + .HomeZip, x)

        End With

        ' Column x positions are right edges spaced ColW apart: CountX 2.2, HrsX 2.9, LossX 3.6
        ' and so on up to InfilX 7.1. Headers are centred at x − Hf (0.245), which places them
        ' over the right-aligned numbers.
        Dim ColW = 0.7F
        Dim Hf = ColW * 0.35F

        Dim CountX = 1.5F + colW
        Dim HrsX = CountX + ColW
        Dim LossX = HrsX + ColW
        Dim IntX = LossX + ColW
        Dim UsefulIntX = IntX + ColW
        Dim SolarX = UsefulIntX + ColW
        Dim UsefulSolX = SolarX + ColW
        Dim InfilX = UsefulSolX + ColW

        sd.IncrementLine(2)
        sd.Draw("Energy Flows below are in Btu/hour", FontStyle.Bold Or FontStyle.Italic, 1.5)

        sd.IncrementLine(1.5)

        sd.Alignment = StringAlignment.Center
        sd.Draw("Gross", FontStyle.Bold, LossX - Hf)
        sd.Draw("Gross", IntX - Hf)
        sd.Draw("Useable", UsefulIntX - Hf)
        sd.Draw("Gross", SolarX - Hf)
        sd.Draw("Useable", UsefulSolX - Hf)
        sd.Draw("Natural", InfilX - Hf)

        sd.IncrementLine(1)
        sd.Draw("Month", CountX - Hf)
        sd.Draw("Hours", HrsX - Hf)
        sd.Draw("Loss", LossX - Hf)
        sd.Draw("Internal", IntX - Hf)
        sd.Draw("Internal", UsefulIntX - Hf)
        sd.Draw("Solar", SolarX - Hf)
        sd.Draw("Solar", UsefulSolX - Hf)
        sd.Draw("Infil cfm", InfilX - Hf)

        sd.IncrementLine(1.5)

        ' The rule under the headers runs from 1.5 to the last column's right edge, 0.05 above the
        ' first data row.
        G.DrawLine(New Pen(Color.Black, 0.015F), 1.5F, sd.CurY - 0.05F, InfilX, sd.CurY - 0.05F)

        ' The loop reads these arrays and the calculation arrays below at indexes 1 to 12, one per
        ' month.
        Dim Mon = MonthArray.MonthAbbrev
        Dim Hrs = MonthArray.HoursInMonth

        Dim Loss = mEnergyCalc.LossGr.Total
        Dim IntG = mEnergyCalc.IntGainGr
        Dim IntN = mEnergyCalc.IntGainNet
        Dim SolG = mEnergyCalc.SolarGr.Total
        Dim SolN = mEnergyCalc.SolarNet
        Dim InfCfm = mEnergyCalc.NatInfil

        sd.CurFont = New System.Drawing.Font(sd.CurFont, FontStyle.Regular)

        ' DrawNum formats numbers with this pattern, giving whole numbers with thousands
        ' separators.
        sd.NumFormat = "#,##0"

        For i As Integer = 1 To 12

            sd.Alignment = StringAlignment.Center
            sd.Draw(Mon(i), CountX - Hf)

            sd.Alignment = StringAlignment.Far
            sd.DrawNum(Hrs(i), HrsX)
            sd.DrawNum(Loss(i), LossX)
            sd.DrawNum(IntG(i), IntX)
            sd.DrawNum(IntN(i), UsefulIntX)
            sd.DrawNum(SolG(i), SolarX)
            sd.DrawNum(SolN(i), UsefulSolX)
            sd.DrawNum(InfCfm(i), InfilX)

            sd.IncrementLine(1)

        Next

        ' With automatic increments on, each Draw moves down a line. That is why the consecutive
        ' Draw calls at 1.5 stack instead of overwriting each other.
        sd.AutoIncrementLine = True

        sd.IncrementLine(1)

        sd.Alignment = StringAlignment.Near

        sd.Draw("Annual Energy Flows", FontStyle.Bold, 1.5)
        sd.IncrementLine(0.5)
        ' Dividing the annual total by 1,000,000 converts Btu to MMBtu, so 85,000,000 prints as
        ' 85.0.
        sd.Draw(String.Format("Gross Loss:  {0:#,##0.0} MMBtu", Loss.TotalHourly / 1000000), FontStyle.Regular, 1.5)
        sd.IncrementLine(0.5)
        sd.Draw(String.Format("Gross Internal:  {0:#,##0.0} MMBtu", IntG.TotalHourly / 1000000), 1.5F)
        sd.Draw(String.Format("Useable Internal:  {0:#,##0.0} MMBtu", IntN.TotalHourly / 1000000), 1.5F)
        ' Utilization is useable divided by gross, for example 12 MMBtu of 20 gives 0.600. A zero
        ' gross yields 1.0 instead. IIf evaluates both branches, so the division still runs, but
        ' its result is discarded.
        Dim Util As Single = IIf(IntG.TotalHourly <> 0, IntN.TotalHourly / IntG.TotalHourly, 1.0F)
        sd.Draw(String.Format("Internal Utilization:  {0:0.000}", Util), 1.5F)
        sd.IncrementLine(0.5)
        sd.Draw(String.Format("Gross Solar:  {0:#,##0.0} MMBtu", SolG.TotalHourly / 1000000), 1.5F)
        sd.Draw(String.Format("Useable Solar:  {0:#,##0.0} MMBtu", SolN.TotalHourly / 1000000), 1.5F)
        Util = IIf(SolG.TotalHourly <> 0, SolN.TotalHourly / SolG.TotalHourly, 1.0F)
        sd.Draw(String.Format("Solar Utilization:  {0:0.000}", Util), 1.5F)
        sd.IncrementLine(0.5)
        ' Net load is gross loss minus the useable internal and useable solar gains.
        sd.Draw(String.Format("Net Heat Load:  {0:#,##0.0} MMBtu", (Loss.TotalHourly - IntN.TotalHourly - SolN.TotalHourly) / 1000000), 1.5F)

        Dim lns = mEnergyCalc.DesignSpaceHeatingLoad()

        sd.IncrementLine(1)
        sd.Draw("Design Heat Load", FontStyle.Bold, 1.5)
        sd.IncrementLine(0.5)
        sd.Draw("See the 'Design Heat Loss Report' for detailed information on heating system sizing.", FontStyle.Italic, 1.5)
        ' Automatic increments are turned off so that each label, its right-aligned number at 3.25
        ' and its units at 4 share one line.
        sd.AutoIncrementLine = False
        sd.Draw("Main Home:", FontStyle.Regular, 1.5)
        sd.Alignment = StringAlignment.Far
        ' FormatNumber is called with zero decimals and digit grouping on, so 42,317.6 prints as
        ' 42,318.
        sd.Draw(FormatNumber(lns.MainHomeLoads.TotalLoad, 0, , , True), 3.25F)
        sd.Draw("Btu/hour", 4)

        sd.IncrementLine(1)
        sd.Alignment = StringAlignment.Near
        sd.Draw("Garage:", 1.5F)
        sd.Alignment = StringAlignment.Far
        sd.Draw(FormatNumber(lns.GarageLoads.TotalLoad, 0, , , True), 3.25F)
        sd.Draw("Btu/hour", 4)

        sd.IncrementLine(1)
        ' The version info is set to the current values only to print the footer line.
        Dim vc As New VersionInfo()
        vc.SetToCurrent()
        sd.IncrementLine(1)
        sd.Alignment = StringAlignment.Near
        sd.CurFont = New System.Drawing.Font("Arial", 0.12, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Inch)
        sd.Draw(String.Format("AkWarmCalc ver. {0}, Energy Library ver. {1:M/d/yyyy}", vc.AkWarmCalcVersion, vc.LibraryVersion), 1.5F)

        ' The whole report fits on one page, so printing stops here.
        e.HasMorePages = False
    End Sub



End Class
