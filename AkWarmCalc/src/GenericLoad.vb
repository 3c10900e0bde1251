''' <summary>
''' Models equipment whose energy comes from two sources: direct fuel draws and heat losers, which
''' lose heat at on and off rates. Each source is spread over the typical-week high-use fractions of
''' the shared PrimaryUseSchedule. HeatingLoad sums the heat losers into a heating load.
''' HourlyFuelUse sums the fuel draws by fuel type. HourlySensibleHeatGain sums both sources by the
''' zone receiving the heat. HeatPlantLoads splits the heating load among heating plants, and its
''' percentages must total 100 whenever heat losers exist.
''' </summary>
<Serializable()>
Public Class GenericLoad
	Inherits SmartObject

    Private _Notes As String = ""
    Private _PrimaryUseSchedule As New UsageSchedule
    Private _HeatLosers As New List(Of HeatLoser)
    ''' <summary>
    ''' GenericLoadPrePost assigns this same instance to its proposed load, so existing and proposed
    ''' loads share one set of plant loadings.
    ''' </summary>
    Private WithEvents _HeatPlantLoads As New PlantLoadings
    Private _FuelConsumption As New List(Of DirectFuelUse)

    ''' <summary>
    ''' Notes concerning the generic load.
    ''' </summary>
    Public Property Notes() As String
        Get
            Return Me._Notes
        End Get
        Set(ByVal Value As String)
            Me._Notes = Value
        End Set
    End Property

  Public Property PrimaryUseSchedule() As UsageSchedule
		Get
			Return Me._PrimaryUseSchedule
		End Get
    Set(ByVal Value As UsageSchedule)
      Me._PrimaryUseSchedule = Value
    End Set
  End Property

  Public Property HeatLosers() As List(Of HeatLoser)
		Get
			Return Me._HeatLosers
		End Get
		Set(ByVal Value As List(Of HeatLoser))
			Me._HeatLosers = Value
		End Set
	End Property

  Public Property HeatPlantLoads() As PlantLoadings
    Get
      Return Me._HeatPlantLoads
    End Get
    Set(ByVal value As PlantLoadings)
      Me._HeatPlantLoads = value
    End Set
  End Property

  Public Property FuelConsumption() As List(Of DirectFuelUse)
    Get
      Return Me._FuelConsumption
    End Get
    Set(ByVal Value As List(Of DirectFuelUse))
      Me._FuelConsumption = Value
    End Set
  End Property
  ''' <summary>
  ''' For each heat loser, transforms the schedule's high-use fractions month by month using that
  ''' loser's monthly on and off Btu, then adds the result into one running total.
  ''' </summary>
  Public Function HeatingLoad() As MonthArrayOfTypicalWeek
    Dim returnVal As New MonthArrayOfTypicalWeek
    For Each loser As HeatLoser In Me.HeatLosers
      Dim monthDayOn As MonthArrayOfTypicalWeek = Me.PrimaryUseSchedule.MonthArrayOfTypicalWeekPctHighUse
      Dim BtusOn As MonthArray = loser.BTUsWhenOn
      Dim BtusOff As MonthArray = loser.BTUsWhenOff
      For imonth As Integer = 1 To 12
        ' The arguments are on minus off and off. For a month with 5000 Btu on and 2000 off they
        ' are 3000 and 2000.
        monthDayOn(imonth).LinearTransform(BtusOn(imonth) - BtusOff(imonth), BtusOff(imonth))
      Next
      returnVal.Add(monthDayOn)
    Next
    'Assuming the temps set below minimums results in negative values for the heating load.
    For imonth As Integer = 1 To 12
      ' The floor is applied after summing, so a loser with a negative value still offsets
      ' positive ones before any month is clamped to zero.
      returnVal(imonth).SetMinimum(0)
    Next
    Return returnVal
  End Function

  ''' <summary>
  ''' Builds one scheduled profile per fuel draw, keys it by that draw's fuel, and merges each
  ''' single-entry dictionary into the result with AddDictionary.
  ''' </summary>
  Public Function HourlyFuelUse() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
    Dim returnVal As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
    For Each fuelUse As DirectFuelUse In Me.FuelConsumption
      Dim monthDayOn As MonthArrayOfTypicalWeek = Me.PrimaryUseSchedule.MonthArrayOfTypicalWeekPctHighUse
      ' A fuel draw has one value for all months, unlike a heat loser, so the whole month array is
      ' transformed in one call.
      monthDayOn.LinearTransform(fuelUse.BTUsWhenOn - fuelUse.BTUsWhenOff, fuelUse.BTUsWhenOff)
      Dim dict As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
      dict.Add(fuelUse.Fuel, monthDayOn)
      returnVal.AddDictionary(dict)
    Next
    Return returnVal
  End Function

  ''' <summary>
  ''' Combines two sources into per-zone heat gain. Each fuel draw's scheduled Btu is scaled by
  ''' Heat_Pct and keyed by its Location. Each heat loser's scheduled loss is keyed by its
  ''' HeatGainsLocation.
  ''' </summary>
  Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    Dim returnVal As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    For Each fuelUse As DirectFuelUse In Me.FuelConsumption
      Dim monthDayOn As MonthArrayOfTypicalWeek = Me.PrimaryUseSchedule.MonthArrayOfTypicalWeekPctHighUse
      monthDayOn.LinearTransform(fuelUse.BTUsWhenOn - fuelUse.BTUsWhenOff, fuelUse.BTUsWhenOff)
      Dim dict As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
      ' Heat_Pct is a percent: 25 becomes a factor of 0.25, so 800 scheduled Btu give 200 of
      ' sensible gain.
      dict.Add(fuelUse.Location, monthDayOn.MultiplyScalar(fuelUse.Heat_Pct / 100.0F))
      returnVal.AddDictionary(dict)
    Next
    For Each loser As HeatLoser In Me.HeatLosers
      Dim monthDayOn As MonthArrayOfTypicalWeek = Me.PrimaryUseSchedule.MonthArrayOfTypicalWeekPctHighUse
      Dim BtusOn As MonthArray = loser.BTUsWhenOn
      Dim BtusOff As MonthArray = loser.BTUsWhenOff
      For imonth As Integer = 1 To 12
        monthDayOn(imonth).LinearTransform(BtusOn(imonth) - BtusOff(imonth), BtusOff(imonth))
      Next
      Dim dict As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
      ' Heat loser profiles go in unscaled and, unlike in HeatingLoad, without the zero floor.
      dict.Add(loser.HeatGainsLocation, monthDayOn)
      returnVal.AddDictionary(dict)
    Next
    Return returnVal
  End Function

  <DataAttributes.CheckData()> _
  Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)

    ' A schedule with no usage seasons is reported as an error on the PrimaryUseSchedule property.
    If Me.PrimaryUseSchedule.UsageSeasons.Count = 0 Then
      msgs.AddMessage("PrimaryUseSchedule", "Please enter a Schedule indicating the hours during which the Equipment is primarily operated.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
    End If

    If (Not Me.HeatLosers Is Nothing AndAlso Me.HeatLosers.Count > 0) Then
      ' Plant percentages are checked only when heat losers exist, since only they feed
      ' HeatingLoad. The sum must equal 100.0 exactly, so 99.9 fails.
      If Me.HeatPlantLoads.ExistingPlantLoadSum <> 100.0 Then
        msgs.AddMessage("HeatPlantLoads.ExistingPlantLoadSum", "For each generic load, please enter Heating Plant loading percentages that add up to 100%.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
      End If
      ' An empty retrofit plant list passes. The retrofit sum is checked only once at least one
      ' retrofit loading exists.
      If Me.HeatPlantLoads.RetrofitPlantLoadSum <> 100.0 AndAlso Me.HeatPlantLoads.RetrofitPlantLoads.Count > 0 Then
        msgs.AddMessage("HeatPlantLoads.RetrofitPlantLoadSum", "For each generic load, please enter Retrofit Heating Plant loading percentages that add up to 100%.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
      End If
    End If
  End Sub
End Class
