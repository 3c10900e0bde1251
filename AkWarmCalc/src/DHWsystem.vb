Imports AkWarmCalc.EnergyUtil
Imports DataAttributes
Imports AkWarmCalc
Imports AkWarmCalc.EnergyCalcComm

''' <summary>
''' Water heating system. It turns daily hot water use plus pipe and tank losses into hourly loads,
''' then splits them among heating plants by percent.
''' </summary>
<Serializable()> Public Class DHWsystem
    Inherits SmartObject
    Implements IFuelUserComm
    Implements IHeatProducer

    ' Constants needed for the DHW demand load calc
    Const SourceWaterTemp As Single = 40 ' water mains entering temp (deg. F)
    Const PoundsPerGallonWater As Single = 8.22 ' water density
    Const AmbientTemp As Single = 70 'deg F

    ' The Notes
    Public Property Notes As String = ""

    ' Initial DHW User Inputs

    Public Property HWusage As New ArithExpression ' Gallons per day
    <ValidNumberRange(100, 200, Message:="Please enter an actual DHW water temperature between 100 and 200 deg F.")>
    Public Property ActualDHWtemp As Single = 135 ' Deg F
    Public Property IsCirculatingSystem As Boolean = False
    Public Property CirculationHours As Single = 24 ' from DHWsysSchedHourlyFlowArray

    'Circulation Pipe info
    Public Property CircSupplyLength As Single = 0
    Public Property CircSupplyDiameter As Single = 1.5 ' copper tubing
    Public Property CircSupplyRvalue As Single = 0
    Public Property CircReturnLength As Single = 0
    Public Property CircReturnDiameter As Single = 0.5 ' copper tubing
    Public Property CircReturnRvalue As Single = 0

    ' DHW Tank Info
    Public Property StorageList As New DHWstorageList 'Current User Storage Tank List
    ' Getting the pump electric consumption & heat per tank
    Public Property Pumps As New PumpFanList 'List of Pumps (only using for DHW pump heat & electric calcs)
    Public Property HeatPlantLoads As New List(Of PlantLoadPercent) ' Plant Loadings dictionary
    ''' <summary>
    ''' Validation compares this sum exactly to 100, so the shares must total exactly 100.
    ''' </summary>
    Public ReadOnly Property HeatPlantLoadSum As Single
        Get
            Dim mySum As Single = 0
            For Each curLoad In HeatPlantLoads
                mySum += curLoad.LoadPercent
            Next
            Return mySum
        End Get
    End Property

    <CheckData()>
    Public Sub ValidateData(msgs As MessageList)
        If HWusage.Value < 0 Then
            msgs.AddMessage("HWusage", "Hot Water Usage cannot be negative.  Please enter 0 or a positive usage.", True, ValidationMessage.SeverityLevel.WarningError)
        End If

        ' Plant shares are required only when the system carries some load. A system with no
        ' usage, no circulation and no tanks passes with no plants listed.
        If (HWusage.Value > 0 Or IsCirculatingSystem Or StorageList.Count > 0) And HeatPlantLoadSum <> 100 Then
            msgs.AddMessage("HeatPlantLoadSum", "For the DHW System, please enter Heating Plant loading percentages that add up to 100%.", True, ValidationMessage.SeverityLevel.WarningError)
        End If

        ' Pipe inputs matter only for circulating systems. Otherwise distribution loss is a flat
        ' share of demand.
        If IsCirculatingSystem Then
            If CirculationHours <= 0 Or CirculationHours > 24 Then
                msgs.AddMessage("CirculationHours", "Please enter DHW Circulation Hours greater than 0 and less than or equal to 24 hours.", True, ValidationMessage.SeverityLevel.WarningError)
            End If
            If CircSupplyLength <= 0 Then
                msgs.AddMessage("CircSupplyLength", "Please enter a Length of Supply circulation pipe.", True, ValidationMessage.SeverityLevel.WarningError)
            End If
            If CircReturnLength <= 0 Then
                msgs.AddMessage("CircReturnLength", "Please enter a Length of Return circulation pipe.", True, ValidationMessage.SeverityLevel.WarningError)
            End If
            If CircSupplyDiameter <= 0 Then
                msgs.AddMessage("CircSupplyDiameter", "Please enter a Diameter for the Supply circulation pipe.", True, ValidationMessage.SeverityLevel.WarningError)
            End If
            If CircReturnDiameter <= 0 Then
                msgs.AddMessage("CircReturnDiameter", "Please enter a Diameter for the Return circulation pipe.", True, ValidationMessage.SeverityLevel.WarningError)
            End If
            If CircSupplyRvalue < 0 Then
                msgs.AddMessage("CircSupplyRvalue", "Please enter a non-negative R-value for the Supply circulation pipe.", True, ValidationMessage.SeverityLevel.WarningError)
            End If
            If CircReturnRvalue < 0 Then
                msgs.AddMessage("CircReturnRvalue", "Please enter a non-negative R-value for the Return circulation pipe.", True, ValidationMessage.SeverityLevel.WarningError)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pumps get no load arrays here. This must run before pump heat or electricity is read.
    ''' </summary>
    Public Sub Calculate()
        'Calculating the pumps and fans on the DHW system
        Pumps.Calculate(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Returns heat loss per hour of flow. Insulation is taken as R-4 per inch, so thickness is R /
    ''' 4. Example: a 1.5 in pipe with R-4 over 10 ft has 1 in of insulation and a 3.5 in outer
    ''' diameter. Its surface is 0.2917 ft x pi x 10 = 9.16 sq ft, multiplied by the temperature
    ''' difference and divided by the total R.
    ''' </summary>
    Private Function PipeHeatLossRate(PipeDiameter As Single, PipeLength As Single, InsulationRValue As Single, WaterTemp As Single, AirTemp As Single) As Single

        'calculation the outside diameter of pipe
        'OD - outer diameter of pipe + insulation
        Dim InsulThickness As Single = InsulationRValue / 4

        'Cal Cyclinder Surface Area
        Dim CylinderS As Single

        Dim PipeOD As Single = ((PipeDiameter + 2 * InsulThickness) / 12) * Math.PI * PipeLength ' compute convert to ft
        CylinderS = PipeOD

        'heat loss
        Return CylinderS * (WaterTemp - AirTemp) / (InsulationRValue + MovingAirFilmR(0))
    End Function

    ''' <summary>
    ''' Energy to heat the daily usage from mains temperature, in Btu/day. Example: 60 gal x 8.22 x
    ''' (135 - 40) = 46,854. The rise uses 135, so ActualDHWtemp does not change this load.
    ''' </summary>
    Private Function DailyHWDemandLoad() As Single
        ' load goes into tank
        Return HWusage.Value * PoundsPerGallonWater * (135 - SourceWaterTemp) 'Btu/day
    End Function

    ''' <summary>
    ''' Daily pipe loss. Circulation loss accrues only for CirculationHours. Without circulation it
    ''' is 3% of demand, so 46,854 gives about 1,406.
    ''' </summary>
    Private Function DistributionDailyHeatLoss() As Single
        Dim mySum As Single = 0

        If IsCirculatingSystem Then ' If circulation, add circ line losses
            'SUPPLY
            mySum += (PipeHeatLossRate(CircSupplyDiameter, CircSupplyLength, CircSupplyRvalue, ActualDHWtemp, AmbientTemp)) * CirculationHours

            'RETURN
            mySum += (PipeHeatLossRate(CircReturnDiameter, CircReturnLength, CircReturnRvalue, ActualDHWtemp, AmbientTemp)) * CirculationHours
        Else ' Else 3% of demand load
            mySum = DailyHWDemandLoad() * 0.03
        End If

        Return mySum
    End Function

    ''' <summary>
    ''' Daily load the plants must supply. Pump heat reaching the water is subtracted because it
    ''' offsets plant output. Only the first month of the pump array is used.
    ''' </summary>
    Private Function DailyHeatingLoad() As Single
        '---- NOTE: removed Stack heat loss, it was making it look like gas water heaters
        '-----    are so terribly inefficient.  Since the Stack losses are included in the
        '-----    Storage loss estimate, removing the stack losses from this equation brings
        '-----    fuel consumption in line with field data.
        Return 0 +
            DailyHWDemandLoad() +
            DistributionDailyHeatLoss() +
            24 * StorageList.HourlyHeatLoss(ActualDHWtemp, AmbientTemp) -
            Pumps.HourlyHeatToFluid.AverageToMonthArray()(0) * 24
    End Function

    ''' <summary>
    ''' Pipe plus tank loss as a fraction of demand. It returns 0 when demand is zero, which avoids
    ''' dividing by zero.
    ''' </summary>
    Public Function CircAndStorageLossFrac()
        Dim totLoad As Single = DailyHWDemandLoad()

        Return IIf(totLoad > 0, (DistributionDailyHeatLoss() + 24 * StorageList.HourlyHeatLoss(ActualDHWtemp, AmbientTemp)) / totLoad, 0.0)
    End Function

    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        Return Pumps.ElectricPeakLoad
    End Function

    Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        Dim myVal As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)

        ' Pumps
        myVal(EndUses.DHW) = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.FuelType)
        myVal(EndUses.DHW).Add(FuelType.Electric, Pumps.HourlyElectricUse)

        Return myVal
    End Function

    Public Overridable Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        Return New DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum)
    End Function

    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
        Dim myVal As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)

        myVal.AddDictionary(StorageList.HourlySensibleHeatGain(ActualDHWtemp))
        myVal.AddDictionary(Pumps.HourlySensibleHeatGain)

        ' distribution losses
        Dim distLoss As New MonthArrayOfTypicalWeek
        ' The daily loss is spread evenly over 24 hours into the perimeter zone, even when
        ' circulation runs fewer hours.
        distLoss.SetAllValues(DistributionDailyHeatLoss() / 24)
        Dim newDist As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        newDist.Add(EquipmentLocationEnum.Indoors_Perimeter_Zone, distLoss)
        myVal.AddDictionary(newDist)

        Return myVal
    End Function

    ''' <summary>
    ''' Hourly load for one plant, the same in every month. Example: a daily load of 48,000 gives
    ''' 2,000 per hour, and a 60% plant gets 1,200. A plant not in the list gets the newly
    ''' constructed array unchanged.
    ''' </summary>
    Public Function MonthlyHeatingPlantLoad(PlantID As Integer) As MonthArray
        Dim myVal As New MonthArray(True)
        Dim baseVal As Single = DailyHeatingLoad() / 24
        Dim myPlantLoad As PlantLoadPercent = HeatPlantLoads.Find(Function(x) x.PlantID = PlantID)
        If Not myPlantLoad Is Nothing Then
            myVal.SetAllValues(baseVal * myPlantLoad.LoadPercent / 100)
        End If

        Return myVal
    End Function
End Class
