' Lets the user edit a dryer: the constructor fills the fuel and location pickers from their enums
' and binds the schedule chooser to the dryer binding source, and each fuel change swaps the usage
' units and which checkbox shows.
Imports AkWarmCalc
Imports AkWarmCalc.EnergyUtil

Public Class DryerControl

    Public Sub New()
        InitializeComponent()
        ListControl_SetEnumDatasource(FuelComboBox, GetType(FuelType), "", Nothing, True, Nothing, Nothing)
        ListControl_SetEnumDatasource(LocationComboBox, GetType(EquipmentLocationEnum), "", Nothing, True, Nothing, Nothing)
        ' Links the chooser's Schedule to PrimaryUseSchedule on whatever object the binding source
        ' holds, so a picked schedule is written back by the binding.
        PrimaryUseScheduleChooserControl.DataBindings.Add(New Binding("Schedule", DryerBindingSource, "PrimaryUseSchedule", True))
        SetupHandlers()
        DefaultHelpTopic = "other-loads-cooking-clothes-drying-appliances"
    End Sub

    Private Sub FuelComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FuelComboBox.SelectedIndexChanged
        ' Any fuel value other than Electric takes the gas/propane branch, so a newly added fuel type
        ' would show Btu/hour and the ignition checkbox.
        If CType(FuelComboBox.SelectedValue, Integer) = FuelType.Electric Then
            'Electric
            FuelUsageLabel.Text = "kW"
            ' Electric usage keeps two decimals, so 1.5 kW shows as 1.50.
            FuelUsageOnNumeric.FormatString = "#,##0.00"
            FuelUsageOffNumeric.FormatString = "#,##0.00"
            ElectronicIgnitionCheckBox.Visible = False
            CondensingCheckBox.Visible = True
        Else
            ' gas or propane
            FuelUsageLabel.Text = "Btu/hour"
            ' Btu/hour shows whole numbers with grouping, so 5000 shows as 5,000.
            FuelUsageOnNumeric.FormatString = "#,##0"
            FuelUsageOffNumeric.FormatString = "#,##0"
            ElectronicIgnitionCheckBox.Visible = True
            CondensingCheckBox.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Holds no list of its own; get and set go straight to the chooser.
    ''' </summary>
    Public Property ScheduleList As UsageSchedulesList
        Set(value As UsageSchedulesList)
            PrimaryUseScheduleChooserControl.ScheduleList = value
        End Set
        Get
            Return PrimaryUseScheduleChooserControl.ScheduleList
        End Get
    End Property
End Class
