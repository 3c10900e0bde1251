Imports DataAttributes
''' <summary> A space of the building: its use, occupancy, setpoints and heating setback improvement </summary>
<Serializable()> Public Class BldgSpace
    Inherits SmartObject
    Implements IHeatProducer
    Implements IImprovement


#Region "Data"

    ''' <summary>   Sensible occupant Heat Gain per Person </summary>
    Private _SensibleGainPerPerson As Single = 247.5

    ''' <summary> Latent occupant Heat Gain per Person  </summary>
    Private _LatentGainPerPerson As Single = 177.5

    ''' <summary> Name of the Space </summary>
    Private _Description As String = ""

    ''' <summary> Use of the Space  </summary>
    Private _SpaceUsage As SpaceUse = SpaceUse.Other

    ''' <summary> Use Description if the type is Other. </summary>
    Private _OtherUseDescription As String = ""

    ''' <summary> Floor Area of the Space; in SquareFeet </summary>
    Private _FloorArea As New ArithExpression

    ''' <summary> When is the space Occupied </summary>
    Private _OccupiedSchedule As New UsageSchedule

    ''' <summary> During occupied period, the average number of occupants in the Space.  </summary>
    Private _PeopleOccupied As Integer = 0

    ''' <summary> During unoccupied period, the average number of occupants in the Space.  </summary>
    Private _PeopleUnoccupied As Integer = 0

    ''' <summary>  Heating setpoint used during the Occupied Period; in Degrees F </summary>
    Private _HeatingSetpointOccupied As Single = 70F

    ''' <summary>  Heating setpoint used during the Unoccupied Period; in Degrees F </summary>
    Private _HeatingSetpointUnoccupied As Single = 70F

    ''' <summary>  Cooling setpoint used during the Occupied Period; in Degrees F </summary>
    Private _CoolingSetpointOccupied As Single = 75F

    ''' <summary>  Cooling setpoint used during the Unoccupied Period; in Degrees F </summary>
    Private _CoolingSetpointUnoccupied As Single = 75F
    ''' <summary>  Is there an opportunity to setback the Heating Temperature </summary>
    Private _EvalHtgSetback As Boolean = False

    ''' <summary> Heating setpoint used during setback; in Degrees F </summary>
    Private _HtgSetbackTemp As Single = 60F

    ''' <summary> Capital Cost of thermostat for flectronic setback of heating theremostat capabilities.. </summary>
    Private _HtgSetbackCost As Single = 200F

    ''' <summary>  Are there any general notes? </summary>
    Private _Notes As String = ""

    ''' <summary> The Percentage of the floor area that is a perimeter floor area.
    ''' Used as an input into calculating perimeter heat gain and core heat gain due to occupants.
    ''' Left Flexible at this time. </summary>
    Private _PercentPerimeter As Single = 100

    ''' <summary> Level of thermal mass for the space </summary>
    Private _MassLevel As ThermalMassLevel = ThermalMassLevel.Standard


#End Region

    ''' <summary>   Fraction of high use occupancy by the month's typical week  </summary>
    Private _HourlyOccupiedFrac As MonthArrayOfTypicalWeek

    ''' <summary>  Number of occupants sensible heat gain by typical week hour by month. Includes the average number of persons who are unoccupied.</summary>
    Private _HourlySensibleHeatGain As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)

    ''' <summary>  Number of occupants latent heat gain by typical week hour by month. Includes the average number of persons who are unoccupied. </summary>
    Private _HourlyLatentHeatGain As New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)

    ''' <summary>  Space heating temperature toward which the building is heated is dependent on occupancy pattern and setpoints.</summary>
    Private _SimpleHeatingTempAvg As New MonthArray(True)

