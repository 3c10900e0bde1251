''' <summary>
''' Describes one fuel draw of a generic load: its fuel, the zone that receives its heat, the
''' percent of its energy released as heat, and its use in the on and off modes of a schedule.
''' BTUsWhenOn and BTUsWhenOff turn those uses into Btu. GenericLoad spreads these values over its
''' usage schedule to get fuel use by fuel type. It also scales them by Heat_Pct to get sensible
''' heat gain at Location.
''' </summary>
<Serializable()> Public Class DirectFuelUse
	Private _Fuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Electric
	Private _Location As EnergyUtil.EquipmentLocationEnum = EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone
    ''' <summary>
    ''' Percent of the fuel energy that becomes sensible heat. GenericLoad divides it by 100, so the
    ''' default of 10 credits a tenth of the Btu as heat gain.
    ''' </summary>
    Private _Heat_Pct As Single = 10.0F
    Private _FuelUseWhenOn As Single = 0.0F
    Private _FuelUseWhenOff As Single = 0.0F

    <DataAttributes.InvalidValue(-99, Message:="Please select a Fuel Type")> _
    Public Property Fuel() As EnergyUtil.FuelType
        Get
            Return _Fuel
        End Get
        Set(ByVal Value As EnergyUtil.FuelType)
            _Fuel = Value
        End Set
    End Property
    Public Property Location() As EnergyUtil.EquipmentLocationEnum
        Get
            Return _Location
        End Get
        Set(ByVal Value As EnergyUtil.EquipmentLocationEnum)
            _Location = Value
        End Set
    End Property
    <DataAttributes.ValidNumberRange(0, 100, Message:="Please enter a Percent between 0 and 100.")> _
  Public Property Heat_Pct() As Single
        Get
            Return _Heat_Pct
        End Get
        Set(ByVal Value As Single)
            _Heat_Pct = Value
        End Set
    End Property
    ''' <summary>
    ''' Amount of fuel used for this generic use when in "on" mode.
    ''' </summary>
    <DataAttributes.Positive(Message:="Please enter a On Fuel Usage value greater than 0.")> _
  Public Property FuelUseWhenOn() As Single
        Get
            Return _FuelUseWhenOn
        End Get
        Set(ByVal Value As Single)
            _FuelUseWhenOn = Value
        End Set
    End Property
    ''' <summary>
    ''' Amount of fuel used for this generic use when in "off" mode.
    ''' </summary>
    <DataAttributes.NonNegative(Message:="Please enter a On Fuel Usage value greater than or equal to 0.")> _
    Public Property FuelUseWhenOff() As Single
        Get
            Return _FuelUseWhenOff
        End Get
        Set(ByVal Value As Single)
            _FuelUseWhenOff = Value
        End Set
    End Property
    ''' <summary>
    ''' Converts the On Fuel Usage to BTUs
    ''' </summary>
    Public ReadOnly Property BTUsWhenOn() As Single
        Get
            ' Only electric use is converted, by the electric BtuPerUnit from FuelData. Any other
            ' fuel's value is returned as entered, so non-electric entries are treated as already
            ' being in Btu.
            If Me.Fuel = EnergyUtil.FuelType.Electric Then
                Return Me.FuelUseWhenOn * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
            Else
                Return Me.FuelUseWhenOn
            End If
        End Get
    End Property
    ''' <summary>
    ''' Converts the Off Fuel Usage to BTUs
    ''' </summary>
    Public ReadOnly Property BTUsWhenOff() As Single
        Get
            ' Same conversion as BTUsWhenOn, applied to the off-mode use.
            If Me.Fuel = EnergyUtil.FuelType.Electric Then
                Return Me.FuelUseWhenOff * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit
            Else
                Return Me.FuelUseWhenOff
            End If
        End Get
    End Property
End Class
