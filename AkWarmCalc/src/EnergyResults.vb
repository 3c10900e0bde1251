''' <summary>
''' Collects the outputs of an energy calculation as public fields: CO2 and cost totals, summaries
''' by loss component, end use and fuel, design heat losses and loads, annual loads and gains, and
''' accumulated energy messages. The summary objects and lists are created at declaration, and the
''' monthly fuel use list is created in the constructor.
''' </summary>
<Serializable()> _
Public Class EnergyResults
	Inherits SmartObject
	Public CalcVersionInfo As VersionInfo = New VersionInfo
	Public CO2 As Single = 0
	Public EnergyCost As Single = 0
	Public CostByComponent As SummaryByLoss = New SummaryByLoss
	Public CostByEndUse As SummaryByEndUse = New SummaryByEndUse
	Public SpaceFuel As SummaryByFuel = New SummaryByFuel
	Public DHWFuel As SummaryByFuel = New SummaryByFuel
	Public AppFuel As SummaryByFuel = New SummaryByFuel
	Public CoolingFuel As SummaryByFuel = New SummaryByFuel
	Public RenewablesFuel As SummaryByFuel = New SummaryByFuel
	Public AnnualCostFuel As SummaryByFuel = New SummaryByFuel
	Public AnnualQuantityFuel As SummaryByFuel = New SummaryByFuel
	Public FuelUnitCosts As SummaryByFuel = New SummaryByFuel
	Public LightsAndAppliancesCategoryFuelSummary As List(Of SummaryListElementByFuel) = New List(Of SummaryListElementByFuel)
	Public GarageSize As Short = 0
	Public AvgR As ShellComponentList.ShellRsummary
	Public WinWallRatio As Single = 0
	Public SouthWinArea As Single = 0
	Public NaturalACH As Single = 0
	Public HtgSysEffic As Single = 0
	Public DHWenergyFactor As Single = 0
	Public DesignHeatLossMainHome As Single = 0
	Public DesignHeatLossGarage As Single = 0
	Public DesignHeatLoadPrimarySystem As Single = 0
	Public DesignHeatLoadGarageSystem As Single = 0
	Public VentMsgGiven As Boolean = False
	Public EnergyMessages As String = ""
	Public CalcMonthlyFuelUseList As CalcMonthlyFuelUseList
	Public AnnualHeatingLoad As Single = 0
	Public AnnualCoolingLoad As Single = 0
	Public AnnualInternalGains As Single = 0

    ''' <summary>
    ''' The monthly fuel use list is created here rather than at its declaration. A caller reading
    ''' results right after construction gets an empty new list, not Nothing.
    ''' </summary>
    Public Sub New()
        Me.CalcMonthlyFuelUseList = New CalcMonthlyFuelUseList
    End Sub

End Class