#Region "Properties"

    ''' <summary> Name of the Space </summary>
    <NotZeroLengthAttribute(Message:="Please enter the Description of this Space.")>
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value

        End Set
    End Property


    ''' <summary> Space Use of the Space  </summary>
    Public Enum SpaceUse
        Other = 0
        Office
        Retail_Food
        Retail_Misc
        Healthcare
        Classroom
        Gymnasium
        Multi_Purpose
        Assembly
        Dining_Drinking
        Kitchen
        Bathroom
        Warehouse
        Shop
        Garage
        Accomodation
        Residential
        Washeteria
        Industrial
    End Enum
    ''' <summary> Space Use of the Space </summary>
    Public Property SpaceUsage() As SpaceUse
        Get
            Return _SpaceUsage
        End Get
        Set(ByVal value As SpaceUse)
            ' The per-person gains are set by this setter. The field default of Other
            ' does not pass through it, so the gain fields start at the Other values.
            ' Calculate divides latent by sensible gain, which is nonzero for every usage.
            _SpaceUsage = value

            'Setup SensibleHeat Gain 'sensibleheat per person based on calling program

            Select Case _SpaceUsage
                Case SpaceUse.Gymnasium
                    _SensibleGainPerPerson = 710
                    _LatentGainPerPerson = 1090
                Case SpaceUse.Assembly, SpaceUse.Classroom
                    _SensibleGainPerPerson = 225
                    _LatentGainPerPerson = 105
                Case SpaceUse.Office,
                 SpaceUse.Multi_Purpose, SpaceUse.Bathroom, SpaceUse.Accomodation, SpaceUse.Residential, SpaceUse.Other
                    _SensibleGainPerPerson = 247.5
                    _LatentGainPerPerson = 177.5
                Case SpaceUse.Retail_Food, SpaceUse.Retail_Misc, SpaceUse.Healthcare, SpaceUse.Washeteria
                    _SensibleGainPerPerson = 250
                    _LatentGainPerPerson = 225
                Case SpaceUse.Dining_Drinking, SpaceUse.Kitchen
                    _SensibleGainPerPerson = 275
                    _LatentGainPerPerson = 275
                Case SpaceUse.Warehouse, SpaceUse.Garage, SpaceUse.Industrial, SpaceUse.Shop
                    _SensibleGainPerPerson = 375
                    _LatentGainPerPerson = 625
                ' Every SpaceUse member is listed above, so this branch is reached only by a
                ' value outside the enum. It uses the same gains as Office and Other.
                Case Else
                    _SensibleGainPerPerson = 247.5
                    _LatentGainPerPerson = 177.5
            End Select
        End Set
    End Property

    ''' <summary> If the space use is Other, this describes the use. </summary>
    Public Property OtherUseDescription() As String
        Get
            Return _OtherUseDescription
        End Get
        Set(ByVal value As String)
            _OtherUseDescription = value
        End Set
    End Property

    ''' <summary> Floor Area of the Space; in SquareFeet </summary>
    Public Property FloorArea() As ArithExpression
        Get
            Return _FloorArea
        End Get
        Set(ByVal value As ArithExpression)
            _FloorArea = value
        End Set
    End Property

    ''' <summary> When is the space Occupied </summary>
    Public Property OccupiedSchedule() As UsageSchedule
        Get
            Return _OccupiedSchedule
        End Get
        Set(ByVal value As UsageSchedule)
            _OccupiedSchedule = value
        End Set
    End Property

    ''' <summary> Average number of occupants in the Space.  </summary>
    <NonNegativeAttribute(Message:="Please Enter a 0 or positive number of occupants during the occupied period.")>
    Public Property PeopleOccupied() As Integer
        Get
            Return _PeopleOccupied
        End Get
        Set(ByVal value As Integer)
            _PeopleOccupied = value
        End Set
    End Property

    ''' <summary> Average number of occupants in the Space.  </summary>
    <NonNegativeAttribute(Message:="Please Enter a 0 or positive number of occupants during the unoccupied period.")>
    Public Property PeopleUnoccupied() As Integer
        Get
            Return _PeopleUnoccupied
        End Get
        Set(ByVal value As Integer)
            _PeopleUnoccupied = value
        End Set
    End Property

    ''' <summary> Heating setpoint used during the Occupied Period; in Degrees F </summary>
    <ValidNumberRangeAttribute(32, 90, Message:="Please enter a heating setpoint used when occupied between 32 and 90 degrees F.")>
    Public Property HeatingSetpointOccupied() As Single
        Get
            Return _HeatingSetpointOccupied
        End Get
        Set(ByVal value As Single)
            _HeatingSetpointOccupied = value
        End Set
    End Property


    ''' <summary> Heating setpoint used during the Unoccupied Period; in Degrees F </summary>
    <ValidNumberRangeAttribute(32, 90, Message:="Please enter a heating setpoint used when unoccupied between 32 and 90 degrees F.")>
    Public Property HeatingSetpointUnoccupied() As Single
        Get
            Return _HeatingSetpointUnoccupied
        End Get
        Set(ByVal value As Single)
            _HeatingSetpointUnoccupied = value
        End Set
    End Property


    ''' <summary> Cooling setpoint used during the Occupied Period; in Degrees F </summary>
    <ValidNumberRangeAttribute(50, 90, Message:="Please enter a cooling setpoint used when occupied between 50 and 90 degrees F.")>
    Public Property CoolingSetpointOccupied() As Single
        Get
            Return _CoolingSetpointOccupied
        End Get
        Set(ByVal value As Single)
            _CoolingSetpointOccupied = value
        End Set
    End Property

    ''' <summary> Cooling setpoint used during the Unoccupied Period; in Degrees F </summary>
    <ValidNumberRangeAttribute(50, 90, Message:="Please enter a cooling setpoint used when unoccupied between 50 and 90 degrees F.")>
    Public Property CoolingSetpointUnoccupied() As Single
        Get
            Return _CoolingSetpointUnoccupied
        End Get
        Set(ByVal value As Single)
            _CoolingSetpointUnoccupied = value
        End Set
    End Property

    ''' <summary>  Is there an opportunity to setback the Heating Temperature </summary>
    Public Property EvalHtgSetback() As Boolean
        Get
            Return _EvalHtgSetback
        End Get
        Set(ByVal value As Boolean)
            _EvalHtgSetback = value
        End Set
    End Property

    ''' <summary> Heating setpoint used during setback; in Degrees F </summary>
    Public Property HtgSetbackTemp() As Single
        Get
            Return _HtgSetbackTemp
        End Get
        Set(ByVal value As Single)
            _HtgSetbackTemp = value
        End Set
    End Property

    ''' <summary> Capital Cost of thermostat for flectronic setback of heating theremostat capabilities. </summary>
    Public Property HtgSetbackCost() As Single
        Get
            Return _HtgSetbackCost
        End Get
        Set(ByVal value As Single)
            _HtgSetbackCost = value
        End Set
    End Property

    ''' <summary>  Are there any general notes? </summary>
    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

    ''' <summary> The Percentage of the floor area that is a perimeter floor area.
    ''' Used as an input for  perimeter heat gain and core heat gain due to occupants.
    ''' Left Flexible at this time. </summary>
    <ValidNumberRangeAttribute(0, 100, Message:="Please enter a Percent Perimeter between 0 and 100.")>
    Public Property PercentPerimeter() As Single
        Get
            Return _PercentPerimeter
        End Get
        Set(ByVal value As Single)
            _PercentPerimeter = value
        End Set
    End Property

    ''' <summary>  Returns the perimeter floor area as the Percentage of the floor area that is perimeter floor area
    '''  times the current floor area. </summary>
    ReadOnly Property PerimeterFloorArea() As Single
        Get
            ' PercentPerimeter runs 0 to 100, so it is scaled to a fraction first: 40 percent
            ' of 1,000 square feet gives 400.
            Return CType(PercentPerimeter / 100 * FloorArea.Value, Single)
        End Get
    End Property

    ''' <summary> Level of thermal mass for the space </summary>
    Public Enum ThermalMassLevel
        Standard = 0
        Heavy = 1
    End Enum
    ''' <summary> Level of thermal mass for the space </summary>
    Public Property MassLevel() As ThermalMassLevel
        Get
            Return _MassLevel

        End Get
        Set(ByVal value As ThermalMassLevel)
            _MassLevel = value

        End Set
    End Property

    ''' <summary> Thermal Mass based on the Mass Level and the FloorArea </summary>
    ''' <returns></returns>
    Public Function ThermalMass() As Single

        Dim ThermMass As Single
        Dim FArea As Single = FloorArea.Value
        ' Mass is 3.5 per square foot of floor for Standard and double that for Heavy, so
        ' 1,000 square feet gives 3,500 or 7,000. HeatingTempAvg divides this by UA.
        Select Case MassLevel
            Case ThermalMassLevel.Standard
                ThermMass = FArea * 3.5
            Case ThermalMassLevel.Heavy
                ThermMass = FArea * 7
            Case Else
                ' A value outside the enum is treated as Standard.
                ThermMass = FArea * 3.5
        End Select
        Return ThermMass

    End Function

#End Region

#Region "Methods"
    ''' <summary> Validates Data and Return Messages to be attached to Form </summary>
    <CheckDataAttribute>
    Public Sub ValidateData(ByVal msgs As MessageList)

        ' A description is required only for the Other usage.
        If SpaceUsage = BldgSpace.SpaceUse.Other And OtherUseDescription.Length = 0 Then
            msgs.AddMessage("OtherUseDescription", "Please describe the Space Type.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' FloorArea has no attribute check, so a zero or negative area is caught here.
        If FloorArea.Value <= 0 Then
            msgs.AddMessage("FloorArea", "Please enter a Floor Area.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' A schedule with no usage seasons is rejected, since Calculate takes its hourly
        ' occupancy fractions from this schedule.
        If OccupiedSchedule.UsageSeasons.Count = 0 Then
            msgs.AddMessage("OccupiedSchedule", "Please Enter an Occupied Schedule for this Space.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' HtgSetbackTemp has no range attribute, so its range is checked here, and only when
        ' the setback is evaluated. The range message and the ordering message can both be
        ' raised together.
        If EvalHtgSetback Then

            If HtgSetbackTemp > 70.0 Or HtgSetbackTemp < 32.0 Then
                msgs.AddMessage("HtgSetbackTemp", "Please enter a Heating Setback temperature between 32 and 70 degrees F.", True, ValidationMessage.SeverityLevel.Error)
            End If

            ' When applied, the setback replaces the unoccupied setpoint as the low end of the
            ' heating range, so it must sit below that setpoint to lower anything.
            If HtgSetbackTemp >= HeatingSetpointUnoccupied Then
                msgs.AddMessage("HtgSetbackTemp", "Please enter a Heating Setback temperature less than the normal Unoccupied Period Heating Setpoint.", True, ValidationMessage.SeverityLevel.Error)
            End If

            If HtgSetbackCost <= 0 Then
                msgs.AddMessage("HtgSetbackCost", "Please enter a Heating Setback cost greater than $0.", True, ValidationMessage.SeverityLevel.Error)
            End If

        End If

    End Sub

    ''' <summary> Calculates the space over the twelve months of the year.  </summary>
    ''' <remarks>  </remarks>    
    Public Sub Calculate()

        'Hourly Schedule percents.
        _HourlyOccupiedFrac = OccupiedSchedule.MonthArrayOfTypicalWeekPctHighUse

        'get the Hourly Average Number of occupied person in the space
        Dim HourlyOccupants As MonthArrayOfTypicalWeek 'Hourly occupants by typicalweek
        ' Occupants in each hour run linearly from PeopleUnoccupied at fraction 0 to
        ' PeopleOccupied at fraction 1. With 20 occupied, 4 unoccupied and a fraction of 0.5,
        ' the hour has 0.5 x 16 + 4 = 12 people. Working on a clone keeps this scaling off
        ' _HourlyOccupiedFrac, which HeatingTempAvg reads later.
        HourlyOccupants = _HourlyOccupiedFrac.Clone()
        HourlyOccupants.MultiplyScalar(PeopleOccupied - PeopleUnoccupied)
        HourlyOccupants.AddScalar(PeopleUnoccupied)

        'Get the heat Gain by area on an hourly basis
        Dim HourlyPerimeterOccupants As MonthArrayOfTypicalWeek
        HourlyPerimeterOccupants = HourlyOccupants.Clone()
        ' Sensible gain is split by PercentPerimeter. At 247.5 per person and 60 percent
        ' perimeter, each person adds 148.5 to the perimeter zone and 99 to the core; the two
        ' always sum to the full per-person gain.
        HourlyPerimeterOccupants.MultiplyScalar(CType((_SensibleGainPerPerson * PercentPerimeter / 100), Single))
        Dim HourlyCoreOccupants As MonthArrayOfTypicalWeek
        HourlyCoreOccupants = HourlyOccupants.Clone()
        HourlyCoreOccupants.MultiplyScalar(CType(_SensibleGainPerPerson * (100 - PercentPerimeter) / 100, Single))

        ' Both zone entries are replaced on every Calculate, so repeated runs do not
        ' accumulate.
        _HourlySensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone) = HourlyPerimeterOccupants
        _HourlySensibleHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone) = HourlyCoreOccupants


        '---- LATENT HEAT Gain ------
        'Get the heat Gain by area on an hourly basis By Month
        Dim HourlyLatentPerimeterOccupants As MonthArrayOfTypicalWeek
        HourlyLatentPerimeterOccupants = HourlyPerimeterOccupants.Clone()
        ' Latent gain is the sensible series scaled by the latent-to-sensible ratio, which
        ' keeps the same perimeter and core split. For Office the ratio is 177.5 / 247.5,
        ' about 0.717. It needs a nonzero sensible gain, which the field defaults and the
        ' SpaceUsage setter provide.
        HourlyLatentPerimeterOccupants.MultiplyScalar(_LatentGainPerPerson / _SensibleGainPerPerson)
        Dim HourlyLatentCoreOccupants As MonthArrayOfTypicalWeek
        HourlyLatentCoreOccupants = HourlyCoreOccupants.Clone()
        HourlyLatentCoreOccupants.MultiplyScalar(_LatentGainPerPerson / _SensibleGainPerPerson)

        _HourlyLatentHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone) = HourlyLatentPerimeterOccupants
        _HourlyLatentHeatGain(EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone) = HourlyLatentCoreOccupants

        '---- Heating Temp Avg
        Dim HourlyAvgMonthOccFrac As MonthArray
        ' The typical-week fractions are reduced to one average occupied fraction per month.
        HourlyAvgMonthOccFrac = _HourlyOccupiedFrac.AverageToMonthArray

        'Factor for occupant availability from setpoint to setback, if present
        Dim SetpointRange As Double = HeatingSetpointOccupied - CType(IIf(Applied, HtgSetbackTemp, HeatingSetpointUnoccupied), Single)

        ' When the setback is applied, the setback temperature replaces the unoccupied
        ' setpoint as the low end. Each month's average is that low end plus the occupied
        ' fraction of the range: occupied 70, setback 60 and a fraction of 0.3 give 60 + 0.3 x
        ' 10 = 63.
        For i As Integer = 1 To 12
            _SimpleHeatingTempAvg(i) = HourlyAvgMonthOccFrac(i) * SetpointRange + CType(IIf(Applied, HtgSetbackTemp, HeatingSetpointUnoccupied), Single)
        Next i

    End Sub

    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain

        Return _HourlySensibleHeatGain
    End Function

    Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain

        Return _HourlyLatentHeatGain
    End Function

    Public Function SimpleHeatingTempAvg() As MonthArray

        Return _SimpleHeatingTempAvg
    End Function

    ''' <summary>
    ''' Steps through each month's typical week hour by hour, carrying the space temperature
    ''' from one hour to the next, and returns the mean of each month's 168 hourly values.
    ''' outdoorT and UA are indexed by month 1 to 12.
    ''' </summary>
    Public Function HeatingTempAvg(ByVal outdoorT As MonthArray, ByVal UA As MonthArray) As MonthArray
        'The average heating temperature of the building is averaged between the outdoor temperature
        '	based on the coping limit for the heat gain
        Dim EstTavg As New MonthArray(True)

        Dim outdoorTemp As Single
        Dim Table As Single(,)
        Dim hourTarget As Single
        Dim Tc As Single 'coping capacity limit
        Dim Tz As Single 'space temperature
        Dim Th As Single

        'Setback parameters
        Dim SetbackTemp As Single = CType(IIf(Applied, HtgSetbackTemp, HeatingSetpointUnoccupied), Single)
        ' This is the same low end as in Calculate: the setback temperature when applied,
        ' otherwise the unoccupied setpoint. hourTarget below is each hour's target, running from
        ' this low end up to the occupied setpoint.
        Dim SetbackDelta As Single = HeatingSetpointOccupied - SetbackTemp
        Dim CoolNormTemp As Single = CoolingSetpointUnoccupied
        Dim CoolSetPhase As Single = CoolingSetpointOccupied

        'inital building temp - set to setback temp
        Dim NetDeltaTemp As Single = _HourlyOccupiedFrac(1)(0, 0) * SetbackDelta + SetbackTemp

        ' The starting temperature is January's first scheduled hour, so the first hour takes
        ' the unchanged branch. After that, the temperature carries over from the last hour of
        ' one month into the first hour of the next.
        For j As Integer = 1 To 12

            Table = _HourlyOccupiedFrac(j).Values
            outdoorTemp = outdoorT(j)
            ' Tc is thermal mass over the month's UA, and a larger Tc slows the unoccupied
            ' drift. A mass of 3,500 over a UA of 350 gives a Tc of 10.
            Tc = CType(ThermalMass() / UA(j), Single)
            For I As Integer = 0 To 6

                For k As Integer = 0 To 23

                    hourTarget = Table(I, k) * SetbackDelta + SetbackTemp

                    'During occupied period & setback
                    Select Case hourTarget

                        ' An exact match with last hour's temperature holds it there, with no
                        ' recovery term.
                        Case NetDeltaTemp 'Continue at Setback temp                                    
                            Tz = NetDeltaTemp
                            Th = 0

                        Case Is < NetDeltaTemp
                            'Unoccupied period at setback temp
                            If Table(I, k) = 0 Then
                                'Unoccupied
                                Tz = NetDeltaTemp - (NetDeltaTemp - outdoorTemp - 5) / Tc
                                ' The space drifts a 1/Tc share of the way toward five degrees
                                ' above outdoor, but never below the hour's target. From 65
                                ' with 10 outdoors and a Tc of 10, it falls to 65 - 50/10 =
                                ' 60; with a target of 62 it is held at 62.
                                Tz = Math.Max(Tz, hourTarget)
                                Th = 0
                            Else
                                'Recovery
                                Tz = Math.Min(Tz, CoolSetPhase)
                                ' A partly occupied hour whose target is still below last
                                ' hour's temperature keeps that temperature, capped at the
                                ' occupied cooling setpoint.
                                Th = 0
                            End If

                        Case Is > NetDeltaTemp
                            ' A rising target is reached within the hour, and half the rise is
                            ' added to that hour's total. Going from 60 to 70 counts the hour
                            ' as 75.
                            Tz = hourTarget
                            Th = 0.5 * (hourTarget - NetDeltaTemp)

                    End Select

                    EstTavg(j) += (Tz + Th)
                    ' The hour's temperature, without the half-rise term, is the starting
                    ' point for the next hour.
                    NetDeltaTemp = Tz

                Next k
            Next I
            ' 7 days times 24 hours gives 168 hourly values per typical week.
            EstTavg(j) /= 168
        Next j

        Return EstTavg

    End Function

#End Region

#Region "Implements IImprovement"

    ''' <summary> Is the improvement possible because the applicable part exists? </summary>
    Public Function Available() As Boolean Implements IImprovement.Available

        ' The setback is offered as an improvement only when the space is flagged for
        ' evaluation.
        Return EvalHtgSetback

    End Function


    ''' <summary> Description of the improvement </summary>
    ''' <param name="pass">just used to pass something to overload</param>
    Public ReadOnly Property Description(ByVal pass As String) As String
        Get

        Return String.Format("Implement a {0} Heating Temperature Unoccupied Setback to {1:0.0} deg F for the {2} space.",
                      "Space", _HtgSetbackTemp, _Description)

        End Get
    End Property
    Private Function IImprovement_Description() As String Implements IImprovement.Description
        Return Description("")
    End Function


    ''' <summary> Cost category of the improvement </summary>
    Public Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category

        Return ImprovementItemResults.ImproveCategory.Setback_Thermostat

    End Function

    ''' <summary> Subcategory for cost category, may be blank </summary>
    Public Function SubCategory() As String Implements IImprovement.SubCategory

        Return ""

    End Function

    ''' <summary> Description of the existing system </summary>
    Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription

        Return String.Format("Existing Unoccupied Heating Setpoint: {0:0.0} deg F", _HeatingSetpointUnoccupied)

    End Function

    ''' <summary> Is the improvement modeled? </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Property Applied() As Boolean Implements IImprovement.Applied
        Get
            ' Applied switches Calculate and HeatingTempAvg from the unoccupied setpoint to
            ' the setback temperature. XmlSerializer skips this property, so a space read from
            ' XML starts with the setback not applied.
            Return _SetbackApplied

        End Get
        Set(ByVal Value As Boolean)
            _SetbackApplied = Value
        End Set
    End Property
    Private _SetbackApplied As Boolean = False


    ''' <summary> Capital cost of the improvement </summary>
    Public Function InitialCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.InitialCost

        ' The same entered cost is returned for every city cost level.
        Return _HtgSetbackCost

    End Function


    ''' <summary> Ongoing maintenance costs of the improvement per year </summary>
    Public Function MaintenanceCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
        Return 0.0
    End Function

    ''' <summary> The expected design life of the improvement in years, </summary>
    Public Function Life() As Integer Implements IImprovement.Life

        Return 15

    End Function

    ''' <summary> Choices available for element/modification type </summary>
    Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile

        Return ""

    End Function

    ''' <summary> Improvement ID taken from Shell or Mechanical component library entry </summary>
    Public Function ImproveID() As Short Implements IImprovement.ImproveID

        Return -99

    End Function


    ''' <summary>  OptimalID taken from Shell or Mechanical component library entry </summary>
    Public Function OptimalID() As Short Implements IImprovement.OptimalID

        Return -99

    End Function

    ''' <summary> Only relevant to bldgSpaces:  the location that is being setback </summary>
    Public Function Location() As String Implements IImprovement.Location
        ' The space name serves as the location of the setback.
        Return Description
    End Function

    ''' <summary> The improvement note</summary>
    Public Function Note() As String Implements IImprovement.Note

        Return ""

    End Function

    ''' <summary> The selected boilerplate associated with this improvement</summary>
    Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate

        Return New List(Of String)

    End Function

    ''' <summary> Not applicable to space improvements, return</summary>
    ''' 
    Public Sub OptimizeEfficiencyLevel(energyCalculator As IEnergyCalculator, cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel
        Return
    End Sub


#End Region
End Class
