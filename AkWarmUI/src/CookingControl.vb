''' <summary>
''' Edits one cooking appliance: the constructor fills the fuel, equipment type, cooktop element and
''' location lists from enums, binds the schedule chooser to the PrimaryUseSchedule member of
''' CookingBindingSource, and sets the help topic. Changing the fuel or equipment type refreshes
''' which options are shown. Changing the fuel also switches the usage unit and number format.
''' ScheduleList passes straight through to the schedule chooser.
''' </summary>
Public Class CookingControl
    Inherits BaseUserControl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UI_Helpers.ListControl_SetEnumDatasource(FuelComboBox, GetType(AkWarmCalc.EnergyUtil.FuelType), "", Nothing, True, Nothing, Nothing)
        UI_Helpers.ListControl_SetEnumDatasource(EquipmentTypeComboBox, GetType(AkWarmCalc.CookingEquipment.CookEquipType), "", Nothing, True, Nothing, Nothing)
        UI_Helpers.ListControl_SetEnumDatasource(CooktopElementTypeComboBox, GetType(AkWarmCalc.CookingEquipment.CooktopType), "", Nothing, True, Nothing, Nothing)

        UI_Helpers.ListControl_SetEnumDatasource(LocationComboBox, GetType(AkWarmCalc.EnergyUtil.EquipmentLocationEnum), "", Nothing, True, Nothing, Nothing)

        PrimaryUseScheduleChooserControl.DataBindings.Add(New Binding("Schedule", CookingBindingSource, "PrimaryUseSchedule", True))

        SetupHandlers()
        DefaultHelpTopic = "other-loads-cooking-clothes-drying-appliances"
    End Sub

    Private Sub FuelComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FuelComboBox.SelectedIndexChanged
        ' Visibility is refreshed before the units, so both follow the new fuel in one event.
        SetControlVisibility()
        ' Electric gives kW with two decimals, e.g. 1.50, while every other fuel gives whole
        ' Btu/hour, e.g. 12,000.
        If CInt(FuelComboBox.SelectedValue) = AkWarmCalc.EnergyUtil.FuelType.Electric Then
            FuelUsageLabel.Text = "kW"
            FuelUsageOnNumeric.FormatString = "#,##0.00"
            FuelUsageOffNumeric.FormatString = "#,##0.00"
        Else
            FuelUsageLabel.Text = "Btu/hour"
            FuelUsageOnNumeric.FormatString = "#,##0"
            FuelUsageOffNumeric.FormatString = "#,##0"
        End If
    End Sub

    Private Sub EquipmentTypeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EquipmentTypeComboBox.SelectedIndexChanged
        SetControlVisibility()
    End Sub

    Private Sub SetControlVisibility()
        ' CooktopAndOven counts as both oven and cooktop. With Electric fuel it shows the cooktop
        ' type panel, microwave and convection boxes and hides electronic ignition.
        Dim IsOven As Boolean = (EquipmentTypeComboBox.SelectedValue = AkWarmCalc.CookingEquipment.CookEquipType.Oven Or EquipmentTypeComboBox.SelectedValue = AkWarmCalc.CookingEquipment.CookEquipType.CooktopAndOven)
        Dim IsCooktop As Boolean = (EquipmentTypeComboBox.SelectedValue = AkWarmCalc.CookingEquipment.CookEquipType.Cooktop Or EquipmentTypeComboBox.SelectedValue = AkWarmCalc.CookingEquipment.CookEquipType.CooktopAndOven)
        ElectronicIgnitionCheckBox.Visible = FuelComboBox.SelectedValue <> AkWarmCalc.EnergyUtil.FuelType.Electric
        CookTopTypePanel.Visible = IsCooktop And (FuelComboBox.SelectedValue = AkWarmCalc.EnergyUtil.FuelType.Electric)
        MicrowaveCheckBox.Visible = (FuelComboBox.SelectedValue = AkWarmCalc.EnergyUtil.FuelType.Electric And IsOven)
        ConvectionCheckBox.Visible = IsOven
    End Sub

#Region " Public methods and properties "

    ''' <summary>
    ''' Holds no list of its own; reads and writes go to the schedule chooser.
    ''' </summary>
    Public Property ScheduleList() As AkWarmCalc.UsageSchedulesList
        Get
            Return PrimaryUseScheduleChooserControl.ScheduleList
        End Get
        Set(ByVal value As AkWarmCalc.UsageSchedulesList)
            PrimaryUseScheduleChooserControl.ScheduleList = value
        End Set
    End Property

#End Region

End Class
