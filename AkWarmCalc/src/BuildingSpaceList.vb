''' <summary>
''' Holds the building's spaces and rolls their per-space results up to building level. Calculate
''' must run before the heat-gain, simple heating temperature, thermal mass and cooling setpoint
''' accessors, because those only return fields it fills. Calculate runs each space's own Calculate
''' and merges that space's heat gains. Other figures are computed on each call: heating
''' temperatures and setpoints are weighted by perimeter floor area, while occupied hours are
''' weighted by floor area.
''' </summary>
<Serializable()> _
Public Class BuildingSpaceList
Inherits Generic.List(Of BldgSpace)
Implements IHeatProducer

#Region " Properties "
    Public ReadOnly Property FloorArea() As Single
        Get
            Dim area As Single = 0
            For Each bldgSpc As BldgSpace In Me
                area += bldgSpc.FloorArea.Value
            Next
            Return area
        End Get
    End Property

    Public ReadOnly Property FloorAreaPerimeter() As Single
        Get
            Dim intPerimeterFloorArea As Single = 0
            For Each bldgSpc As BldgSpace In Me
                intPerimeterFloorArea += bldgSpc.PerimeterFloorArea
            Next
            Return intPerimeterFloorArea
        End Get
    End Property

    ''' <summary>
    ''' Share of floor area in perimeter zones: 400 of 1,000 gives 0.4. An empty or zero-area list
    ''' gives 0.
    ''' </summary>
    Public ReadOnly Property PerimeterFraction() As Single
        Get
            Dim intFloorArea As Single = FloorArea
            Return IIf(intFloorArea > 0, FloorAreaPerimeter / intFloorArea, 0.0)
        End Get
    End Property

#End Region

#Region " Private Variables "
    Private _HourlySensibleHeatGain As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    Private _HourlyLatentHeatGain As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    Private _SimpleHeatingTempAvg As MonthArray
    Private _HeatingTempAvg As MonthArray
    Private _ThermalMass, _PerimeterThermalMass, _AvgCoolingSetpointOccupied As Single
#End Region

