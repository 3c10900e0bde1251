Imports DataAttributes
Imports AkWarmCalc.EnergyUtil
Imports AkWarmCalc.EnergyCalcComm
''' <summary>A Cooking implementation of an AnyFuelLoad object</summary>
<Serializable>
Public Class CookingEquipment
  Inherits AnyFuelLoad


  Public Enum CookEquipType
    Cooktop
    Oven
    ''' <summary>
    ''' Shown as "Cooktop + Oven Combo" where enum descriptions are displayed.
    ''' </summary>
    <EnumDescriptionAttribute("Cooktop + Oven Combo")> CooktopAndOven
    Other
  End Enum

  Public Enum CooktopType
    Solid_Disk
    Exposed_Coil
    Radiant ' including radiant glass
    Halogen
    Induction
    Other
  End Enum

  Public Property EquipmentType() As CookEquipType = CookEquipType.CooktopAndOven

  Public Property Microwave As Boolean = False

  Public Property Convection() As Boolean = False

  Public Property CooktopElementType As CooktopType = CooktopType.Exposed_Coil

  Public Property ElectronicIgnition As Boolean = True ' The Equipment has an Electronic Ignition


  Public Overrides Function EndUseType() As EndUses
    Return EndUses.Cooking
  End Function

  ''' <summary>Heat Gain to Space</summary>
  ''' <returns></returns>
  ''' <remarks>Some heat runs away because some food is removed before an oven is turn off
  ''' Therefore 75% conversion efficiency from Btu to heat</remarks>
  Public Overrides Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)
    ' Heat goes to Location, unlike ClothesDryer, which sends it Outdoors.
    Dim PL As New MonthArrayOfTypicalWeek
    For Each kvp In HourlyFuelUse()(EndUseType())
      Dim loadFuel = kvp.Key
      ' Non-electric fuel counts at 75%, e.g. 8,000 Btu of propane gives 6,000 Btu. Electric use,
      ' including auxiliary power, counts in full.
      Dim x = kvp.Value
      ' Some heat runs away because some food is removed before an oven is turn off
      If loadFuel <> FuelType.Electric Then x.MultiplyScalar(0.75F)
      PL.Add(x)
    Next
    Return New DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) From {
      {Location, PL}
    }
  End Function

  ''' <summary>
  ''' No latent gain: this delegates to the base, which returns an empty dictionary.
  ''' </summary>
  Public Overrides Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)
    Return MyBase.HourlyLatentHeatGain
  End Function

End Class
