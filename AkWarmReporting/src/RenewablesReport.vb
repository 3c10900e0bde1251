' Builds an HTML report that sets monthly space-heating, hot-water and electricity loads beside
' renewable production for the rated home. The constructor keeps the CalcController, and
' GenerateHtml reads client details from the project's home inputs. It then asks three private
' functions for DataTables and renders them with one shared set of column widths. Each table has a
' label column plus 13 value columns, indexes 0 to 12, whose values are hourly Btu rates times
' hours divided by the electric Btu-per-unit figure. Two of the functions first overwrite slot 0
' of the calculator's arrays, so building the report changes shared calculation state.
Imports AkWarmCalc

Public Class RenewablesReport
    Inherits HtmlReport

    Dim AkWarmCalcs As CalcController

    Public Sub New(Calcs As CalcController)
        MyBase.New("Renewables Report", "Shows information needed for modeling renewables.")
        AkWarmCalcs = Calcs
    End Sub

    Private ReadOnly Property HomeInputs() As HomeInputs
        Get
            ' Read on every access, so the values come from whatever project the controller holds
            ' at call time.
            Return AkWarmCalcs.Proj.Hm.HmInputs
        End Get
    End Property

    Public Overrides Sub GenerateHtml()
        Me.AddMainTitle("AkWarm Renewables Report", False)
        Me.AddSectionTitle("General")
        Me.AddLabelAndValue("Date of Reporting:", DateTime.Now.ToShortDateString, True)
        Me.AddLabelAndValue("Date of Rating:", HomeInputs.RatingDateTime.ToShortDateString, True)
        Me.AddLabelAndValue("Client:", $"{HomeInputs.ClientFirst} {HomeInputs.ClientLast}", True)
        Me.AddLabelAndValue("Home Address:", HomeInputs.ClientAddr1, True)
        Me.AddLabelAndValue("Home City:", $"{HomeInputs.ClientCity}, {HomeInputs.ClientState} {HomeInputs.ClientZip}", True)
        Me.AddLabelAndValue("AkWarm File Name:", AkWarmCalcs.Proj.FileName, True)
        Me.AddSegmentSeparator()
        Me.AddSectionTitle("Loads")

        ' Fourteen widths match the fourteen columns of each table: the label column and the 13
        ' columns headed by MonthAbbrev(0) to MonthAbbrev(12).
        Dim labelWidths As New List(Of Integer) From {200, 80, 60, 60, 60, 60, 60, 60, 60, 60, 60, 60, 60, 60}
        Me.CreateHtmlTable(HeatingLoadsTable, False, 0, labelWidths)
        Me.AddLineSpace()
        Me.CreateHtmlTable(DHWLoadsTable, False, 0, labelWidths)
        Me.AddLineSpace()
        Me.CreateHtmlTable(ElectricalLoadsTable, False, 0, labelWidths)

    End Sub

    Private Function HeatingLoadsTable() As DataTable

        ' Replaces slot 0 of the calculator's HeatLoadNet with its AverageHourly value before any
        ' reads, so the first value column uses that average. The change stays in the calculator
        ' array for later readers.
        AkWarmCalcs.EnergyCalculator.HeatLoadNet(0) = AkWarmCalcs.EnergyCalculator.HeatLoadNet.AverageHourly

        Dim dt As New DataTable
        dt.Columns.Add(New DataColumn("Space Heating"))

        For month As Integer = 0 To 12
            dt.Columns.Add(New DataColumn(MonthArray.MonthAbbrev(month)))
        Next

        Dim dr As DataRow = dt.NewRow
        dr(0) = "Total Load (kWh)"
        For month As Integer = 0 To 12
            ' For example, an hourly value of 6824 over a 720-hour slot with BtuPerUnit of 3412
            ' gives 6824 × 720 / 3412 = 1440, shown by N0 as 1,440.
            Dim value As Single = AkWarmCalcs.EnergyCalculator.HeatLoadNet(month) * MonthArray.HoursInMonth(month) / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
            dr(month + 1) = value.ToString("N0")
        Next
        dt.Rows.Add(dr)
        dr = dt.NewRow
        dr(0) = "Renewable Production"
        For month As Integer = 0 To 12
            ' TotalSpaceHeatProduction() is called again on each pass and indexed by the same slot
            ' as the load row, so both rows line up column by column.
            Dim value As Single = HomeInputs.RenewableProduction.TotalSpaceHeatProduction()(month) * MonthArray.HoursInMonth(month) / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
            dr(month + 1) = value.ToString("N0")
        Next
        dt.Rows.Add(dr)
        Return dt
    End Function

    Private Function DHWLoadsTable() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add(New DataColumn("Domestic Hot Water"))

        For month As Integer = 0 To 12
            dt.Columns.Add(New DataColumn(MonthArray.MonthAbbrev(month)))
        Next

        Dim dr As DataRow = dt.NewRow

        dr(0) = "Total Load (kWh)"
        ' Divides DHWLoad by BtuPerUnit once, so each slot below is only this one rate times that
        ' slot's HoursInMonth.
        Dim annual As Single = AkWarmCalcs.EnergyCalculator.DHWLoad / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
        Dim monthly As Double
        For month As Integer = 0 To 12
            monthly = annual * MonthArray.HoursInMonth(month)
            dr(month + 1) = monthly.ToString("N0")
        Next
        dt.Rows.Add(dr)
        dr = dt.NewRow
        dr(0) = "Renewable Production"
        For month As Integer = 0 To 12
            Dim value As Single = HomeInputs.RenewableProduction.TotalDHWHeatProduction()(month) * MonthArray.HoursInMonth(month) / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
            dr(month + 1) = value.ToString("N0")
        Next
        dt.Rows.Add(dr)
        Return dt
    End Function

    Private Function ElectricalLoadsTable() As DataTable
        ' Slot 0 of the electric MonthlyFuel array is overwritten with its AverageHourly value
        ' before reading, in the same way as the heating table.
        AkWarmCalcs.EnergyCalculator.MonthlyFuel(EnergyUtil.FuelType.Electric)(0) = AkWarmCalcs.EnergyCalculator.MonthlyFuel(EnergyUtil.FuelType.Electric).AverageHourly

        Dim dt As New DataTable
        dt.Columns.Add(New DataColumn("Electricity"))

        For month As Integer = 0 To 12
            dt.Columns.Add(New DataColumn(MonthArray.MonthAbbrev(month)))
        Next

        Dim dr As DataRow = dt.NewRow
        dr(0) = "Used by Home (kWh)"
        For month As Integer = 0 To 12
            Dim value As Single = AkWarmCalcs.EnergyCalculator.MonthlyFuel(EnergyUtil.FuelType.Electric)(month) * MonthArray.HoursInMonth(month) / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
            dr(month + 1) = value.ToString("N0")
        Next
        dt.Rows.Add(dr)
        dr = dt.NewRow
        dr(0) = "Renewable Production"
        For month As Integer = 0 To 12
            ' Multiplying by -1 reverses the sign of the electric entry from TotalFuel() before it
            ' is converted and shown.
            Dim value As Single = -1 * HomeInputs.RenewableProduction.TotalFuel()(EnergyUtil.FuelType.Electric)(month) * MonthArray.HoursInMonth(month) / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
            dr(month + 1) = value.ToString("N0")
        Next
        dt.Rows.Add(dr)
        Return dt
    End Function

End Class
