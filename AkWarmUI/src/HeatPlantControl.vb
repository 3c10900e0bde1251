''' <summary>
''' A user control for editing one heating plant: it fills its combo boxes from two enums and from
''' two month lists, then switches fields on and off as the user makes choices. The fuel choice
''' decides whether the kW or the Btu rating input is visible. The all-year checkbox hides the
''' fall-on and summer-off month pickers, and choosing Air as the transfer medium hides the whole
''' boiler schedule panel. The Details button points a reusable detail dialog at the same data
''' source and relays that dialog's status text upward. On every layout pass, the Layout handler
''' pairs each control with a neighbour through UI_Helpers.AutoSizeControl.
''' </summary>
Public Class HeatPlantControl
    Inherits AkWarmUI.BaseUserControl

    ''' <summary>Define an event to handle a Description Change, and the object to respond to it. </summary>
    Public Event DescriptionChanged()
    ''' <summary>Object to handle Heating Plant equipment and operational details.</summary>
    Public frmDetails As HeatPlantDetailDialog = New HeatPlantDetailDialog


    Sub New()
        InitializeComponent()
        ' Items come from the enum members, so SelectedValue can later be compared directly with
        ' FuelType.Electric and HeatTransferMedium.Air.
        UI_Helpers.ListControl_SetEnumDatasource(FuelComboBox, GetType(AkWarmCalc.EnergyUtil.FuelType))
        UI_Helpers.ListControl_SetEnumDatasource(TransferMediumComboBox, GetType(AkWarmCalc.HeatPlant.HeatTransferMedium))
        'Define two lists of Month/Value pairs, for Fall On and Summer Off datasources
        Dim FallOnMonths As List(Of UI_Helpers.AkWarmListboxValue)
        FallOnMonths = New List(Of UI_Helpers.AkWarmListboxValue)
        Dim SummerOffMonths As List(Of UI_Helpers.AkWarmListboxValue)
        SummerOffMonths = New List(Of UI_Helpers.AkWarmListboxValue)
        'Create two Month/Value pairs for every calender month.
        For i As Integer = 1 To 12
            Select Case i
                Case 2 To 7 '"Feb" to "Jul"
                    SummerOffMonths.Add(New UI_Helpers.AkWarmListboxValue(MonthName(i, True), i))
                Case 8 '"Aug"
                    FallOnMonths.Add(New UI_Helpers.AkWarmListboxValue(MonthName(i, True), i))
                    SummerOffMonths.Add(New UI_Helpers.AkWarmListboxValue(MonthName(i, True), i))
                Case 9 To 12 '"Sep" to "Dec"
                    FallOnMonths.Add(New UI_Helpers.AkWarmListboxValue(MonthName(i, True), i))
            End Select
        Next
        ' ValueMember and DisplayMember name the AkWarmListboxValue properties, so SelectedValue
        ' is the month number and the list shows the short month name.
        FallOnComboBox.DataSource = FallOnMonths
        FallOnComboBox.ValueMember = "Value"
        FallOnComboBox.DisplayMember = "Name"
        SummerOffComboBox.DataSource = SummerOffMonths
        SummerOffComboBox.ValueMember = "Value"
        SummerOffComboBox.DisplayMember = "Name"
        SetupHandlers()
        ' frmDetails is created once when the field initialises, so this subscription is made once
        ' per control and stays for every later showing of the dialog.
        AddHandler frmDetails.HeatPlantDetails.UpdateStatusText, AddressOf HandleDetailStatusTextChange
        DefaultHelpTopic = "htg-cool"

    End Sub

    ''' <summary>
    ''' Runs on Leave rather than on each keystroke. WriteValue pushes the text into the bound
    ''' object first, so DescriptionChanged listeners read the new description.
    ''' </summary>
    Private Sub DescriptionTextbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionTextBox.Leave
        DescriptionTextBox.DataBindings.Item("Text").WriteValue()
        RaiseEvent DescriptionChanged()
    End Sub

    Private Sub FuelComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelComboBox.SelectedIndexChanged
        ' Exactly one of the two rating inputs stays visible. The Layout handler checks
        ' InputRatingBtuNumeric.Visible to decide which input the units label is placed against.
        If CInt(FuelComboBox.SelectedValue) = AkWarmCalc.EnergyUtil.FuelType.Electric Then
            'Electricity selected in Fuel dropdown. Display input rating in kW. Hide rating in BTUs
            InputRatingBtuNumeric.Visible = False
            InputRatingKWNumeric.Visible = True
            InputRatingUnitsLabel.Text = "kW"
        Else
            'Any other fuel selected. Display input rating in BTUs. Hide kW Input rating
            InputRatingBtuNumeric.Visible = True
            InputRatingKWNumeric.Visible = False
            InputRatingUnitsLabel.Text = "Btu/hour"
        End If
    End Sub

    Private Sub BoilerOperatesAllYearCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoilerOperatesAllYearCheckBox.CheckedChanged
        Dim mycheckBox As CheckBox
        mycheckBox = sender
        ' Only visibility changes here; the month combo boxes keep their bindings and selected
        ' values while hidden.
        If mycheckBox.Checked = True Then
            'Hide Summer Off and Fall On Controls
            'User has selected constant/all-year boiler operation.
            FallOnLabel.Visible = False
            FallOnComboBox.Visible = False
            SummerOffLabel.Visible = False
            SummerOffComboBox.Visible = False
        Else
            'Show controls for annual boiler on and off schedule
            'User has selected annual boiler On and Off schedule.
            FallOnLabel.Visible = True
            FallOnComboBox.Visible = True
            SummerOffLabel.Visible = True
            SummerOffComboBox.Visible = True
        End If
    End Sub

    Private Sub TransferMediumComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TransferMediumComboBox.SelectedIndexChanged
        'For Warm air heating plants, do not show Boiler on/off schedule options
        Dim cb = CType(sender, ComboBox)
        ' Any medium other than Air shows the schedule panel. This is separate from the all-year
        ' checkbox, which only toggles the month controls.
        If cb.SelectedValue <> AkWarmCalc.HeatPlant.HeatTransferMedium.Air Then
            BoilerSchedPanel.Visible = True
        Else
            BoilerSchedPanel.Visible = False
        End If
    End Sub

    Private Sub DetailsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsButton.Click
        ' The data source is reassigned before every showing, so the dialog edits whatever object
        ' this control is bound to at that moment. ShowDialog blocks until the dialog closes.
        frmDetails.HeatPlantDetails.HeatPlantBindingSource.DataSource = HeatPlantBindingSource.DataSource
        frmDetails.ShowDialog()
    End Sub


    Private Sub HandleDetailStatusTextChange(ByVal statusText As String)
        ' Passes the dialog's status text unchanged to RaiseStatusEvent, so status updates from
        ' the dialog go out through the same status event as this control's own.
        RaiseStatusEvent(statusText)
    End Sub

    Private Sub HeatPlantControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Each call pairs a control with the one before it in reading order, so changing the order
        ' or a pair moves every control that follows in the chain.
        UI_Helpers.AutoSizeControl(DescriptionTextBox, DescriptionLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(DetailsButton, DescriptionTextBox, True, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(FuelComboBox, FuelLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(HeatTransferMediumLabel, FuelComboBox, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(TransferMediumComboBox, HeatTransferMediumLabel, True, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(InputRatingBtuNumeric, InputRatingLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(InputRatingKWNumeric, InputRatingLabel, False, ErrorProviderBase)
        ' Follows whichever rating input the fuel handler left visible, so the unit text sits next
        ' to the input the user sees.
        If InputRatingBtuNumeric.Visible = True Then
            UI_Helpers.AutoSizeControl(InputRatingUnitsLabel, InputRatingBtuNumeric, False, ErrorProviderBase)
        Else
            UI_Helpers.AutoSizeControl(InputRatingUnitsLabel, InputRatingKWNumeric, False, ErrorProviderBase)
        End If
        UI_Helpers.AutoSizeControl(SSefficNumeric, SSefficLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(PctLabel1, SSefficNumeric, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(IdleLossLabel, PctLabel1, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(IdleLossNumeric, IdleLossLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(PctLabel2, IdleLossNumeric, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(JacketLossNumeric, JacketLossLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(PctLabel3, JacketLossNumeric, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(AuxWattsOnNumeric, AuxPowerOnLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(WattsLabel1, AuxWattsOnNumeric, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(AuxPowerOffLabel, WattsLabel1, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(AuxWattsOffNumeric, AuxPowerOffLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(WattsLabel2, AuxWattsOffNumeric, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(FallOnComboBox, FallOnLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(SummerOffComboBox, SummerOffLabel, False, ErrorProviderBase)
    End Sub


End Class
