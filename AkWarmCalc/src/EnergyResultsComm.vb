''' <summary>
''' Energy information about commercial buildings.
''' </summary>
<Serializable()> _
Public Class EnergyResultsComm
    Inherits SmartObject

    Public CalcVersionInfo As New VersionInfo
    ''' <summary>
    ''' Net carbon dioxide production in pounds.
    ''' </summary>
    Public CO2 As Single = 0.0F
    ''' <summary>
    ''' Net energy cost before rebates.
    ''' </summary>
    Public EnergyCost As Single = 0.0F
    Public CostByComponent As New SummaryByLoss
    ''' <summary>
    ''' CostByEndUse and SiteEnergyByEndUse share one end-use breakdown, one holding cost and the
    ''' other site energy.
    ''' </summary>
    Public CostByEndUse As New SummaryByEndUseComm
    Public SiteEnergyByEndUse As New SummaryByEndUseComm
    ''' <summary>
    ''' Shows the results for auxilliary heating for commercial.
    ''' </summary>
    Public SpaceHeatingFuel As New SummaryByFuel
    Public DHWFuel As New SummaryByFuel
    Public CookingFuel As New SummaryByFuel
    Public ClothesDryingFuel As New SummaryByFuel
    ''' <summary>
    ''' The same fuel breakdown, held once as cost and once as quantity.
    ''' </summary>
    Public AnnualCostFuel As New SummaryByFuel
    Public AnnualQuantityFuel As New SummaryByFuel

    Public AvgR As ShellComponentList.ShellRsummary

    ''' <summary>
    ''' Numeric results start at 0, so a 0 does not tell a computed zero from a value never filled
    ''' in.
    ''' </summary>
    Public WinWallRatio As Single = 0.0F
    Public SouthWinArea As Single = 0.0F
    Public NaturalCFM As Single = 0.0F

    Public HeatingPlantEffic As Single = 0.0F
    Public HeatingDistEffic As Single = 0.0F
    Public CoolingPlantEffic As Single = 0.0F
    Public CoolingDistEffic As Single = 0.0F
    Public DHWstorageAndCircLoss As Single = 0.0F
    Public DesignHeatingLoss As Single = 0.0F

    Public CalcMonthlyFuelUseList As New CalcMonthlyFuelUseList


End Class
