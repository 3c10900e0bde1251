' Describes one optional heating-system upgrade and supplies its installed cost from the energy
' library for improvement costing.
Imports AkWarmCalc.EnergyCalcComm
Imports AkWarmEnergyLibrary
Imports AkWarmCalc.EnergyUtil
Imports AkWarmEnergyLibraryEntities
Imports AkWarmEnergyLibraryEntities.EnergyLibraryEntities
Imports DataAttributes

<Serializable>
Public Class HtrUpgradeDevice
	Inherits SmartObject
       Implements IHasLibraryImprovementCosts

       Public Enum Upgrade
           <EnumDescriptionAttribute("Vent Damper")> VentDamper
           <EnumDescriptionAttribute("Modulating Aquastat")> ModulatingAquastat
           <EnumDescriptionAttribute("Flame Retention Burner")> FlameRetentionBurner
       End Enum

       Public Sub New()
           ImprovementInfo.ImproveID = 0
       End Sub

	Public Property UpgradeType() As Upgrade
	Public Property Installed() As Boolean = False

       Public Property ImprovementInfo() As New ImprovementInputs

       Public Function GetLevels(cityCostLevel As Integer) As List(Of EfficiencyLevelInfo) Implements IHasLibraryImprovementCosts.GetLevels
           Dim infoList As New List(Of EfficiencyLevelInfo)
           ' Library records for these upgrades sit at ID 500 plus the enum value: VentDamper 500,
           ' ModulatingAquastat 501, FlameRetentionBurner 502. The record is cloned before its
           ' values are read.
           Dim improveObj As MiscellaneousImprovement = CType(EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of MiscellaneousImprovement)(500 + UpgradeType).Clone, MiscellaneousImprovement)
           Dim info As New EfficiencyLevelInfo
           With improveObj
               info.ID = .ID
               ' A missing DIY adjustment counts as 0. The cost is interpolated between the
               ' record's low and high cost by the city cost level, and the low cost doubles as
               ' the sort key.
               info.DIYadjustment = CSng(ChgNull(.DIYAdjustment, 0.0))
               info.LevelDescription = .Name
               info.InitialCost = InterpolatedCost(.LowCost.Value, .HighCost.Value, cityCostLevel)
               info.EfficiencySortKey = .LowCost.Value
           End With
           ' Only one level is ever offered for an upgrade.
           infoList.Add(info)
           Return infoList
       End Function


   End Class
