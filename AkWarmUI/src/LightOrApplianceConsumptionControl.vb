' Shows the editor for a list of light or appliance consumption entries. Setting DataSource picks
' an entry-mode radio button from the type of the list's first item, then rebuilds the inputs
' panel with a matching inputs control built around the same list. Changes reported by that inputs
' control are passed on through this control's own InputsChanged event.
Imports System.ComponentModel
Imports AkWarmCalc

Public Class LightOrApplianceConsumptionControl

    Inherits BaseUserControl


    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property DataSource As BindingList(Of LightOrApplianceConsumption)
        Set(value As BindingList(Of LightOrApplianceConsumption))
            ' The field must be stored first, because both following calls read DataSource.
            _DataSource = value
            RefreshRadioButtonValues()
            UpdateInputsDisplay()
        End Set
        Get
            Return _DataSource
        End Get
    End Property
    Private _DataSource As BindingList(Of LightOrApplianceConsumption)

    Private Sub RefreshRadioButtonValues()
        ' A null or empty list falls back to annual entry.
        If DataSource Is Nothing OrElse DataSource.Count = 0 Then
            RadioButtonAnnualEntry.Checked = True
        ElseIf TypeOf DataSource(0) Is LightOrApplianceConsumptionPerTimePeriod Then
            RadioButtonAnnualEntry.Checked = True
        ElseIf TypeOf DataSource(0) Is LightOrApplianceConsumptionByRate Then
            RadioButtonHourlyEntry.Checked = True
        ElseIf TypeOf DataSource(0) Is LightOrApplianceConsumptionPerUse Then
            RadioButtonPerUseEntry.Checked = True
        Else
            ' An unrecognised entry type leaves the radio buttons as they were and only shows a
            ' message.
            Const msg As String = "Unexpected consumption object: "
            MsgBox(msg & DataSource(0).GetType().Name)
        End If
    End Sub

    Private Sub RadioButtonEntryType_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonAnnualEntry.CheckedChanged, RadioButtonHourlyEntry.CheckedChanged
        UpdateInputsDisplay()
    End Sub

    Private Sub UpdateInputsDisplay()
        Dim inputsType As Type = Nothing
        ' Disposing a control removes it from its parent's Controls collection, so this loop ends
        ' once the panel is empty.
        While PanelConsumptionInputs.Controls.Count > 0
            PanelConsumptionInputs.Controls(0).Dispose()
        End While
        PanelConsumptionInputs.Controls.Clear()
        ' With no DataSource the panel stays empty.
        If DataSource IsNot Nothing Then
            If RadioButtonAnnualEntry.Checked Then
                inputsType = GetType(LightOrApplianceConsumptionPerTimePeriodInputsControl)
            ElseIf RadioButtonHourlyEntry.Checked Then
                inputsType = GetType(LightOrApplianceConsumptionByRateInputsControl)
            ElseIf RadioButtonPerUseEntry.Checked Then
                inputsType = GetType(LightOrApplianceConsumptionPerUseInputsControl)
            End If
            If inputsType IsNot Nothing Then
                ' Each inputs control type needs a constructor that takes the BindingList.
                Dim inputsControl As Control = DirectCast(Activator.CreateInstance(inputsType, DataSource), Control)
                inputsControl.Dock = DockStyle.Fill
                ' The cast requires every inputs control to derive from BaseUserControl.
                AddHandler DirectCast(inputsControl, BaseUserControl).InputsChanged, AddressOf ConsumptionInputsControl_InputsChanged
                PanelConsumptionInputs.Controls.Add(inputsControl)
            End If
        End If
    End Sub


    Private Sub ConsumptionInputsControl_InputsChanged()
        RaiseInputsChangedEvent()
    End Sub

End Class
