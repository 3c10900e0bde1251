Imports System.Xml.Serialization
Imports DataAttributes
Imports AkWarmCalc.EnergyUtil
Imports AkWarmCalc.EnergyCalcComm

''' <summary>
''' Load that consumes a fuel: Cooking Equipment, Clothes Drying, Grill, etc.
''' Many functions are level or Hourly Fuel Usage
''' </summary>
<Serializable>
<XmlInclude(GetType(ClothesDryer))>
<XmlInclude(GetType(CookingEquipment))>
Public Class AnyFuelLoad
  Inherits SmartObject
  Implements IFuelUserComm, IHeatProducer

  <NotZeroLength(Message:="Please Enter a Description of the Equipment.")>
  Public Property Description As String = ""
  Public Property NameplateInfo As String = ""
  Public Property Notes As String = ""

  <InvalidValue(-99, Message:="Please select a Fuel Type")>
  Public Property Fuel As FuelType = FuelType.Missing

  <DataAttributes.Positive(Message:="Please enter a Quantity greater than 0.")>
  Public Property Quantity As Integer = 1

  Public Property Location As EquipmentLocationEnum = EquipmentLocationEnum.Indoors_Perimeter_Zone

  <DataAttributes.Positive(Message:="Please enter a On Fuel Usage value greater than 0.")>
  Public Property FuelUsageOn As Single = 0.0F

  Public Property FuelUsageOff As Single = 0.0F

  <DataAttributes.Positive(Message:="Please enter On Usage Hours per week greater than 0.")>
  Public Property OnUsageHours As Single = 0.0F

  Public Property PrimaryUseSchedule As New UsageSchedule

  <NonNegative(Message:="Please enter a non-negative value for Auxiliary power when the Equipment is On.")>
  Public Property AuxPowerOn As Single = 0.0F

  <NonNegative(Message:="Please enter a non-negative value for Auxiliary power when the Equipment is Off.")>
  Public Property AuxPowerOff As Single = 0.0F

  ''' <summary>Validate data</summary>
  ''' <param name="msgs"></param>
  ''' <remarks></remarks>
  <CheckData()>
  Public Sub ValidateData(msgs As MessageList)
    ' At least one usage season is required, since HourlyFuelUse builds its hourly profile from
    ' this schedule.
    If PrimaryUseSchedule.UsageSeasons.Count = 0 Then msgs.AddMessage("PrimaryUseSchedule",
                                                                      "Please enter a Schedule indicating the hours during which " &
                                                                      "the Equipment is primarily operated.", True)
  End Sub

  ''' <summary>Fuel End Uses affected by this Object</summary>
  ''' <returns>Cooking, Clothes Drying</returns>
  ''' <remarks></remarks>
  Public Overridable Function EndUseType() As EndUses
    ' Subclasses override this. The result is the only key of the HourlyFuelUse result, and
    ' ElectricPeakLoad and the heat-gain methods look it up again.
    Return EndUses.Other
  End Function

  ''' <summary>Fuel Usage in BTUs. Fuel Use, not Heat Production.</summary>
  ''' <returns>Force the caller to acknowledge that Electricity as an appliance 
  ''' Fuel Usage will account for the Heat Conversion Efficiency.</returns>
  ''' <remarks></remarks>
  Public Overridable Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EndUses, FuelType) Implements IFuelUserComm.HourlyFuelUse

    ' This function returns On Use and Off Use hourly loads
    Dim PLdict = PrimaryUseSchedule.MonthArrayOfTypicalWeekPctHighUse
    ' Scales each month's typical week so its hours sum to OnUsageHours, e.g. fractions summing to
    ' 20 with OnUsageHours 10 are all halved. A month summing to zero stays zero, which avoids
    ' dividing by zero.
    For Each Tw In PLdict.Months
      Dim weeksum = Tw.Sum
      If weeksum > 0 Then Tw.MultiplyScalar(OnUsageHours / weeksum)
    Next
    ' Taken before the fuel rates are applied, so OffLoad keeps the on-hour profile for the
    ' auxiliary power below.
    Dim OffLoad = PLdict.Clone
    Dim OnUB, OffUB As Single
    OnUB = FuelUsageOn * Quantity : OffUB = FuelUsageOff * Quantity
    If Fuel = FuelType.Electric Then

      ' Convert watts to BTUs when Electricity "Fuel Usage" is entered as watts. 
      ' Off Usage as watts doesn't account for Line Voltage which affects Efficacy so "Off" is just converted from watts to Btus.
      OnUB *= EnergyUtil.FuelData(FuelType.Electric).BtuPerUnit
      OffUB *= EnergyUtil.FuelData(FuelType.Electric).BtuPerUnit
    End If
    ' Each hour runs linearly from the Off rate at fraction 0 to the On rate at fraction 1, e.g.
    ' fraction 0.5 with On 100 and Off 20 gives 60.
    PLdict.LinearTransform(OnUB - OffUB, OffUB)

    ' Auxiliary Power converted to Btus 
    OnUB = AuxPowerOn / 1000 * Quantity * EnergyUtil.FuelData(FuelType.Electric).BtuPerUnit
    OffUB = AuxPowerOff / 1000 * Quantity * EnergyUtil.FuelData(FuelType.Electric).BtuPerUnit
    OffLoad.LinearTransform(OnUB - OffUB, OffUB)

    ' Create the returned object
    Dim fueldict As New DictionaryOfMonthArrayOfTypicalWeek(Of FuelType)
    ' Electric fuel must end up as a single Electric entry, so the auxiliary load is merged into
    ' the main profile.
    If Fuel = FuelType.Electric Then
      ' The Aux Power is Electricity regardless of Fuel Type, to prevent mixing electricity loads with other fuel types
      PLdict.Add(OffLoad)
      fueldict.Add(FuelType.Electric, PLdict)
    Else
      fueldict.Add(Fuel, PLdict)
      fueldict.Add(FuelType.Electric, OffLoad)
    End If

    ' Fuel usage is main fuel + Electricity.
    ' And this is the only place that Electric load uses Btus instead of Kwh.
    Return New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EndUses, FuelType) From {
      {EndUseType(), fueldict}
            }
  End Function

  ''' <summary>Returns the Electric part of the HourlyFuelUse data structure</summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overridable Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
    ' Recomputes the full fuel use on each call. Both branches of HourlyFuelUse add an Electric
    ' entry, so this lookup always finds one. Values are in Btu.
    Return HourlyFuelUse()(EndUseType())(FuelType.Electric)
  End Function

  ''' <summary>Latent Heat Gain by Location due to Equipment Load</summary>
  ''' <returns></returns>
  ''' <remarks>Most equipment have no latent heat gain. Therefore this function returns
  ''' an empty Dictionary. Children of this classes can override this function as necessary.</remarks>
  Public Overridable Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
    Return New DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)
  End Function

  ''' <summary>Sensible Heat Gain by Equipment Location, power by calculated by fuel type and end use</summary>
  ''' <returns>All sensible heat gain assigned to Equipment Location</returns>
  ''' <remarks></remarks>
  Public Overridable Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
    Dim PL As New MonthArrayOfTypicalWeek
    ' All fuel use, including auxiliary electricity, counts in full as sensible gain at Location.
    For Each kvp In HourlyFuelUse()(EndUseType())
      Dim x = kvp.Value
      PL.Add(x)
    Next
    Return New DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) From {
      {Location, PL}
    }
  End Function

End Class
