' Models a general hourly electrical load in the Other category with three control options: manual
' switching, clock or scheduler control, and other controls. Replacing any control through its
' property calls the inherited UpdateUsePercentages, so the derived use percentages follow the new
' settings. LoadControls appends the three controls to the base list. CopyProperties clones them
' from another OtherHourlyLoad, and ValidateData flags a load whose usage schedule has no name.
Imports System.ComponentModel
Imports DataAttributes


<Serializable()> Public Class OtherHourlyLoad
    Inherits HourlyLoad
#Region "Constructors"
    Public Sub New()
        LoadCategory = (LoadCategoryEnum.Other)
    End Sub
#End Region
#Region "Properties"
    ''' <summary>
    ''' In the defaults, manual switching starts in use and removes all low-use operating time
    ''' (LowUsePctTimeReduction 100). The clock scheduler has the same reductions but starts unused.
    ''' Other controls may reduce both time and load, but they start unused with every percentage at
    ''' zero.
    ''' </summary>
    Private _ManualSwitchingSavings As New LoadControlSavings("Manual Switching", True, True, False, 0.0, 0.0, 100.0, 0.0)
    Private _ClockSchedulerSavings As New LoadControlSavings("Clock Timer or Other Scheduling Control", False, True, False, 0.0, 0.0, 100.0, 0.0)
    Private _OtherControlSavings As New LoadControlSavings("Other Controls", False, True, True, 0.0, 0.0, 0.0, 0.0)


#Region "Control Savings"
    ''' <summary>
    ''' The setter replaces the whole object. Editing fields of the returned instance in place does
    ''' not call UpdateUsePercentages.
    ''' </summary>
    Public Property ManualSwitchingSavings As LoadControlSavings
        Set(value As LoadControlSavings)
            _ManualSwitchingSavings = value
            UpdateUsePercentages()
        End Set
        Get
            Return _ManualSwitchingSavings
        End Get
    End Property
    Public Property ClockSchedulerSavings As LoadControlSavings
        Set(value As LoadControlSavings)
            _ClockSchedulerSavings = value
            UpdateUsePercentages()
        End Set
        Get
            Return _ClockSchedulerSavings
        End Get
    End Property
    Public Property OtherControlSavings As LoadControlSavings
        Set(value As LoadControlSavings)
            _OtherControlSavings = value
            UpdateUsePercentages()
        End Set
        Get
            Return _OtherControlSavings
        End Get
    End Property

#End Region

#End Region

#Region "Methods"
    ''' <summary>
    ''' XmlIgnore keeps this computed list out of the XML, because the three controls are already
    ''' serialized through their own public properties. Each read takes the base list and then adds
    ''' the manual, clock and other controls, in that order.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()>
    Public Overrides ReadOnly Property LoadControls As List(Of LoadControlSavings)
        Get
            Dim result = MyBase.LoadControls
            result.Add(_ManualSwitchingSavings)
            result.Add(_ClockSchedulerSavings)
            result.Add(_OtherControlSavings)
            Return result
        End Get
    End Property
    ''' <summary>
    ''' The argument must really be an OtherHourlyLoad, or the implicit conversion throws
    ''' InvalidCastException. Controls are copied only when CopyControlsProperties is True.
    ''' </summary>
    Overrides Sub CopyProperties(fromElectricalLoad As ElectricalLoad, CopyPowerProperties As Boolean, CopyControlsProperties As Boolean)
        MyBase.CopyProperties(fromElectricalLoad, CopyPowerProperties, CopyControlsProperties)
        Dim fromOtherLoad As OtherHourlyLoad = fromElectricalLoad
        If CopyControlsProperties = True Then
            ' Each control is replaced only when it differs, which avoids a needless
            ' UpdateUsePercentages call. The copy is a clone, so the two loads never share one
            ' control object.
            If Not ManualSwitchingSavings.IsIdenticalTo(fromOtherLoad.ManualSwitchingSavings) Then ManualSwitchingSavings = fromOtherLoad.ManualSwitchingSavings.Clone()
            If Not ClockSchedulerSavings.IsIdenticalTo(fromOtherLoad.ClockSchedulerSavings) Then ClockSchedulerSavings = fromOtherLoad.ClockSchedulerSavings.Clone()
            If Not OtherControlSavings.IsIdenticalTo(fromOtherLoad.OtherControlSavings) Then OtherControlSavings = fromOtherLoad.OtherControlSavings.Clone()
        End If
    End Sub

    ''' <summary>
    ''' Marked CheckData. Adds an Error-severity message keyed to UsageSchedule when the schedule
    ''' name is empty.
    ''' </summary>
    <CheckData>
    Public Sub ValidateData(ByVal msgs As MessageList)
        If UsageSchedule.Name = "" Then msgs.AddMessage("UsageSchedule", "Please select a usage schedule", True, ValidationMessage.SeverityLevel.Error)
    End Sub

#End Region
End Class
