' Models one heating and cooling distribution system. Calculate takes the building's monthly
' heating and cooling loads and keeps the share this system serves. It then runs the pumps and
' fans on that share and splits it among the heating and cooling plants, grossed up for delivery
' losses. The results are cached in private fields that the fuel-use, peak-load, heat-gain and
' plant-load methods only read, so Calculate must run before any of them, and each later Calculate
' replaces the cached results. ValidateData checks that some load is served and that the plant
' shares total 100.
Imports DataAttributes
Imports AkWarmCalc
Imports AkWarmCalc.EnergyUtil
Imports AkWarmCalc.EnergyCalcComm

<Serializable()> Public Class Distribution
    Inherits SmartObject
    Implements IFuelUserComm
    Implements IHeatProducer

    ' The Notes
    <NotZeroLength(Message:="Please enter a Description for the Distribution System.")>
    Public Property Description As String = ""
    Public Property Notes As String = ""

    <ValidNumberRange(0, 100, Message:="Please enter a value between 0 and 100 for the Percent of Heating Load Served.")>
    Public Property HeatLoadServedPct As Single = 100
    <ValidNumberRange(0, 100, Message:="Please enter a value between 0 and 100 for the Percent of Cooling Load Served.")>
    Public Property CoolLoadServedPct As Single = 0
    <NonNegative(Message:="Please enter a non-negative value for the Minimum Heating Output.")>
    Public Property MinimumHeatingOutput As Single = 0 ' Btuh
    <ValidNumberRange(10, 100, Message:="Please enter a Delivery Efficiency between 10 and 100%.")>
    Public Property DeliveryEfficiency As Single = 100 ' in percent
    Public Property Auxiliaries As New PumpFanList ' list of pumps and fans driving distribution

    ''' <summary>
    ''' Entries are matched to plants by PlantID. If two entries share a PlantID, the later one
    ''' overwrites the earlier in the per-plant dictionary that Calculate builds.
    ''' </summary>
    Public Property HeatPlantLoads As New List(Of PlantLoadPercent) ' % of the heating load provided by each plant
    Public ReadOnly Property HeatPlantLoadSum As Single
        Get
            Dim mySum As Single = 0
            For Each curLoad In HeatPlantLoads
                mySum += curLoad.LoadPercent
            Next
            Return mySum
        End Get
    End Property
    ''' <summary>
    ''' Unlike the heating list, this may be left empty even when cooling is served, because
    ''' validation only checks the total when there is at least one entry.
    ''' </summary>
    Public Property CoolPlantLoads As New List(Of PlantLoadPercent) ' % of the cooling load provided by each plant
    Public ReadOnly Property CoolPlantLoadSum As Single
        Get
            Dim mySum As Single = 0
            For Each curLoad In CoolPlantLoads
                mySum += curLoad.LoadPercent
            Next
            Return mySum
        End Get
    End Property

    <CheckData()>
    Public Sub ValidateData(msgs As MessageList)
        If HeatLoadServedPct + CoolLoadServedPct <= 0 Then
            msgs.AddMessage("HeatLoadServedPct", "Please enter some Heating or Cooling Load served by this Distribution System.", True, ValidationMessage.SeverityLevel.WarningError)
        End If

        ' The shares must total exactly 100 whenever any heating is served; otherwise the
        ' per-plant loads would not add up to the grossed-up served load.
        If HeatLoadServedPct > 0 AndAlso HeatPlantLoadSum <> 100 Then
            msgs.AddMessage("HeatPlantLoadSum", "For the Heating Plants serving this Distribution system, please ensure that the total Percent served equals 100.", True, ValidationMessage.SeverityLevel.WarningError)
        End If

        ' The CoolPlantLoads.Count test lets a system that serves cooling have no cooling plants
        ' at all.
        If CoolLoadServedPct > 0 AndAlso CoolPlantLoads.Count > 0 AndAlso CoolPlantLoadSum <> 100 Then
            msgs.AddMessage("CoolPlantLoadSum", "For the Cooling Plants serving this Distribution system, please ensure that the total Percent served equals 100.", True, ValidationMessage.SeverityLevel.WarningError)
        End If
    End Sub
    ''' <summary>
    ''' Filled only by Calculate, keyed by PlantID, and holding each plant's monthly load after the
    ''' delivery-efficiency gross-up. MonthlyHeatingPlantLoad and MonthlyCoolingPlantLoad read
    ''' these.
    ''' </summary>
    Private _heatPlantLoadsByPlant As New Dictionary(Of Integer, MonthArray)
    Private _coolPlantLoadsByPlant As New Dictionary(Of Integer, MonthArray)

    Private _HourlyFuelUse As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)

    ''' <summary>
    ''' Stays Nothing until Calculate has run at least once.
    ''' </summary>
    Private _ElectricPeakLoad As MonthArrayOfTypicalWeek
    Public Sub Calculate(heatLoad As MonthArray, coolLoad As MonthArray)

        ' Initialize (first deletes existing data in the dictionary structures)
        _heatPlantLoadsByPlant.Clear()
        _coolPlantLoadsByPlant.Clear()

        ' Determine monthly load met by this distribution system
        Dim HeatingLoad As MonthArray = heatLoad.Clone.MultiplyScalar(HeatLoadServedPct / 100)
        ' The minimum output is applied after scaling, so it is not itself reduced by
        ' HeatLoadServedPct.
        HeatingLoad.SetFloor(MinimumHeatingOutput)
        Dim CoolingLoad As MonthArray = coolLoad.Clone.MultiplyScalar(CoolLoadServedPct / 100)

        ' Calculate pumps and fans to figure out heat and electricity use
        Auxiliaries.Calculate(HeatingLoad, CoolingLoad)

        ' Calculate Hourly Fuel consumption for this equipment
        _HourlyFuelUse.Clear()
        _HourlyFuelUse(EndUses.Space_Heating) = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
        _HourlyFuelUse(EndUses.Space_Cooling) = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
        ' Only the auxiliaries' electricity is recorded here, split into heating and cooling end
        ' uses so each can be reported separately.
        _HourlyFuelUse(EndUses.Space_Heating)(FuelType.Electric) = Auxiliaries.HourlyElectricUseHeating
        _HourlyFuelUse(EndUses.Space_Cooling)(FuelType.Electric) = Auxiliaries.HourlyElectricUseCooling

        ' Calculating the Electric Peak Loads
        '----Since pumps and fan use constant electricity throughout the year,
        '----monthly variation in the aux.ElectricPeakLoad() is not expected.
        _ElectricPeakLoad = Auxiliaries.ElectricPeakLoad

        ' Calculate % of load served by each plant
        For Each PlantPercent In _HeatPlantLoads
            ' Both values are percents, so their ratio is the plant's fraction divided by the
            ' delivery fraction. With a 10,000 Btu month, LoadPercent 60 and DeliveryEfficiency
            ' 80, the factor is 0.75 and the plant gets 7,500 Btu, the same as 6,000 / 0.8.
            _heatPlantLoadsByPlant(PlantPercent.PlantID) = HeatingLoad.Clone.MultiplyScalar(PlantPercent.LoadPercent / DeliveryEfficiency)
        Next
        For Each PlantPercent In _CoolPlantLoads
            ' Cooling plant loads are grossed up by the same DeliveryEfficiency as heating.
            _coolPlantLoadsByPlant(PlantPercent.PlantID) = CoolingLoad.Clone.MultiplyScalar(PlantPercent.LoadPercent / DeliveryEfficiency)
        Next

    End Sub
    Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        Return _HourlyFuelUse
    End Function


    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        Return _ElectricPeakLoad
    End Function

    Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        ' Latent gains come only from the pumps and fans; the distribution system adds none of its
        ' own.
        Return Auxiliaries.HourlyLatentHeatGain
    End Function

    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
        Dim myVal As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        myVal.AddDictionary(Auxiliaries.HourlySensibleHeatGain)

        ' Creates the perimeter-zone entry if needed, so the Add below has an array to add into.
        If Not myVal.ContainsKey(EquipmentLocationEnum.Indoors_Perimeter_Zone) Then
            myVal(EquipmentLocationEnum.Indoors_Perimeter_Zone) = New MonthArrayOfTypicalWeek
        End If
        ' Heat that the pumps and fans put into the fluid is counted as a sensible gain in the
        ' perimeter zone, on top of the auxiliaries' own location-based gains.
        myVal(EquipmentLocationEnum.Indoors_Perimeter_Zone).Add(Auxiliaries.HourlyHeatToFluid())

        Return myVal
    End Function

    ''' <summary>
    ''' -99 means the sum over all plants. A PlantID that was not in HeatPlantLoads at the last
    ''' Calculate gets a zero load.
    ''' </summary>
    Public Function MonthlyHeatingPlantLoad(Optional ByVal PlantID As Integer = -99) As MonthArray
        If (PlantID <> -99) Then
            ' get heating load for specific plant
            If Not _heatPlantLoadsByPlant.ContainsKey(PlantID) Then Return New MonthArray(True)
            Return _heatPlantLoadsByPlant(PlantID)
        Else
            ' add loads from all plants
            Dim myVal As New MonthArray(True)
            ' When the shares total 100, this sum equals the served load divided by the delivery
            ' fraction. For example, 10,000 Btu split 60/40 at 80% gives 7,500 + 5,000 = 12,500.
            For Each tempPlantID As Integer In _heatPlantLoadsByPlant.Keys()
                myVal.AddArray(_heatPlantLoadsByPlant(tempPlantID))
            Next
            Return myVal
        End If
    End Function

    Public Function MonthlyCoolingPlantLoad(Optional ByVal PlantID As Integer = -99) As MonthArray
        ' Same -99 convention as the heating method: an unknown PlantID gets a new empty array
        ' rather than an error.
        If (PlantID <> -99) Then
            If Not _coolPlantLoadsByPlant.ContainsKey(PlantID) Then Return New MonthArray(True)
            Return _coolPlantLoadsByPlant(PlantID)
        Else
            Dim myVal As New MonthArray(True)
            For Each tempPlantID As Integer In _coolPlantLoadsByPlant.Keys()
                myVal.AddArray(_coolPlantLoadsByPlant(tempPlantID))
            Next
            Return myVal
        End If
    End Function
End Class