#Region " Public Functions "
    ''' <summary>
    ''' Resets every accumulator first, so repeated calls do not add onto the previous result.
    ''' </summary>
    Public Sub Calculate()
        'Initialize variables
        _HourlySensibleHeatGain = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        _HourlyLatentHeatGain = New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        _SimpleHeatingTempAvg = New MonthArray(True)
        _ThermalMass = 0
        _PerimeterThermalMass = 0
        _AvgCoolingSetpointOccupied = 0

        Dim SpcAreaPerimeterTotal As Single = 0
        Dim SpcAreaTotal As Single = 0
        Dim SpcThermalMass As Single
        Dim SpcArea As Single

        With Me
            For Each space As BldgSpace In Me
                space.Calculate()
                _HourlySensibleHeatGain.AddDictionary(space.HourlySensibleHeatGain)
                _HourlyLatentHeatGain.AddDictionary(space.HourlyLatentHeatGain)
                'Space area will have a value, otherwise will break in space validation.
                SpcArea = space.FloorArea
                SpcAreaTotal += SpcArea
                SpcAreaPerimeterTotal += space.PerimeterFloorArea
                ' Sums each space's monthly temperature times its perimeter floor area, and the
                ' total is divided below. Example: 68 over 300 and 72 over 100 gives (20,400 +
                ' 7,200) / 400 = 69.
                _SimpleHeatingTempAvg.AddArray(space.SimpleHeatingTempAvg.Clone.MultiplyScalar(space.PerimeterFloorArea))
                'Thermal Mass
                SpcThermalMass = space.ThermalMass
                _ThermalMass += SpcThermalMass
                ' Only the perimeter share of each space's mass counts here; PercentPerimeter is a
                ' percentage, so 50 halves the mass.
                _PerimeterThermalMass += SpcThermalMass * space.PercentPerimeter / 100

                'Average Cooling Setpoint in spaces
                _AvgCoolingSetpointOccupied += space.CoolingSetpointOccupied * SpcArea

            Next
            'Average the HeatingTempAvg by perimeter floor area
            If SpcAreaPerimeterTotal > 0 Then
                ' When total perimeter area is zero the weighted sum is left undivided; the same
                ' holds for the cooling setpoint below when total floor area is zero.
                _SimpleHeatingTempAvg.MultiplyScalar(1 / SpcAreaPerimeterTotal)
            End If

            If SpcAreaTotal > 0 Then
                _AvgCoolingSetpointOccupied = _AvgCoolingSetpointOccupied / SpcAreaTotal
            End If
        End With

    End Sub

    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain
        Return _HourlySensibleHeatGain
    End Function

    Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        Return _HourlyLatentHeatGain
    End Function

    'Monthly Simple (Perimeter Temperature based only) Temperature Average for spaces
    Public Function SimpleHeatingTempAvg() As MonthArray
        Return _SimpleHeatingTempAvg
    End Function


    ''' <summary>
    ''' Splits UA among spaces by perimeter floor area share, asks each space for its temperature
    ''' under that share, and sums the results weighted by the same share. With no perimeter area,
    ''' each space gets an equal 1/Count share. An empty list returns a new MonthArray(True) with
    ''' nothing added.
    ''' </summary>
    Public Function HeatingTempAvg(outdoorT As MonthArray, UA As MonthArray) As MonthArray
        Dim outMonthArray As New MonthArray(True)
        Dim perimeterFraction As Single
        Dim UAPercent As MonthArray
        Dim intPerimeterFloorArea As Single = FloorAreaPerimeter
        For Each spc As BldgSpace In Me
            perimeterFraction = IIf(intPerimeterFloorArea > 0, spc.PerimeterFloorArea / intPerimeterFloorArea, 1.0 / Count)
            UAPercent = UA.Clone.MultiplyScalar(perimeterFraction)
            outMonthArray.AddArray(spc.HeatingTempAvg(outdoorT, UAPercent).MultiplyScalar(perimeterFraction))
        Next
        Return outMonthArray
    End Function

    'Average heating setpoint (perimeter floor area weighted average)
    Public Function OccupiedHeatingTempAvg() As Single
        Dim totalPerimeterFloorArea As Single = 0
        Dim totalHeatingSetpoint As Single = 0
        For Each space As BldgSpace In Me
            totalPerimeterFloorArea += space.PerimeterFloorArea
            totalHeatingSetpoint += (space.PerimeterFloorArea * space.HeatingSetpointOccupied)
        Next

        ' Falls back to 70 when no space has perimeter floor area.
        Return IIf(totalPerimeterFloorArea > 0, totalHeatingSetpoint / totalPerimeterFloorArea, 70.0)
    End Function

    Public Function PeopleOccupied() As Integer
        Dim iPeople As Integer = 0
        For Each space As BldgSpace In Me
            iPeople += space.PeopleOccupied
        Next
        Return iPeople
    End Function

    Public Function AverageOccupiedHours() As Single
        Dim intTotalArea As Single = 0
        Dim intHours As Single = 0
        For Each space As BldgSpace In Me
            intTotalArea += space.FloorArea.Value
            ' Element 0 of high-use hours over element 0 of hours in month, times 24, gives hours
            ' per day: a ratio of one third gives 8. Each space counts in proportion to its floor
            ' area.
            intHours += space.OccupiedSchedule.MonthlyHighUseHours(0) / MonthArray.HoursInMonth(0) * 24 * space.FloorArea.Value
        Next

        Return IIf(intTotalArea > 0, intHours / intTotalArea, 0.0)

    End Function
    Public Function ThermalMass() As Single
        Return _ThermalMass
    End Function

    Public Function ThermalMassPerimeter() As Single
        Return _PerimeterThermalMass
    End Function

    Public Function AvgCoolingSetpointOccupied() As Single
        Return _AvgCoolingSetpointOccupied
    End Function

#End Region

End Class
