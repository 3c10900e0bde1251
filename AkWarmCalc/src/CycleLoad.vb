' Describes an electrical load by the energy used per operating cycle and by cycles per week in
' high-use and low-use months, building on the ElectricalLoad base. The three inputs are plain
' fields, unlike the base properties. Setting them raises no PropertiesChanged and does not mark
' hourly fuel use stale.
Option Strict On
Option Explicit On

Imports System.ComponentModel
<Serializable()> _
Public Class CycleLoad
Inherits ElectricalLoad

#Region "Constructors"
    Public Sub New()

    End Sub
#End Region

#Region "Readonly properties"
    ''' <summary>
    ''' Energy per operating cycle (kWh)
    ''' </summary>
    ''' <remarks></remarks>
    Private _CycleKWH As Single = 0
    ''' <summary>
    ''' Assigning this leaves the cached hourly fuel use as it is; call ForceRecalculation after
    ''' changing it.
    ''' </summary>
    Public Property CycleKWH() As Single
        Get
            Return _CycleKWH
        End Get
        Set(ByVal Value As Single)
            _CycleKWH = Value
        End Set
    End Property

    ''' <summary>
    ''' Cycles per week in high use months (#/wk)
    ''' </summary>
    ''' <remarks></remarks>
    Private _HighUse_CyclesPerWeek As Single = 0
    Public Property HighUse_CyclesPerWeek() As Single
        Get
            Return _HighUse_CyclesPerWeek
        End Get
        Set(ByVal Value As Single)
            _HighUse_CyclesPerWeek = Value
        End Set
    End Property

    ''' <summary>
    ''' Cycles per week in low use months (#/wk)
    ''' </summary>
    ''' <remarks></remarks>
    Private _LowUse_CyclesPerWeek As Single = 0
    Public Property LowUse_CyclesPerWeek() As Single
        Get
            Return _LowUse_CyclesPerWeek
        End Get
        Set(ByVal Value As Single)
            _LowUse_CyclesPerWeek = Value
        End Set
    End Property

#End Region

#Region "Methods"

    Protected Overrides Sub CalculateHourlyFuelUse()
        MsgBox("The logic for consumption of energy use for cycle loads still needs work. It currently returns nothing.")
    End Sub

    ''' <summary>
    ''' Always a new empty dictionary, so adding it into building totals contributes nothing.
    ''' </summary>
    Public Overrides Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        'There is no latent heat gain for cycle loads.
        Return New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    End Function

    Public Overrides Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
        MsgBox("The logic for consumption of energy use for cycle loads still needs work. It currently returns nothing.")
        Return Nothing
    End Function

#End Region

End Class
