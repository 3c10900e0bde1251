Imports System.ComponentModel
Imports System.Windows.Forms
Imports AkWarmCalc
Imports AkWarmCalc.HealthSafetyAppliance
Imports AkWarmUI.UI_Helpers

''' <summary>
''' Main interface for the Health and Safety appliance entities.
''' </summary>
Public Class HealthSafetyApplianceControl
    Inherits BaseUserControl

    Public Event DescriptionChanged()

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ListControl_SetEnumDatasource(DescriptionComboBox, GetType(HealthSafetyAppliance.ApplianceDescription), "", Nothing, True, Nothing, Nothing)
        ListControl_SetEnumDatasource(VentingConditionComboBox, GetType(HealthSafetyAppliance.VentingConditions), "", Nothing, True, Nothing, Nothing)
        ListControl_SetEnumDatasource(FlameRolloutObservedComboBox, GetType(HealthSafetyAppliance.YesNo), "", Nothing, True, Nothing, Nothing)
        ListControl_SetEnumDatasource(WorseCaseComboBox, GetType(HealthSafetyAppliance.PassFail), "", Nothing, True, Nothing, Nothing)
        ListControl_SetEnumDatasource(NormalComboBox, GetType(HealthSafetyAppliance.PassFail), "", Nothing, True, Nothing, Nothing)

        SetupHandlers()
        DefaultHelpTopic = "health-safety"
        ' This must follow the ListControl_SetEnumDatasource calls, because the width is measured
        ' from the items they load.
        AutosizeDropDownWidth(VentingConditionComboBox) 'first combobox on page to display drop-down items
    End Sub

    ''' <summary>
    ''' resize a combobox's drop down width relative to its contents.
    ''' </summary>
    ''' <remarks>Call when binding the datasource, and control will automatically resize.</remarks>
    Public Sub AutosizeDropDownWidth(combobox As ComboBox)
        Dim comboGraphics = Graphics.FromHwnd(combobox.Handle)
        Dim dropDownWidth = 0

        Try
            ' With no items, Max throws InvalidOperationException; the Finally block still
            ' disposes the Graphics object.
            dropDownWidth = (From obj In combobox.Items.Cast(Of Object)() _
                      Let itemText = combobox.GetItemText(obj) _
                      Select comboGraphics.MeasureString(itemText, combobox.Font).Width).Max()
        Finally
            If comboGraphics IsNot Nothing Then
                DirectCast(comboGraphics, IDisposable).Dispose()
            End If
        End Try

        ' The list scrolls only when it holds more items than MaxDropDownItems, so the extra 15 is
        ' added only then.
        If combobox.Items.Count > combobox.MaxDropDownItems Then
            dropDownWidth += 15
        End If

        ' The drop-down is never narrower than the box itself. For example, items measuring 120 in
        ' a 277-wide box leave it at 277.
        combobox.DropDownWidth = Math.Max(dropDownWidth, combobox.Width)
    End Sub
#Region " Event Handlers "

    Private Sub DescriptionComboBox_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionComboBox.SelectedValueChanged
        If DescriptionComboBox.SelectedValue = ApplianceDescription.Stove Then
            PanelOvenRangeInfo.Enabled = True
        Else
            PanelOvenRangeInfo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The binding writes the value back on validation, so by Validated the bound Description
    ''' already holds the new choice for listeners.
    ''' </summary>
    Private Sub DescriptionComboBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DescriptionComboBox.Validated
        RaiseEvent DescriptionChanged()
    End Sub

#End Region

End Class
