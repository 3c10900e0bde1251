' Holds the inputs for a design heat loss calculation, where most inputs pair a value with a
' ValueOptions switch between the library value and a user override. The Calc properties resolve
' each effective value from the linked HomeInputs, so AssignHomeInputs must be called first; until
' then most of them return the MissingValue or 99.9999 sentinels. ValidateData range-checks only
' overridden values and compares ventilation flow with the home's system. Changing the mechanical
' ventilation flow or its option rewrites the separate supply and exhaust flow fields to match the
' resolved flow.
Imports DataAttributes

<Serializable()>
Public Class DesignHeatLoss
    Inherits SmartObject

    ''' <summary>
    ''' Sentinel for "not entered": the Calc properties compare against it by exact equality, so an
    ''' input equal to it falls back to the library value.
    ''' </summary>
    Public Const MissingValue As Single = 0.0001
    Public Enum ValueOptions
        <EnumDescription("Use Library Value")> Use_Library_Value
        <EnumDescription("User Override")> User_Override
    End Enum

    ''' <summary>
    ''' Starts at the sentinel, so the library value applies even after switching to User_Override
    ''' until a real number is typed.
    ''' </summary>
    Private mOutdoorTempHeatingDesignConditions As Single = MissingValue
    Private mOutdoorTempHeatingDesignConditionsValueOption As ValueOptions = ValueOptions.Use_Library_Value
    Private mDesignWindSpeed As Single = MissingValue
    Private mDesignWindSpeedValueOption As ValueOptions = ValueOptions.Use_Library_Value
    Private mMechanicalVentilationFlow As Single = MissingValue
    Private mMechanicalVentilationFlowValueOption As ValueOptions = ValueOptions.Use_Library_Value
    ''' <summary>
    ''' These supply and exhaust flows are derived by UpdateOldFlowInputs, not resolved
    ''' independently.
    ''' </summary>
    Private mMechanicalVentRateSupplyFlow As Single = MissingValue
    Private mMechanicalVentRateExhaustFlow As Single = MissingValue
    Private mDHWservedByPrimaryHtgSys As Boolean = False
    Private mDHWstorageSize As Single = 0
    Private mGarageServedByPrimaryHtgSys As Boolean = False
    ''' <summary>
    ''' Starts as the expression "0.0", meaning no shared uninsulated area by default.
    ''' </summary>
    Private mHouseGarageUninsulatedCommonArea As New ArithExpression("0.0")
    ''' <summary>
    ''' 99.9999 on a percent scale is the sentinel for this efficiency, matched again in
    ''' CalcHeatingSystemDistribution.
    ''' </summary>
    Private mHeatingSystemDistributionEfficiency As Single = 99.9999
    Private mHeatingSystemDistributionEfficiencyValueOption As ValueOptions = ValueOptions.Use_Library_Value
    Private mMechanicalVentRateGarage As Single = MissingValue
    Private mGarageHeatingSystemDistributionEfficiency As Single = 99.9999

    ''' <summary>
    ''' Shared HomeInputs reference, Nothing until AssignHomeInputs is called; ValidateData and
    ''' HasGarageComponents dereference it without checking.
    ''' </summary>
    Dim mHmInputs As HomeInputs


    Public Property OutdoorTempHeatingDesignConditions() As Single
        Get
            Return mOutdoorTempHeatingDesignConditions
        End Get
        Set(ByVal Value As Single)
            mOutdoorTempHeatingDesignConditions = Value
        End Set
    End Property

    Public Property OutdoorTempHeatingDesignConditionsValueOption() As ValueOptions
        Get
            Return mOutdoorTempHeatingDesignConditionsValueOption
        End Get
        Set(ByVal Value As ValueOptions)
            mOutdoorTempHeatingDesignConditionsValueOption = Value
        End Set
    End Property


    Public Property DesignWindSpeed() As Single
        Get
            Return mDesignWindSpeed
        End Get
        Set(ByVal Value As Single)
            mDesignWindSpeed = Value
        End Set
    End Property

    Public Property DesignWindSpeedValueOption() As ValueOptions
        Get
            Return mDesignWindSpeedValueOption
        End Get
        Set(ByVal Value As ValueOptions)
            mDesignWindSpeedValueOption = Value
        End Set
    End Property


    <NonNegative()> Public Property MechanicalVentilationFlow() As Single
        Get
            Return mMechanicalVentilationFlow
        End Get
        Set(ByVal Value As Single)
            mMechanicalVentilationFlow = Value
            ' Resynchronises the derived supply and exhaust flows, which read the value just
            ' stored through CalcMechanicalVentilationFlow.
            UpdateOldFlowInputs()
        End Set
    End Property

    Public Property MechanicalVentilationFlowValueOption() As ValueOptions
        Get
            Return mMechanicalVentilationFlowValueOption
        End Get
        Set(ByVal Value As ValueOptions)
            mMechanicalVentilationFlowValueOption = Value
            ' Switching the option can change which flow is in effect, so the derived flows are
            ' refreshed here as well.
            UpdateOldFlowInputs()
        End Set
    End Property

    Public Property MechanicalVentRateSupplyFlow() As Single
        Get
            Return mMechanicalVentRateSupplyFlow
        End Get
        Set(ByVal Value As Single)
            mMechanicalVentRateSupplyFlow = Value
        End Set
    End Property

    Public Property MechanicalVentRateExhaustFlow() As Single
        Get
            Return mMechanicalVentRateExhaustFlow
        End Get
        Set(ByVal Value As Single)
            mMechanicalVentRateExhaustFlow = Value
        End Set
    End Property

    Public Property DHWservedByPrimaryHtgSys() As Boolean
        Get
            Return mDHWservedByPrimaryHtgSys
        End Get
        Set(ByVal Value As Boolean)
            mDHWservedByPrimaryHtgSys = Value
        End Set
    End Property

    <NonNegative()> Public Property DHWstorageSize() As Single
        Get
            Return mDHWstorageSize
        End Get
        Set(ByVal Value As Single)
            mDHWstorageSize = Value
        End Set
    End Property

    Public Property GarageServedByPrimaryHtgSys() As Boolean
        Get
            Return mGarageServedByPrimaryHtgSys
        End Get
        Set(ByVal Value As Boolean)
            mGarageServedByPrimaryHtgSys = Value
        End Set
    End Property

    <NonNegative()> Public Property HouseGarageUninsulatedCommonArea() As ArithExpression
        Get
            Return mHouseGarageUninsulatedCommonArea
        End Get
        Set(ByVal Value As ArithExpression)
            mHouseGarageUninsulatedCommonArea = Value
        End Set
    End Property

    Public Property HeatingSystemDistributionEfficiency() As Single
        Get
            Return mHeatingSystemDistributionEfficiency
        End Get
        Set(ByVal Value As Single)
            mHeatingSystemDistributionEfficiency = Value
        End Set
    End Property

    Public Property HeatingSystemDistributionEfficiencyValueOption() As ValueOptions
        Get
            Return mHeatingSystemDistributionEfficiencyValueOption
        End Get
        Set(ByVal Value As ValueOptions)
            mHeatingSystemDistributionEfficiencyValueOption = Value
        End Set
    End Property


    <NonNegative()> Public Property MechanicalVentRateGarage() As Single
        Get
            Return mMechanicalVentRateGarage
        End Get
        Set(ByVal Value As Single)
            mMechanicalVentRateGarage = Value
        End Set
    End Property

    ''' <summary>
    ''' The 30 to 100 range is declared only through this attribute; ValidateData does not check
    ''' this property.
    ''' </summary>
    <ValidNumberRange(30, 100, Message:="Please enter a value between 30 and 100%.")> Public Property GarageHeatingSystemDistributionEfficiency() As Single
        Get
            Return mGarageHeatingSystemDistributionEfficiency
        End Get
        Set(ByVal Value As Single)
            mGarageHeatingSystemDistributionEfficiency = Value
        End Set
    End Property


    ''' <summary>
    ''' Stores the reference, so later edits to the home's inputs are seen by every Calc property;
    ''' flow setters run before this call leave the derived flows unchanged.
    ''' </summary>
    Public Sub AssignHomeInputs(ByRef hmInputs As HomeInputs)
        mHmInputs = hmInputs
    End Sub

    <CheckData()>
    Public Sub ValidateData(ByVal msgs As MessageList)
        ' Only overridden values are range-checked; library values pass unchecked.
        If OutdoorTempHeatingDesignConditionsValueOption = ValueOptions.User_Override Then
            If OutdoorTempHeatingDesignConditions < -100.0 Or OutdoorTempHeatingDesignConditions > 55.0 Then
                msgs.AddMessage("OutdoorTempHeatingDesignConditions", "Please enter an Outdoor Design Temperature between -100 and 55 degrees F.", True)
            End If
        End If
        If DesignWindSpeedValueOption = ValueOptions.User_Override Then
            If DesignWindSpeed < 0.0 Or DesignWindSpeed > 40.0 Then
                msgs.AddMessage("DesignWindSpeed", "Please enter a Design Wind Speed between 0 and 40 mph.", True)
            End If
        End If
        If HeatingSystemDistributionEfficiencyValueOption = ValueOptions.User_Override Then
            If HeatingSystemDistributionEfficiency < 30.0 Or HeatingSystemDistributionEfficiency > 100.0 Then
                msgs.AddMessage("HeatingSystemDistributionEfficiency", "Please enter a Main Home Distribution Efficiency for Design Heat Loss between 30 and 100%.", True)
            End If
        End If
        ' A zero storage size with DHW on the primary system means on-demand heating, which this
        ' calculator rejects.
        If DHWservedByPrimaryHtgSys = True And DHWstorageSize = 0 Then
            '''''at present calculators are not written to process on demand DHW use, therfore we cannot use this calculator
            msgs.AddMessage("DHWstorageSize", "This Design Heat Loss calculator cannot be used for On-Demand Water Heating.  Please enter a DHW Storage Tank size greater than 0.", True)
        End If

        ' An overridden flow is checked against the home's system: any rounded flow is an error
        ' when there is no system, and otherwise it must not exceed the system's maximum flow.
        If MechanicalVentilationFlowValueOption = ValueOptions.User_Override Then
            If mHmInputs.VentilationSys.VentType = VentilationSystem.VentilationType.None Then
                ' Math.Round uses round-half-to-even, so 0.5 rounds to 0 and passes, while 0.6
                ' rounds to 1 and is flagged.
                If Math.Round(MechanicalVentilationFlow) > 0 Then
                    msgs.AddMessage("MechanicalVentilationFlow", "You are showing Mechanical Ventilation flow for Design Heat Loss but there is No Ventilation System entered for this Home.", True)
                End If
            Else
                ' Both sides are rounded first: a flow of 100.6 against a maximum of 100.4
                ' compares 101 with 100 and is flagged.
                If Math.Round(MechanicalVentilationFlow) > Math.Round(mHmInputs.VentilationSys.MaxFlow) Then
                    msgs.AddMessage("MechanicalVentilationFlow", "Your Mechanical Ventilation Flow for Design Heat Loss Conditions exceeds the maximum capacity of the Home's ventilation system.", True)
                End If
            End If
        End If
    End Sub

    Private Sub UpdateOldFlowInputs()
        If Not mHmInputs Is Nothing Then
            'update the old flow method inputs to be apx accurate if anything else calls them directly
            Dim useFlow As Single = CalcMechanicalVentilationFlow()
            ' A balanced system gets equal supply and exhaust, e.g. 60 and 60; otherwise only
            ' exhaust carries the 60 and supply is 0.
            If mHmInputs.VentilationSys.BalancedFlowSys Then
                MechanicalVentRateExhaustFlow = useFlow
                MechanicalVentRateSupplyFlow = useFlow
            Else
                MechanicalVentRateExhaustFlow = useFlow
                MechanicalVentRateSupplyFlow = 0
            End If

        End If
    End Sub

    Public ReadOnly Property CalcMainHomeTemp() As Single
        Get
            If mHmInputs Is Nothing Then
                Return MissingValue
            End If

            ' The main home temperature always comes from the home's heating setpoint; there is no
            ' override for it.
            Return mHmInputs.HtgSetpoint.SetpointTemp
        End Get
    End Property

    Public ReadOnly Property CalcGarageTemp() As Single
        Get
            If mHmInputs Is Nothing Then
                Return MissingValue
            End If

            Return mHmInputs.GarageTemperature
        End Get
    End Property

    ''' <summary>
    ''' Resolves the design temperature: the library value is used when the option says so or the
    ''' override is still the sentinel. An override of -40 returns -40, and a ReferenceCity of -99
    ''' yields MissingValue.
    ''' </summary>
    Public ReadOnly Property CalcOutdoorDesignTemp() As Double
        Get
            If mHmInputs Is Nothing Then
                Return MissingValue
            End If

            If OutdoorTempHeatingDesignConditionsValueOption = ValueOptions.Use_Library_Value OrElse OutdoorTempHeatingDesignConditions = MissingValue Then
                If mHmInputs.ReferenceCity = -99 Then
                    Return MissingValue
                Else
                    ' A new Weather object is built on each read, so the value follows the home's
                    ' current reference city.
                    Dim weatherCity As New Weather(mHmInputs.ReferenceCity)
                    Return weatherCity.HtDesignTemp
                End If
            Else
                Return OutdoorTempHeatingDesignConditions
            End If

        End Get
    End Property


    Public ReadOnly Property CalcDesignWindSpeed() As Double
        Get
            If mHmInputs Is Nothing Then
                Return MissingValue
            End If

            ' Same resolution as the design temperature, drawing the wind speed from the reference
            ' city's weather.
            If DesignWindSpeedValueOption = ValueOptions.Use_Library_Value OrElse DesignWindSpeed = MissingValue Then
                If mHmInputs.ReferenceCity = -99 Then
                    Return MissingValue
                Else
                    Dim weatherCity As New Weather(mHmInputs.ReferenceCity)
                    Return weatherCity.HtDesignWind
                End If
            Else
                Return DesignWindSpeed
            End If

        End Get
    End Property


    Public ReadOnly Property CalcMechanicalVentilationFlow() As Single
        Get
            If mHmInputs Is Nothing Then
                Return MissingValue
            End If

            ' The library flow is 0 with no ventilation system, or else the smaller of system
            ' capacity and required rate, e.g. a maximum of 80 and a requirement of 110 gives 80.
            If MechanicalVentilationFlowValueOption = ValueOptions.Use_Library_Value OrElse MechanicalVentilationFlow = MissingValue Then
                If mHmInputs.VentilationSys.VentType = VentilationSystem.VentilationType.None Then
                    Return 0
                Else
                    Return Math.Min(mHmInputs.VentilationSys.MaxFlow, mHmInputs.RequiredVentilationRate)
                End If
            Else
                Return MechanicalVentilationFlow
            End If

        End Get
    End Property


    Public ReadOnly Property CalcHeatingSystemDistribution() As Single
        Get
            If mHmInputs Is Nothing Then
                Return 99.9999
            End If

            ' Uses the library value when selected or when the override still holds the 99.9999
            ' sentinel; the F suffix keeps the comparison in Single precision.
            If HeatingSystemDistributionEfficiencyValueOption = ValueOptions.Use_Library_Value OrElse HeatingSystemDistributionEfficiency = 99.9999F Then
                Try
                    ' Recalculates the first space heater's distribution before reading it; the
                    ' fraction is then scaled to percent, so 0.85 becomes 85.
                    mHmInputs.SpaceHeaters(0).Distribution.Calculate()
                    Return mHmInputs.SpaceHeaters(0).Distribution.Efficiency * 100.0
                Catch ex As Exception
                    Return 99.9999
                End Try
            Else
                Return HeatingSystemDistributionEfficiency
            End If

        End Get
    End Property

    ''' <summary>
    ''' True when at least one shell component has the Cool temperature setting.
    ''' </summary>
    Public ReadOnly Property HasGarageComponents() As Boolean
        Get
            Return (mHmInputs.ShellComponents.FindAll(Function(sh As ShellComponent) sh.Temp = ShellComponent.IndoorTemp.Cool).Count > 0)
        End Get
    End Property
End Class
