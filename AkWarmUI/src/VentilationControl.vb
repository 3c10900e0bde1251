' Ventilation settings control that forwards its schedule list to an embedded schedule chooser
' and, on every layout pass, sizes each input against its label through UI_Helpers.
Imports System.Windows.Forms
Imports System.ComponentModel

Imports AkWarmCalc

Public Class VentilationControl
    Inherits BaseUserControl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent, so the designer-created controls already exist.
        SetupHandlers()
        DefaultHelpTopic = "com-air-leakage-screen"
    End Sub

    Public Property ScheduleList() As UsageSchedulesList
        Get
            ' No field is kept here; reads and writes go straight to the chooser control, which
            ' holds the list.
            Return VentilationScheduleChooserControl.ScheduleList
        End Get
        Set(ByVal Value As UsageSchedulesList)
            VentilationScheduleChooserControl.ScheduleList = Value
        End Set
    End Property

    Private Sub VentilationControl_Layout(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        UI_Helpers.AutoSizeControl(DescriptionTextBox, DescriptionLabel, True, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(VentilationScheduleChooserControl, LabelVentSchedule, True, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(HeatRecoveryEfficiencyNumeric, LabelHeatRecoveryEff, False, ErrorProviderBase)
        ' Sized against the numeric box rather than a label, so it comes after the numeric box's
        ' own call.
        UI_Helpers.AutoSizeControl(LabelHeatRecoveryPct, HeatRecoveryEfficiencyNumeric, False, ErrorProviderBase)
    End Sub

End Class
