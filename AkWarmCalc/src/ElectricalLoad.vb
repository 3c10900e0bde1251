''' <summary>
''' Base for electrical loads, plus a list that totals them. Each defining property setter calls
''' OnPropertyChanged, which marks the cached hourly fuel use stale and raises PropertiesChanged.
''' HourlyFuelUse then runs the subclass's CalculateHourlyFuelUse once and serves the cache until
''' the next change or ForceRecalculation. Monthly and annual consumption and the peak load are read
''' from that cache under the load's end use and electric fuel. The XmlInclude attributes let
''' XmlSerializer write and read the listed subtypes through this base type.
''' </summary>
<Serializable()> _
<Xml.Serialization.XmlInclude(GetType(HourlyLoad))> _
<Xml.Serialization.XmlInclude(GetType(CycleLoad))> _
<Xml.Serialization.XmlInclude(GetType(LightingLoad))> _
<Xml.Serialization.XmlInclude(GetType(RefrigerationLoad))> _
<Xml.Serialization.XmlInclude(GetType(OtherHourlyLoad))> _
Public MustInherit Class ElectricalLoad
Inherits SmartObject
Implements IFuelUserComm
Implements IHeatProducer

#Region " Load Subtypes "
    Public Enum LoadCategoryEnum
        Lighting
        Refrigeration
        Other
    End Enum
#End Region

#Region " Properties: Definition "
    Private _LoadCategory As LoadCategoryEnum = LoadCategoryEnum.Other
    Public Property LoadCategory() As LoadCategoryEnum
        Get
            Return _LoadCategory
        End Get
        Set(ByVal Value As LoadCategoryEnum)
            _LoadCategory = Value
            OnPropertyChanged()
        End Set
    End Property

    Private _EquipmentType As String = ""
    <DataAttributes.NotZeroLengthAttribute(Message:="Please enter an Equipment Type.")> _
    Public Overridable Property EquipmentType() As String
        Get
            Return _EquipmentType
        End Get
        Set(ByVal Value As String)
            _EquipmentType = Value
            OnPropertyChanged()
        End Set
    End Property

    Private _UserDescription As String = ""
    Public Property UserDescription() As String
        Get
            Return _UserDescription
        End Get
        Set(ByVal Value As String)
            _UserDescription = Value
            OnPropertyChanged()
        End Set
    End Property

    Private _Notes As String = ""
    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal Value As String)
            _Notes = Value
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 1; the check allows 1 up to Int32.MaxValue, so zero and negative counts are
    ''' rejected.
    ''' </summary>
    Private _NumberOfUnits As Int32 = 1
    <DataAttributes.ValidNumberRange(1, Int32.MaxValue, Message:="Please enter the number of identical units.")> _
    Public Property NumberOfUnits() As Int32
        Get
            Return _NumberOfUnits
        End Get
        Set(ByVal Value As Int32)
            _NumberOfUnits = Value
            OnPropertyChanged()
        End Set
    End Property

    Private _EquipmentLocation As EnergyUtil.EquipmentLocationEnum = EnergyUtil.EquipmentLocationEnum.Indoors_Perimeter_Zone
    Public Property EquipmentLocation() As EnergyUtil.EquipmentLocationEnum
        Get
            Return _EquipmentLocation
        End Get
        Set(ByVal Value As EnergyUtil.EquipmentLocationEnum)
            _EquipmentLocation = Value
            OnPropertyChanged()
        End Set
    End Property

    Private _UsageSchedule As New UsageSchedule

    Public Property UsageSchedule() As UsageSchedule
        Get
            Return _UsageSchedule
        End Get
        Set(ByVal Value As UsageSchedule)
            _UsageSchedule = Value
            OnPropertyChanged()
        End Set
    End Property

    ''' <summary>
    ''' The base returns a new empty list on each read.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public Overridable ReadOnly Property LoadControls() As Generic.List(Of LoadControlSavings)
        Get
            Return New Generic.List(Of LoadControlSavings)
        End Get
    End Property
#End Region

