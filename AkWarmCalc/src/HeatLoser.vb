''' <summary>
''' Describes something that loses heat from a generic load. The loss is given either as a rate per
''' degree of temperature difference in on and off modes, or as a direct Btu/hr figure when
''' ExposedTo is User_Calculated. BTUsWhenOn and BTUsWhenOff turn that into monthly values. For
''' Outside_Air the difference is taken against each month's outdoor dry-bulb temperature; otherwise
''' it is taken against the fixed ExternalTemp. Weather for the current city is loaded on first use
''' and cached until the city changes. HeatGainsLocation maps the exposure to the zone that
''' GenericLoad credits with the lost heat.
''' </summary>
<Serializable()>
Public Class HeatLoser
    Private _Description As String = ""
    Private _ExposedTo As ExternalTypeEnum = ExternalTypeEnum.Outside_Air
    ''' <summary>
    ''' Field initializers run in order, so _ExposedTo is already Outside_Air here.
    ''' DefaultExternalTemp therefore yields Nothing, and a new instance starts without an external
    ''' temperature.
    ''' </summary>
    Private _ExternalTemp As Single? = DefaultExternalTemp

    Public Enum ExternalTypeEnum
        Outside_Air
        Ground
        Building_Core
        Building_Perimeter
        Other
        User_Calculated
    End Enum

    ''' <summary>
    ''' Used to identify heat loser.  Appears as a selection in reports.
    ''' </summary>
    <DataAttributes.NotZeroLength(Message:="Please Enter a Description of the Heat Loser.")> _
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    ''' <summary>
    ''' External temperature to which heat loser is exposed.
    ''' </summary>
    Public Property ExposedTo() As ExternalTypeEnum
        Get
            Return _ExposedTo
        End Get
        Set(ByVal Value As ExternalTypeEnum)
            _ExposedTo = Value
        End Set
    End Property

    ''' <summary>
    ''' Core and perimeter exposures put the lost heat into those indoor zones. Every other
    ''' exposure, including Ground and Other, counts as outdoors.
    ''' </summary>
    Public ReadOnly Property HeatGainsLocation() As EnergyUtil.EquipmentLocationEnum
        Get
            Select Case Me.ExposedTo
                Case ExternalTypeEnum.Building_Core
                    Return EnergyUtil.EquipmentLocationEnum.Indoors_Core_Zone
                Case ExternalTypeEnum.Building_Perimeter
                    Return EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone
                Case Else
                    Return EnergyUtil.EquipmentLocationEnum.Outdoors
            End Select
        End Get
    End Property

    ''' <summary>
    ''' External temperature to which heat loser is exposed if ExposedTo is <see cref="ExternalTypeEnum.Other">Other</see>.
    ''' </summary>
    Public Property ExternalTemp() As Single?
        Get
            Return _ExternalTemp
        End Get
        Set(ByVal Value As Single?)
            _ExternalTemp = Value
        End Set
    End Property
    ''' <summary>
    ''' External temperature (as a constant) to which heat loser is exposed.
    ''' </summary>
    Public ReadOnly Property DefaultExternalTemp() As Single?
        Get
            ' Outside_Air gets no constant because its temperature comes from monthly weather.
            ' User_Calculated gets none because its rates are already Btu/hr.
            Select Case Me.ExposedTo
                Case ExternalTypeEnum.Outside_Air, ExternalTypeEnum.User_Calculated
                    Return Nothing
                Case ExternalTypeEnum.Other, ExternalTypeEnum.Building_Core, ExternalTypeEnum.Building_Perimeter
                    Return 70
                Case ExternalTypeEnum.Ground
                    ' Ground uses the weather ground temperature when a city is selected. It falls
                    ' back to 36 when no city is selected or reading the weather throws.
                    If Not Constants.NoneOrMissing(EnergyUtil.Location.CityID) Then
                        Try
                            Return Me.WeatherInfo.GroundTemperature
                        Catch
                            Debug.Assert(False)
                            Return 36
                        End Try
                    Else
                        Return 36
                    End If
                Case Else
                    Debug.Assert(False)
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Temperature when heater is "on"
    ''' </summary>
    Public Property InternalTempWhenOn() As Single?
    ''' <summary>
    ''' Temperature when heater is "off"
    ''' </summary>
    Public Property InternalTempWhenOff() As Single?
    Public ReadOnly Property HeatLossUnits() As String
        Get
            Select Case Me.ExposedTo
                Case ExternalTypeEnum.User_Calculated
                    Return "Btu/hr"
                Case Else
                    ' Chr(176) is the degree sign, giving "Btu/hr/°F".
                    Return "Btu/hr/" & Chr(176) & "F"
            End Select
        End Get
    End Property
    ''' <summary>
    ''' In Btu/hr/&deg;F (or Btu/hr if ExposedTo is "User Calculated"), indicates heat loss when heater is on.
    ''' </summary>
    Public Property HeatLossWhenOn() As Single
    ''' <summary>
    ''' In Btu/hr/&deg;F (or Btu/hr if ExposedTo is "User Calculated"), indicates heat loss when heater is off.
    ''' </summary>
    Public Property HeatLossWhenOff() As Single
    ''' <summary>
    ''' Annual heat loss while heater is "on".
    ''' </summary>
    Public Function BTUsWhenOn() As MonthArray
        Dim returnVal As New MonthArray(True)
        ' User_Calculated takes HeatLossWhenOn as Btu/hr directly and puts it in every month.
        If Me.ExposedTo = HeatLoser.ExternalTypeEnum.User_Calculated Then
            returnVal.SetAllValues(Me.HeatLossWhenOn)
        Else

            ' Each month becomes (inside temperature minus that month's dry-bulb temperature)
            ' times the loss rate. At 65 inside, 15 outside and 10 Btu/hr/°F, that month gets 500.
            If Me.ExposedTo = HeatLoser.ExternalTypeEnum.Outside_Air And Me.InternalTempWhenOn.HasValue Then
                returnVal.SetAllValues(Me.InternalTempWhenOn)
                returnVal.SubtractArray(Me.WeatherInfo.DBTemp)
                returnVal.MultiplyScalar(Me.HeatLossWhenOn)
            ElseIf Me.ExternalTemp.HasValue And Me.InternalTempWhenOn.HasValue Then
                ' Any other exposure uses the single ExternalTemp for all months. For example,
                ' rate 4 with 68 inside and 36 outside gives 128 in every month.
                returnVal.SetAllValues(Me.HeatLossWhenOn * (Me.InternalTempWhenOn - Me.ExternalTemp))
            Else
                ' With a needed temperature missing, the array is returned as constructed, and an
                ' attached debugger stops here.
                If Debugger.IsAttached Then Debugger.Break()
            End If

        End If
        Return returnVal
    End Function
    ''' <summary>
    ''' Annual heat loss when "off" in Btu/yr or kBTU/yr. 
    ''' </summary>
    Public Function BTUsWhenOff() As MonthArray
        ' Off-mode twin of BTUsWhenOn, using HeatLossWhenOff and InternalTempWhenOff in the same
        ' three cases.
        Dim returnVal As New MonthArray(True)
        If Me.ExposedTo = HeatLoser.ExternalTypeEnum.User_Calculated Then
            returnVal.SetAllValues(Me.HeatLossWhenOff)
        Else
            If Me.ExposedTo = HeatLoser.ExternalTypeEnum.Outside_Air And Me.InternalTempWhenOff.HasValue Then
                returnVal.SetAllValues(Me.InternalTempWhenOff)
                returnVal.SubtractArray(Me.WeatherInfo.DBTemp)
                returnVal.MultiplyScalar(Me.HeatLossWhenOff)
            ElseIf Me.ExternalTemp.HasValue And Me.InternalTempWhenOff.HasValue Then
                returnVal.SetAllValues(Me.HeatLossWhenOff * (Me.InternalTempWhenOff - Me.ExternalTemp))
            Else
                If Debugger.IsAttached Then Debugger.Break()
            End If
        End If
        Return returnVal
    End Function

    Private _WeatherInfo As Weather
    Private _WeatherCity As Short = -99

    Private ReadOnly Property WeatherInfo() As Weather
        Get
            ' Reloads weather when the selected CityID differs from the cached city or nothing is
            ' cached yet. Otherwise the same Weather object is reused across calls.
            If _WeatherCity <> EnergyUtil.Location.CityID OrElse _WeatherInfo Is Nothing Then
                _WeatherCity = EnergyUtil.Location.CityID
                _WeatherInfo = New Weather(_WeatherCity)
            End If
            Return _WeatherInfo
        End Get
    End Property
    <DataAttributes.CheckData()> _
    Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        ' Internal temperatures are needed for every exposure except User_Calculated, whose rates
        ' are already Btu/hr.
        If Me.ExposedTo <> HeatLoser.ExternalTypeEnum.User_Calculated Then
            If Not Me.InternalTempWhenOn.HasValue Then
                msgs.AddMessage("InternalTempWhenOn", "Please enter a Internal Temperature for the 'on' portion of the schedule.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
            End If
            If Not Me.InternalTempWhenOff.HasValue Then
                msgs.AddMessage("InternalTempWhenOff", "Please enter a Internal Temperature for the 'off' portion of the schedule.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' An external temperature is required exactly when the exposure has a default for it, so
        ' Outside_Air and User_Calculated skip this check.
        If Me.DefaultExternalTemp.HasValue Then
            If Not Me.ExternalTemp.HasValue Then
                msgs.AddMessage("ExternalTemp", "Please enter an external temperature.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' Only both rates being zero is an error; a single zero rate, such as no loss while off,
        ' is accepted.
        If Me.HeatLossWhenOn = 0 And Me.HeatLossWhenOff = 0 Then
            msgs.AddMessage("HeatLossWhenOn", "Please enter a heat loss rate.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
    End Sub

End Class
