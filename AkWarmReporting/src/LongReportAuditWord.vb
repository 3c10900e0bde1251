Imports AkWarmCalc

''' <summary>
''' The audit report on the long template, which adds the building's description and contacts to
''' the short report's tables and charts. Also holds the energy cost and benchmark tables that both
''' audit reports put in.
''' </summary>
Public Class LongReportAuditWord
    Inherits ReportAuditWord

    Public Sub New(ByVal proj As ProjectComm)
        MyBase.New(proj)
    End Sub

    Public Overrides ReadOnly Property Title() As String
        Get
            Return "Long Audit Report"
        End Get
    End Property

    Public Overrides ReadOnly Property Description() As String
        Get
            Return "Microsoft Word audit report with the building description, tables and graphs."
        End Get
    End Property

    Public Overrides ReadOnly Property HelpTopic() As String
        Get
            Return "long-audit"
        End Get
    End Property

    Protected Overrides Function ObtainTemplateFile(ByVal templateName As String) As String
        Return MyBase.ObtainTemplateFile(templateName & "_Long")
    End Function

    ''' <summary>
    ''' Fills the table whose last row holds the AnnualEnergyCostTable bookmark: a row a fuel with
    ''' the existing and retrofit use (in the fuel's units) and cost, then a total row. The
    ''' bookmark row is removed, leaving the insertion point after the table.
    ''' </summary>
    Public Shared Sub BuildAnnualEnergyCostTable(ByVal WD As Object, ByVal existing As BuildingEnergyUse, ByVal retrofit As BuildingEnergyUse)
        Dim sel As Object = WD.Selection
        Dim fuels As List(Of EnergyUtil.FuelType) = existing.FuelsPresent().Union(retrofit.FuelsPresent()).ToList()
        For Each fuel As EnergyUtil.FuelType In fuels
            Dim fd As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(fuel)
            AddRow(sel, "AnnualEnergyCostTable", fd.Name,
                   Format(existing.AnnualFuelUse(fuel, BuildingEnergyUse.FuelUsageUnit.PurchasedUnits), "#,##0") & " " & fd.Unit,
                   Format(existing.AnnualEnergyCost(fuel), "$#,##0"),
                   Format(retrofit.AnnualFuelUse(fuel, BuildingEnergyUse.FuelUsageUnit.PurchasedUnits), "#,##0") & " " & fd.Unit,
                   Format(retrofit.AnnualEnergyCost(fuel), "$#,##0"),
                   Format(existing.AnnualEnergyCost(fuel) - retrofit.AnnualEnergyCost(fuel), "$#,##0"))
        Next
        AddRow(sel, "AnnualEnergyCostTable", "Total",
               Format(existing.AnnualSiteFuelUseMMBtu(), "#,##0.0") & " MMBtu", Format(existing.AnnualEnergyCost(), "$#,##0"),
               Format(retrofit.AnnualSiteFuelUseMMBtu(), "#,##0.0") & " MMBtu", Format(retrofit.AnnualEnergyCost(), "$#,##0"),
               Format(existing.AnnualEnergyCost() - retrofit.AnnualEnergyCost(), "$#,##0"))
        sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:="AnnualEnergyCostTable")
        sel.Rows.Delete()
    End Sub

    ''' <summary>
    ''' Types the energy benchmarks of the existing building and the retrofit at the insertion
    ''' point: site energy use intensity, cost per square foot and use per square foot per heating
    ''' degree day.
    ''' </summary>
    Public Shared Sub BuildBenchmarksTable(ByVal WD As Object, ByVal existing As BuildingEnergyUse, ByVal retrofit As BuildingEnergyUse,
                                           ByVal floorArea As Single, ByVal heatingDegreeDays As Single)
        Dim sel As Object = WD.Selection
        sel.TypeParagraph()
        sel.Font.Bold = True
        sel.TypeText("Energy Benchmarks")
        sel.Font.Bold = False
        For Each item In {New With {.Name = "Existing Building", .Use = existing}, New With {.Name = "With Proposed Retrofits", .Use = retrofit}}
            Dim mmbtu As Single = item.Use.AnnualSiteFuelUseMMBtu()
            sel.TypeText(vbVerticalTab & item.Name & ":  " &
                         If(floorArea > 0, Format(mmbtu * 1000 / floorArea, "#,##0.0") & " kBtu/ft²/yr, " &
                                           Format(item.Use.AnnualEnergyCost() / floorArea, "$#,##0.00") & "/ft²/yr", "no floor area") &
                         If(floorArea > 0 AndAlso heatingDegreeDays > 0, ", " & Format(mmbtu * 1000000 / floorArea / heatingDegreeDays, "#,##0.00") & " Btu/ft²/HDD", ""))
        Next
    End Sub

    Private Shared Sub AddRow(ByVal sel As Object, ByVal bookmark As String, ByVal ParamArray cells As String())
        sel.GoTo(What:=WdGoToItem.wdGoToBookmark, Name:=bookmark)
        sel.InsertRowsAbove(1)
        sel.ClearFormatting()
        For i As Integer = 0 To cells.Length - 1
            If i > 0 Then sel.MoveRight(Unit:=WdUnits.wdCell)
            sel.TypeText(cells(i))
        Next
    End Sub

End Class
