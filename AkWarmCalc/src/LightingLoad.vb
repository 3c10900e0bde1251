' Models one lighting load and derives its fixture wattage and equipment label from the lamp
' record in the energy library plus the ballast settings. Each input setter marks the derived
' Wattage and EquipmentType as stale. Their getters rebuild them lazily from LampInfo, which is
' fetched by lamp ID and cached, and store the result in the base class. The Valid* functions list
' the ballast choices each lamp power model allows, and ValidateData checks the current inputs
' against them. Seven lighting control-savings objects are added to the base LoadControls list,
' and CopyProperties copies inputs and controls from another LightingLoad.
Imports AkWarmEnergyLibraryEntities
Imports DataAttributes
Imports AkWarmEnergyLibrary

<Serializable()> _
Public Class LightingLoad
    Inherits HourlyLoad
    ''' <summary>
    ''' The member names, not the descriptions, are what EquipmentType writes into the label (for
    ''' example "FLUOR"). ValidateData also compares them with LampInfo.LightingType.
    ''' </summary>
    Enum LightingTypes
        <EnumDescription("Incandescent")>
        INCAN
        <EnumDescription("Fluorescent")>
        FLUOR
        <EnumDescription("Metal Halide")>
        MH
        <EnumDescription("Mercury Vapor")>
        MV
        <EnumDescription("High Pressure Sodium")>
        HPS
        <EnumDescription("Low Pressure Sodium")>
        LPS
        <EnumDescription("LED")>
        LED
        <EnumDescription("Induction")>
        INDUCT
    End Enum
    Enum BallastOutputLevel
        <EnumDescription("Standard Light Output")>
        StandardLight
        <EnumDescription("Low Light Output")>
        LowLight
        <EnumDescription("High Light Output")>
        HighLight
    End Enum
    ''' <summary>
    ''' None is the enum's zero value, so a one-element array created with Dim x(0) holds None, and
    ''' a zero-filled field reads as None.
    ''' </summary>
    Enum BallastTypes
        <EnumDescription("[None]")>
        None
        <EnumDescription("Magnetic")>
        Magnetic
        <EnumDescription("Efficient Magnetic")>
        EfficMagnetic
        <EnumDescription("Standard Electronic")>
        StdElectronic
        <EnumDescription("High Efficiency Electronic")>
        HighEfficElectronic
    End Enum
    ''' <summary>
    ''' NA is the zero value, so it is the single element of the default array returned by
    ''' ValidStartTypes.
    ''' </summary>
    Enum BallastStartMethods
        <EnumDescription("Not Applicable or Needed")>
        NA
        <EnumDescription("Rapid Start")>
        Rapid
        <EnumDescription("Instant Start")>
        Instant
        <EnumDescription("Program Start")>
        Program
    End Enum
    Private _LightingType As LightingTypes
    Public Property LightingType As LightingTypes
        Get
            Return _LightingType
        End Get
        Set(value As LightingTypes)
            ' Every input setter follows this pattern: store the value, flag the wattage and the
            ' label as stale, then call OnPropertyChanged. The next read of Wattage or
            ' EquipmentType rebuilds them.
            _LightingType = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    Private _FixtureType As Short = 1
    Public Property FixtureType As Short
        Get
            Return _FixtureType
        End Get
        Set(value As Short)
            _FixtureType = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    Private _LampInfo As AkWarmEnergyLibraryEntities.Lamp = Nothing
    ''' <summary>
    ''' Each read checks the cache against _LampType, so changing LampType makes the next read fetch
    ''' the new record. When NoneOrMissing rejects the current lamp type, Nothing is returned and
    ''' the cache is left as it is.
    ''' </summary>
    Public ReadOnly Property LampInfo As AkWarmEnergyLibraryEntities.Lamp
        Get
            '
            ' Retrieves and returns the Lamp entry from the library.
            '
            If NoneOrMissing(LampType) Then
                Return Nothing
            End If
            '
            ' Fetch information from the lamp database if necessary
            '
            If _LampInfo Is Nothing OrElse _LampInfo.ID <> _LampType Then
                ' Any exception from the library lookup is swallowed and clears the cache. Callers
                ' therefore see Nothing for both an unset lamp and a failed lookup.
                Try
                    ' Fetch from library
                    Dim energyLib As AkWarmEnergyLibrary.EnergyLibrary = EnergyUtil.EnergyLibrary()
                    _LampInfo = energyLib.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Lamp)(_LampType)
                    Return _LampInfo
                Catch
                    ' Handle any errors
                    _LampInfo = Nothing
                    Return Nothing
                End Try
            End If
            Return _LampInfo
        End Get
    End Property

    ''' <summary>
    ''' The default of -99 matches the InvalidValue attribute, so a new load fails validation until
    ''' a lamp is chosen.
    ''' </summary>
    Private _LampType As Short = -99
    <InvalidValue(-99, Message:="Please Select a Lamp Type.")>
    Public Property LampType As Short
        Get
            Return _LampType
        End Get
        Set(value As Short)
            _LampType = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    Private _LampsPerFixture As Integer = 1
    <ValidNumberRange(1, 2147483647, Message:="Please enter the number lamps per fixture.")>
    Public Property LampsPerFixture As Integer
        Get
            Return _LampsPerFixture
        End Get
        Set(value As Integer)
            _LampsPerFixture = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    Private _PercentBurnedOut As Single = 0.0
    <ValidNumberRange(0, 100, Message:="Please enter the percentage of lamps that are burned out.")>
    Public Property PercentBurnedOut As Single
        Get
            Return _PercentBurnedOut
        End Get
        Set(value As Single)
            ' Only the wattage is flagged stale here, because the EquipmentType label does not
            ' include the burned-out percentage.
            _PercentBurnedOut = value
            _WattageNeedsRecalculation = True
            OnPropertyChanged()
        End Set
    End Property

    Private _BallastType As BallastTypes = BallastTypes.None
    Public Property BallastType As BallastTypes
        Get
            Return _BallastType
        End Get
        Set(value As BallastTypes)
            _BallastType = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' Expects LampInfo to be non-null, since it is dereferenced without a check. ValidateData
    ''' calls this only after confirming a lamp record exists.
    ''' </summary>
    Public Function ValidBallastTypes() As BallastTypes()

        ' Self-ballasted and incandescent lamps allow only None. Dim noBallasts(0) makes a
        ' one-element array whose element is the default None.
        If LampInfo.SelfBallasted Or LightingType = LightingTypes.INCAN Then
            Dim noBallasts(0) As BallastTypes
            Return noBallasts
        End If

        ' Each lamp power model string maps to the ballast types it may use. For example, "T8"
        ' accepts efficient magnetic, standard electronic or high-efficiency electronic.
        Select Case LampInfo.PowerModel
            Case "T5"
                Dim validArr() As BallastTypes = {BallastTypes.StdElectronic, _
                                                  BallastTypes.HighEfficElectronic}
                Return validArr
            Case "T8"
                Dim validArr() As BallastTypes = {BallastTypes.EfficMagnetic, _
                                                  BallastTypes.StdElectronic, _
                                                  BallastTypes.HighEfficElectronic}
                Return validArr
            Case "F96T8"
                Dim validArr() As BallastTypes = {BallastTypes.StdElectronic, _
                                                  BallastTypes.HighEfficElectronic}
                Return validArr
            Case "T8HO"
                Dim validArr() As BallastTypes = {BallastTypes.EfficMagnetic, _
                                                  BallastTypes.StdElectronic}
                Return validArr
            Case "T12", "T12HO"
                Dim validArr() As BallastTypes = {BallastTypes.Magnetic, _
                                                  BallastTypes.EfficMagnetic, _
                                                  BallastTypes.StdElectronic}
                Return validArr
            Case "T12VHO"
                Dim validArr() As BallastTypes = {BallastTypes.Magnetic}
                Return validArr
            Case "CFL", "SMFL", "HID"
                Dim validArr() As BallastTypes = {BallastTypes.Magnetic, _
                                                  BallastTypes.StdElectronic}
                Return validArr
            Case "LPS"
                Dim validArr() As BallastTypes = {BallastTypes.Magnetic}
                Return validArr
            Case "LED"
                Dim validArr() As BallastTypes = {BallastTypes.StdElectronic}
                Return validArr
        End Select

        ' Any power model not matched above falls through to the single-element {None} array, the
        ' same as a self-ballasted lamp.
        Dim noBallasts2(0) As BallastTypes
        Return noBallasts2

    End Function

    Private _BallastOutput As BallastOutputLevel = BallastOutputLevel.StandardLight
    Public Property BallastOutput As BallastOutputLevel
        Get
            Return _BallastOutput
        End Get
        Set(value As BallastOutputLevel)
            _BallastOutput = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' Only lamps flagged HasLowAndHiBFballasts may choose low or high output. For all others the
    ''' one-element default array contains just StandardLight.
    ''' </summary>
    Public Function ValidBallastOutputLevels() As BallastOutputLevel()
        If LampInfo.HasLowAndHiBFballasts Then
            Dim validArr() As BallastOutputLevel = {BallastOutputLevel.StandardLight,
                                                    BallastOutputLevel.LowLight,
                                                    BallastOutputLevel.HighLight}
            Return validArr
        Else
            Dim validArr(0) As BallastOutputLevel
            Return validArr
        End If
    End Function

    Private _StartMethod As BallastStartMethods = BallastStartMethods.NA
    Public Property StartMethod As BallastStartMethods
        Get
            Return _StartMethod
        End Get
        Set(value As BallastStartMethods)
            _StartMethod = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' T8 and T8HO lamps must use Instant or Program start, so NA and Rapid fail validation for
    ''' them. Every other model gets a one-element array holding only NA.
    ''' </summary>
    Public Function ValidStartTypes() As BallastStartMethods()

        ' program start is an option only for T8 and T8HO lamps
        Select Case LampInfo.PowerModel
            Case "T8", "T8HO"
                Dim validArr() As BallastStartMethods = {BallastStartMethods.Instant,
                                                         BallastStartMethods.Program}
                Return validArr
            Case Else
                Dim validArr(0) As BallastStartMethods
                Return validArr
        End Select


    End Function

    ''' <summary>
    ''' A value of 0 is replaced with 1 inside the Wattage getter before it is used as a divisor.
    ''' </summary>
    Private _BallastsPerFixture As Integer = 1
    Public Property BallastsPerFixture As Integer
        Get
            Return _BallastsPerFixture
        End Get
        Set(value As Integer)
            _BallastsPerFixture = value
            _WattageNeedsRecalculation = True
            _EquipmentTypeNeedsUpdating = True
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' Set by every input setter and cleared once the getter recomputes or a value is assigned
    ''' directly. A direct assignment therefore sticks until some input changes.
    ''' </summary>
    Private _WattageNeedsRecalculation As Boolean = True
    <ValidNumberRange(0.001, Single.MaxValue, Message:="Invalid power consumption entry (Watts)")>
    Public Overrides Property Wattage As Single
        Get
            ' When LampInfo is Nothing, the stored base wattage is returned unchanged. The flag is
            ' cleared only when LampType is -9; otherwise it stays set, and ValidateData reports
            ' the lamp type instead.
            If _WattageNeedsRecalculation Then
                If LampInfo Is Nothing Then
                    If LampType = -9 Then
                        _WattageNeedsRecalculation = False
                    End If
                Else
                    Dim lampCountCol As New List(Of Integer)
                    ' Self-ballasted lamps, and lamps whose power model is "None", are treated as
                    ' a single group holding all lamps in the fixture.
                    If LampInfo.SelfBallasted Or (LampInfo.PowerModel = "None") Then
                        lampCountCol.Add(LampsPerFixture)
                    Else
                        ' Assigning through the property runs its setter, which raises
                        ' OnPropertyChanged and re-flags both caches. The wattage flag is cleared
                        ' again at the end of this block.
                        If BallastsPerFixture = 0 Then
                            BallastsPerFixture = 1
                        End If
                        ' Lamps are spread as evenly as possible over ballasts, and each ballast's
                        ' power is computed for its own lamp count. For example, 3 lamps on 2
                        ' ballasts gives Ceiling(1.5) = 2 per ballast, producing groups {2, 1}.
                        ' With 4 lamps on 3 ballasts the groups are {2, 2}, so only two ballasts
                        ' are counted.
                        Dim lampsPerBallast As Integer = CInt(Math.Ceiling(LampsPerFixture / BallastsPerFixture))
                        Dim remainingLamps As Integer = LampsPerFixture
                        While remainingLamps > 0
                            Dim thisBallastLamps = Math.Min(remainingLamps, lampsPerBallast)
                            lampCountCol.Add(thisBallastLamps)
                            remainingLamps -= thisBallastLamps
                        End While
                    End If

                    Dim totalLoad As Single = 0.0
                    For Each lampCount In lampCountCol
                        totalLoad += BallastPower(lampCount)
                    Next

                    ' Scales the summed ballast power by the fraction of lamps still working. For
                    ' example, 10 percent burned out multiplies the total by 0.9.
                    totalLoad *= (1.0F - PercentBurnedOut / 100.0F)

                    ' Declare that the recalculation is complete
                    _WattageNeedsRecalculation = False

                    ' load new wattage value to underlying variable
                    MyBase.Wattage = totalLoad

                End If
            End If

            Return MyBase.Wattage
        End Get
        Set(value As Single)
            ' Declare that the recalculation is NOT needed
            _WattageNeedsRecalculation = False

            ' send to underlying variable
            MyBase.Wattage = value
        End Set
    End Property

    ''' <summary>
    ''' Each of the seven control-savings properties starts with its own default instance. Every
    ''' setter stores the new object and then calls UpdateUsePercentages, so replacing a control
    ''' updates the use percentages immediately.
    ''' </summary>
    Private _ManualSwitchingSavings As LoadControlSavings = New LoadControlSavings("Manual Switching", True, True, False, 0, 0, 100, 0)
    Public Property ManualSwitchingSavings As LoadControlSavings
        Get
            Return _ManualSwitchingSavings
        End Get
        Set(value As LoadControlSavings)
            _ManualSwitchingSavings = value
            Me.UpdateUsePercentages()
        End Set
    End Property

    Private _OccupancySensorSavings As LoadControlSavings = New LoadControlSavings("Occupancy Sensor", False, True, False, 25, 0, 95, 0)
    Public Property OccupancySensorSavings As LoadControlSavings
        Get
            Return _OccupancySensorSavings
        End Get
        Set(value As LoadControlSavings)
            _OccupancySensorSavings = value
            Me.UpdateUsePercentages()
        End Set
    End Property

    Private _DaylightSensorSavings As LoadControlSavings = New LoadControlSavings("Daylight Sensor", False, True, True, 0, 0, 0, 0)
    Public Property DaylightSensorSavings As LoadControlSavings
        Get
            Return _DaylightSensorSavings
        End Get
        Set(value As LoadControlSavings)
            _DaylightSensorSavings = value
            Me.UpdateUsePercentages()
        End Set
    End Property

    Private _ManualDimmerSavings As LoadControlSavings = New LoadControlSavings("Manual Dimmer", False, False, True, 0, 30, 0, 30)
    Public Property ManualDimmerSavings As LoadControlSavings
        Get
            Return _ManualDimmerSavings
        End Get
        Set(value As LoadControlSavings)
            _ManualDimmerSavings = value
            Me.UpdateUsePercentages()
        End Set
    End Property

    Private _MultiLevelSwitchSavings As LoadControlSavings = New LoadControlSavings("Multi-Level Switch", False, False, True, 0, 30, 0, 30)
    Public Property MultiLevelSwitchSavings As LoadControlSavings
        Get
            Return _MultiLevelSwitchSavings
        End Get
        Set(value As LoadControlSavings)
            _MultiLevelSwitchSavings = value
            Me.UpdateUsePercentages()
        End Set
    End Property

    Private _ClockSchedulerSavings As LoadControlSavings = New LoadControlSavings("Clock Timer or Other Scheduling Control", False, True, False, 0, 0, 100, 0)
    Public Property ClockSchedulerSavings As LoadControlSavings
        Get
            Return _ClockSchedulerSavings
        End Get
        Set(value As LoadControlSavings)
            _ClockSchedulerSavings = value
            Me.UpdateUsePercentages()
        End Set
    End Property

    Private _PhotoswitchSavings As LoadControlSavings = New LoadControlSavings("On/Off Photoswitch", False, True, False, 0, 0, 0, 0)
    Public Property PhotoswitchSavings As LoadControlSavings
        Get
            Return _PhotoswitchSavings
        End Get
        Set(value As LoadControlSavings)
            _PhotoswitchSavings = value
            Me.UpdateUsePercentages()
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> _
    Public Overrides ReadOnly Property LoadControls As List(Of LoadControlSavings)
        Get
            ' Appends the seven lighting controls, in this fixed order, after whatever the base
            ' list already contains.
            Dim col As List(Of LoadControlSavings) = MyBase.LoadControls
            col.Add(_ManualSwitchingSavings)
            col.Add(_OccupancySensorSavings)
            col.Add(_DaylightSensorSavings)
            col.Add(_ManualDimmerSavings)
            col.Add(_MultiLevelSwitchSavings)
            col.Add(_ClockSchedulerSavings)
            col.Add(_PhotoswitchSavings)
            Return col
        End Get
    End Property

    ''' <summary>
    ''' Returns the input watts for one ballast driving lampCount lamps. It uses a regression or
    ''' fixed-plus-variable formula chosen by the lamp's power model and the ballast type. Some
    ''' models add a per-lamp term when StartMethod is Program.
    ''' </summary>
    Private Function BallastPower(lampCount As Integer) As Single
        ' Rated lamp watts times the lamp count. Every formula below scales this by the factor
        ' from BallastFactor().
        Dim totalLampPower As Single = lampCount * LampInfo.Power
        Dim ballastFactor As Single = Me.BallastFactor()


        Select Case LampInfo.PowerModel
            Case "T5"
                Return 0.71968 +
                           IIf(BallastType = BallastTypes.HighEfficElectronic, -0.05453 * totalLampPower * ballastFactor, 0) +
                           3.44105 * totalLampPower +
                           -5.37587 * ballastFactor * totalLampPower +
                           3.06544 * ballastFactor * ballastFactor * totalLampPower
            Case "T8"
                Dim baseBallastPower As Single
                ' For "T8", an efficient magnetic ballast uses the fixed-plus-variable loss form.
                ' Other ballasts use the regression, which subtracts a term for high-efficiency
                ' electronic ballasts and adds 1.2427 W per lamp for program start.
                If BallastType = BallastTypes.EfficMagnetic Then
                    baseBallastPower = FixedVariablePwr(totalLampPower, ballastFactor, 0.0342, 9.5621)
                Else
                    baseBallastPower = 2.45107 +
                           IIf(BallastType = BallastTypes.HighEfficElectronic, -0.05108 * totalLampPower * ballastFactor, 0) +
                           0.27706 * totalLampPower +
                           0.41831 * ballastFactor * totalLampPower +
                           0.28079 * ballastFactor * ballastFactor * totalLampPower +
                           IIf(StartMethod = BallastStartMethods.Program, lampCount * 1.2427, 0)
                End If
                Return baseBallastPower
            Case "F96T8"
                Return 3.53748 +
                           IIf(BallastType = BallastTypes.HighEfficElectronic, -0.03197 * totalLampPower * ballastFactor, 0) +
                        1.05136 * ballastFactor * totalLampPower

            Case "T8HO"
                If BallastType = BallastTypes.EfficMagnetic Then
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.0342, 9.5621)
                Else
                    Return 6.79065 + 1.03945 * ballastFactor * totalLampPower +
                           IIf(StartMethod = BallastStartMethods.Program, lampCount * 3.47223, 0)
                End If


            Case "T12"
                If BallastType = BallastTypes.Magnetic Then
                    ' Example of the fixed-plus-variable form: 80 W of lamps at a factor of 0.88
                    ' gives 80 × 0.88 × 1.1112 + 12.182, which is about 90.41 W.
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.1112, 12.182)
                ElseIf BallastType = BallastTypes.EfficMagnetic Then
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.0342, 9.5621)
                Else
                    Return 1.0272 * totalLampPower * ballastFactor + 0.6699
                End If

            Case "T12HO"
                If BallastType = BallastTypes.Magnetic Then
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.0877, 22.861)
                ElseIf BallastType = BallastTypes.EfficMagnetic Then
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.04, 20.1)
                Else
                    Return 1.0676 * totalLampPower * ballastFactor + 1.6342
                End If

            Case "T12VHO"
                Return FixedVariablePwr(totalLampPower, ballastFactor, 0.117, -1.1902)

            Case "CFL"
                If BallastType = BallastTypes.Magnetic Then
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.2773, 0.9668)
                Else
                    Return 1.0156 * totalLampPower * ballastFactor + 0.9828
                End If

            Case "SMFL"
                If BallastType = BallastTypes.Magnetic Then
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.223, 4.3733)
                Else
                    Return 1.0156 * totalLampPower * ballastFactor + 0.9828
                End If

            Case "HID"
                If BallastType = BallastTypes.Magnetic Then
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.0978, 15.831)
                Else
                    Return FixedVariablePwr(totalLampPower, ballastFactor, 0.1098, 2.268)
                End If

            Case "LPS"
                Return FixedVariablePwr(totalLampPower, ballastFactor, 0.1662, 15.788)
            Case "LED"
                Return FixedVariablePwr(totalLampPower, ballastFactor, 0.1443, 1.7707)
            ' Power models with no formula here, including "None", return the bare lamp power with
            ' no ballast loss or factor applied.
            Case Else
                Return totalLampPower
        End Select

    End Function

    ''' <summary>
    ''' Picks the library's normal factor for magnetic or electronic ballasts and scales it by the
    ''' output level. For example, an electronic factor of 0.88 with LowLight gives 0.88 × 0.86 =
    ''' 0.7568. With HighLight it gives 0.88 × 1.35 = 1.188.
    ''' </summary>
    Private Function BallastFactor() As Single
        ' applied to adjust the nominal typical ballast factor for
        ' use in adjusting the burn current for operation with under-
        ' driven and over-driven ballasts

        ' returns a typically value of 1 for magnetic ballasts and 1.1
        ' for electronic ballasts
        '
        ' applies an adjustment factor of -14% to account for operation
        ' with under-driven ballasts and by 35% for over-driven ballasts

        Dim fractionOffset As Single
        Select Case BallastOutput
            Case BallastOutputLevel.StandardLight
                fractionOffset = 0
            Case BallastOutputLevel.LowLight
                fractionOffset = -0.14
            Case BallastOutputLevel.HighLight
                fractionOffset = 0.35
        End Select

        ' The result is assigned to the function name, which acts as the return variable. Every
        ' BallastTypes member is covered, and None yields 1.0 whatever the output level.
        Select Case BallastType
            Case BallastTypes.Magnetic, BallastTypes.EfficMagnetic
                ballastFactor = LampInfo.NormalBFmagnetic * (1.0 + fractionOffset)
            Case BallastTypes.StdElectronic, BallastTypes.HighEfficElectronic
                ballastFactor = LampInfo.NormalBFelectronic * (1.0 + fractionOffset)
            Case BallastTypes.None
                ballastFactor = 1.0
        End Select

        Return ballastFactor
    End Function

    ''' <summary>
    ''' Returns lamp watts scaled by the ballast factor, plus a proportional loss (the coefficient)
    ''' and a constant loss in watts.
    ''' </summary>
    Private Function FixedVariablePwr(ratedLampPower As Single, ballastFactor As Single, variableLossCoeff As Single, fixedLoss As Single) As Single
        Return (ratedLampPower * ballastFactor * (1 + variableLossCoeff)) + fixedLoss
    End Function

    Enum LightOutputCondx
        Initial
        Mean
    End Enum

    ''' <summary>
    ''' Total lumens for all units: NumberOfUnits × LampsPerFixture × ballast factor × either the
    ''' initial or the mean lumen rating of the lamp. Returns 0 when no lamp record is available.
    ''' </summary>
    Public Function TotalLightOutput(condx As LightOutputCondx) As Single
        If LampInfo IsNot Nothing Then
            Return NumberOfUnits * LampsPerFixture * BallastFactor() * IIf(condx = LightOutputCondx.Initial,
                                                                           LampInfo.LightInitial,
                                                                           LampInfo.LightMean)
        Else
            Return 0.0
        End If

    End Function

    Public ReadOnly Property TotalMeanLightOutput() As Single
        Get
            Return TotalLightOutput(LightOutputCondx.Mean)
        End Get
    End Property

    ''' <summary>
    ''' Works like the wattage flag. It is set by input setters and cleared when the label is
    ''' rebuilt or assigned directly.
    ''' </summary>
    Private _EquipmentTypeNeedsUpdating As Boolean = True
    <NotZeroLength(Message:="The lighting equipment type is specified via the other lighting inputs.")>
    Public Overrides Property EquipmentType As String
        Get
            ' When LampType is -9, the flag is cleared without building a label, so the stored
            ' base value is kept.
            If _EquipmentTypeNeedsUpdating Then
                If LampType = -9 Then
                    _EquipmentTypeNeedsUpdating = False
                Else
                    ' The label is built in order: the lighting type member name, the lamp count
                    ' if not 1, the lamp category (omitted when it is "All") and name. Ballast
                    ' details follow only for non-self-ballasted lamps with a ballast other than
                    ' None.
                    Dim s As String = ""
                    ' Fetch the lighting type from the lighting control
                    s += LightingType.ToString()
                    ' Add lamps per fixture if more than one
                    If LampsPerFixture <> 1 Then
                        s += " (" + LampsPerFixture.ToString + ")"
                    End If
                    ' A failed or missing lamp lookup still yields a label, ending in "[Unknown
                    ' Lamp]", rather than throwing.
                    Try
                        If LampInfo IsNot Nothing Then
                            ' Fetch lamp information
                            If LampInfo.LampCategory <> "All" Then
                                s += " " + LampInfo.LampCategory _
                                     + " " + LampInfo.Name
                            Else
                                s += " " + LampInfo.Name
                            End If

                            ' Print ballast information
                            If Not LampInfo.SelfBallasted Then
                                If BallastType <> BallastTypes.None Then
                                    If BallastsPerFixture <> 1 Then
                                        s += " (" + BallastsPerFixture.ToString + ")"
                                    End If
                                    If StartMethod <> BallastStartMethods.NA Then
                                        s += " " + StartMethod.ToString()
                                    End If
                                    If BallastOutput <> BallastOutputLevel.StandardLight Then
                                        s += " " + BallastOutput.ToString()
                                    End If
                                    s += " " + BallastType.ToString()
                                End If
                            End If
                        Else
                            ' Handle inability to find lamp name
                            s += " " + "[Unknown Lamp]"
                        End If
                    Catch ex As Exception
                        ' Handle problem fetching lamp information
                        s += " " + "[Unknown Lamp]"
                    End Try
                    _EquipmentTypeNeedsUpdating = False
                    ' The flag is cleared before the base property is assigned. The base class
                    ' keeps the built string, and later reads return it until an input changes.
                    MyBase.EquipmentType = s
                End If
            End If
            Return MyBase.EquipmentType
        End Get
        Set(value As String)
            ' A directly assigned label is kept as is and is not rebuilt until an input setter
            ' flags it again.
            _EquipmentTypeNeedsUpdating = False
            MyBase.EquipmentType = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the base category to Lighting and calls UpdateUsePercentages once with the default
    ''' control-savings objects.
    ''' </summary>
    Public Sub New()
        LoadCategory = LoadCategoryEnum.Lighting

        UpdateUsePercentages()
    End Sub

    Public Overrides Sub CopyProperties(fromElectricalLoad As ElectricalLoad, CopyPowerProperties As Boolean, CopyControlsProperties As Boolean)
        MyBase.CopyProperties(fromElectricalLoad, CopyPowerProperties, CopyControlsProperties)
        ' Implicit narrowing conversion, so the source must actually be a LightingLoad.
        Dim fromLightingLoad As LightingLoad = fromElectricalLoad

        ' Each input is assigned only when it differs. Setters, with their flag updates and
        ' OnPropertyChanged calls, therefore run only for changed values. After that, both flags
        ' are cleared, so the getters return whatever the base Wattage and EquipmentType hold
        ' instead of recomputing them.
        If CopyPowerProperties Then
            If LightingType <> fromLightingLoad.LightingType Then LightingType = fromLightingLoad.LightingType
            If FixtureType <> fromLightingLoad.FixtureType Then FixtureType = fromLightingLoad.FixtureType
            If LampType <> fromLightingLoad.LampType Then LampType = fromLightingLoad.LampType
            If LampsPerFixture <> fromLightingLoad.LampsPerFixture Then LampsPerFixture = fromLightingLoad.LampsPerFixture
            If PercentBurnedOut <> fromLightingLoad.PercentBurnedOut Then PercentBurnedOut = fromLightingLoad.PercentBurnedOut
            If BallastType <> fromLightingLoad.BallastType Then BallastType = fromLightingLoad.BallastType
            If BallastOutput <> fromLightingLoad.BallastOutput Then BallastOutput = fromLightingLoad.BallastOutput
            If StartMethod <> fromLightingLoad.StartMethod Then StartMethod = fromLightingLoad.StartMethod
            If BallastsPerFixture <> fromLightingLoad.BallastsPerFixture Then BallastsPerFixture = fromLightingLoad.BallastsPerFixture

            ' Declare that the recalculation is complete
            _WattageNeedsRecalculation = False
            'Declare that the equipment type field is current.
            _EquipmentTypeNeedsUpdating = False
        End If

        ' Differing controls are replaced with a Clone() of the source's object, not the source
        ' instance itself. Each assignment goes through a setter that calls UpdateUsePercentages.
        If CopyControlsProperties Then
            If Not ManualSwitchingSavings.IsIdenticalTo(fromLightingLoad.ManualSwitchingSavings) Then _
                ManualSwitchingSavings = fromLightingLoad.ManualSwitchingSavings.Clone()
            If Not OccupancySensorSavings.IsIdenticalTo(fromLightingLoad.OccupancySensorSavings) Then _
                OccupancySensorSavings = fromLightingLoad.OccupancySensorSavings.Clone()
            If Not DaylightSensorSavings.IsIdenticalTo(fromLightingLoad.DaylightSensorSavings) Then _
                DaylightSensorSavings = fromLightingLoad.DaylightSensorSavings.Clone()
            If Not ManualDimmerSavings.IsIdenticalTo(fromLightingLoad.ManualDimmerSavings) Then _
                ManualDimmerSavings = fromLightingLoad.ManualDimmerSavings.Clone()
            If Not MultiLevelSwitchSavings.IsIdenticalTo(fromLightingLoad.MultiLevelSwitchSavings) Then _
                MultiLevelSwitchSavings = fromLightingLoad.MultiLevelSwitchSavings.Clone()
            If Not ClockSchedulerSavings.IsIdenticalTo(fromLightingLoad.ClockSchedulerSavings) Then _
                ClockSchedulerSavings = fromLightingLoad.ClockSchedulerSavings.Clone()
            If Not PhotoswitchSavings.IsIdenticalTo(fromLightingLoad.PhotoswitchSavings) Then _
                PhotoswitchSavings = fromLightingLoad.PhotoswitchSavings.Clone()
        End If

        ' Release local pointers
        fromLightingLoad = Nothing

    End Sub

    Public Overrides Function EndUseType() As EnergyCalcComm.EndUses
        Return EnergyCalcComm.EndUses.Lighting
    End Function

    ''' <summary>
    ''' Adds a message for each failed check to msgs. Lamp-specific checks are skipped entirely when
    ''' LampType is -9.
    ''' </summary>
    <CheckData>
    Public Sub ValidateData(msgs As MessageList)
        If UsageSchedule.Name = "" Then msgs.AddMessage("UsageSchedule", "Please select a usage schedule", True)
        If LampType <> -9 Then
            If LampInfo Is Nothing Then
                msgs.AddMessage("LampType", "Please select a valid lamp type", True)
            Else
                ' The lamp record's lighting type must equal the enum member name of LightingType,
                ' for example "FLUOR".
                If LampInfo.LightingType <> LightingType.ToString Then _
                    msgs.AddMessage("LampType", "The lamp must match the lighting type", True)
                ' Because the Valid* arrays hold their default zero member when nothing else
                ' applies, unsupported models accept only None, StandardLight or NA.
                If Not ValidBallastTypes.Contains(BallastType) Then _
                    msgs.AddMessage("BallastType", "You must enter a valid ballast type", True)
                If Not ValidBallastOutputLevels.Contains(BallastOutput) Then _
                    msgs.AddMessage("BallastOutput", "You must enter a valid ballast output level", True)
                If Not ValidStartTypes.Contains(StartMethod) Then _
                    msgs.AddMessage("StartMethod", "You must enter a valid ballast start method", True)
                ' And does not short-circuit in VB, so reading Wattage runs the lazy recalculation
                ' before the flag is tested. The message therefore appears only if recomputation
                ' could not clear the flag, and only when no earlier message was added.
                If msgs.Count = 0 And Wattage.ToString <> "ForceRecalculation" And _WattageNeedsRecalculation Then _
                    msgs.AddMessage("Wattage", "The fixture wattage needs recalculation", True)
                ' Reading EquipmentType likewise rebuilds the label first. The flag remains set
                ' only if rebuilding did not happen.
                If msgs.Count = 0 And EquipmentType <> "ForceRecalculation" And _EquipmentTypeNeedsUpdating Then _
                    msgs.AddMessage("EquipmentType", "The equipment type needs updating", True)
            End If
        End If
    End Sub

End Class