#Region " Monthly Results "
    Public Function MonthlyConsumption() As MonthArray
        ' Takes the electric series for this load's end use and averages each month's typical
        ' week. It then multiplies by the hours in each month and divides by the electric Btu per
        ' unit to convert from Btu.
        Dim intMonthly As MonthArray = HourlyFuelUse()(EndUseType)(EnergyUtil.FuelType.Electric).AverageToMonthArray
        intMonthly.MultiplyByHoursInMonth()
        intMonthly.MultiplyScalar(1 / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit)
        Return intMonthly
    End Function

    Public Function AnnualConsumption() As Double
        ' Element 0 of the monthly array, recomputed on each call from the cached hourly use.
        Return MonthlyConsumption.Item(0)
    End Function
#End Region

#Region " Hourly Fuel Use "
    Public Overridable Function EndUseType() As EnergyCalcComm.EndUses
        Return EnergyCalcComm.EndUses.Other_Electrical
    End Function

    Protected _HourlyFuelUseNeedsRecalculation As Boolean = True
    Protected _HourlyFuelUse As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
    Protected MustOverride Sub CalculateHourlyFuelUse()
    Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        ' The flag is cleared only after CalculateHourlyFuelUse returns, so a call that throws is
        ' retried the next time.
        If _HourlyFuelUseNeedsRecalculation Then
            CalculateHourlyFuelUse()
            _HourlyFuelUseNeedsRecalculation = False
        End If
        Return _HourlyFuelUse
    End Function

    Public Sub ForceRecalculation()
        _HourlyFuelUseNeedsRecalculation = True
    End Sub
#End Region

#Region " Peak Load "

    Public Overridable Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        ' The peak load here is the hourly electric series itself, with no separate maximum taken.
        Return HourlyFuelUse()(EndUseType)(EnergyUtil.FuelType.Electric)
    End Function

#End Region

#Region " Heat Contributions "
    Public MustOverride Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlySensibleHeatGain

    Public Overridable Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) Implements IHeatProducer.HourlyLatentHeatGain
        Return New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    End Function
#End Region

#Region " Methods: Properties changed event and copy "

    Public Event PropertiesChanged()
    ''' <summary>
    ''' The flag is set before handlers run, so a handler that reads HourlyFuelUse gets the
    ''' recomputed values.
    ''' </summary>
    Protected Overridable Sub OnPropertyChanged()
        _HourlyFuelUseNeedsRecalculation = True
        RaiseEvent PropertiesChanged()
    End Sub

    ''' <summary>
    ''' Values are compared before assigning, so the setters, and with them PropertiesChanged, run
    ''' only for real changes. The schedule is assigned by reference, so both loads then share one
    ''' UsageSchedule object. This base ignores CopyControlsProperties.
    ''' </summary>
    Public Overridable Sub CopyProperties(fromElectricalLoad As ElectricalLoad, CopyPowerProperties As Boolean, CopyControlsProperties As Boolean)
        If LoadCategory <> fromElectricalLoad.LoadCategory Then LoadCategory = fromElectricalLoad.LoadCategory
        If UserDescription <> fromElectricalLoad.UserDescription Then UserDescription = fromElectricalLoad.UserDescription
        If EquipmentLocation <> fromElectricalLoad.EquipmentLocation Then EquipmentLocation = fromElectricalLoad.EquipmentLocation
        If UsageSchedule IsNot fromElectricalLoad.UsageSchedule Then UsageSchedule = fromElectricalLoad.UsageSchedule

        If CopyPowerProperties Then
            If _EquipmentType <> fromElectricalLoad.EquipmentType Then EquipmentType = fromElectricalLoad.EquipmentType
            If NumberOfUnits <> fromElectricalLoad.NumberOfUnits Then NumberOfUnits = fromElectricalLoad.NumberOfUnits
        End If
    End Sub
#End Region

End Class

<Serializable()> _
Public Class AkWarmLoadsList
    Inherits ComponentModel.BindingList(Of AkWarmLoad)

    Public Function MonthlyConsumption() As MonthArray
        ' Sums only the existing load of each entry, never the retrofit or active load; an empty
        ' list gives all zeros.
        Dim intTotal As New MonthArray(True)
        intTotal.SetAllValues(0)
        For Each aLoad As AkWarmLoad In Items
            Call intTotal.AddArray(aLoad.ExistingLoad.MonthlyConsumption)
        Next
        Return intTotal
    End Function


    Public Function AnnualConsumption() As Double
        Return MonthlyConsumption.Item(0)
    End Function
End Class
