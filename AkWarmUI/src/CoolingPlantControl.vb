' Editing form for a cooling plant. The constructor fills the transfer-medium and efficiency-type
' combo boxes from enums and sets the help topic. Committing the description and sizing the
' controls are left to event handlers. When the description box loses focus, its binding is pushed
' to the source and DescriptionChanged is raised. On each layout pass, controls are sized against
' the label or control beside them.
Imports AkWarmCalc

Public Class CoolingPlantControl
    Inherits AkWarmUI.BaseUserControl

    Public Event DescriptionChanged()

    Public Sub New()
        InitializeComponent()

        ' These controls exist only after InitializeComponent, so the enum lists are bound after
        ' that call.
        UI_Helpers.ListControl_SetEnumDatasource(Me.TransferMediumComboBox, GetType(HeatPlant.HeatTransferMedium), "", Nothing, True, Nothing, Nothing)
        UI_Helpers.ListControl_SetEnumDatasource(Me.CoolEfficTypeCombo, GetType(CoolingPlant.CoolingEfficType), "", Nothing, True, Nothing, Nothing)

        Me.DefaultHelpTopic = "cool-loads"
        SetupHandlers()
    End Sub

    Private Sub DescriptionTextbox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DescriptionTextBox.Leave
        ' Writing the bound value first lets DescriptionChanged listeners read the new description
        ' rather than the old one.
        Me.DescriptionTextBox.DataBindings.Item("Text").WriteValue()
        RaiseEvent DescriptionChanged()
    End Sub

    Private Sub CoolingPlantControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        UI_Helpers.AutoSizeControl(Me.DescriptionTextBox, Me.DescriptionLabel, True, ErrorProviderBase)

        UI_Helpers.AutoSizeControl(Me.TransferMediumComboBox, Me.HeatTransferMediumLabel, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(Me.InputRatingBtuNumeric, Me.InputRatingLabel, False, ErrorProviderBase)

        UI_Helpers.AutoSizeControl(Me.InputRatingUnitsLabel, Me.InputRatingBtuNumeric, False, ErrorProviderBase)

        UI_Helpers.AutoSizeControl(Me.CoolEfficTypeCombo, Me.LabelSeasonalEfficiency, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(Me.LabelSeasonalEfficiencyColon, Me.CoolEfficTypeCombo, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(Me.CoolingEfficiencyNumeric, Me.LabelSeasonalEfficiencyColon, False, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(Me.LabelSeasonalEfficiencyFraction, Me.CoolingEfficiencyNumeric, False, ErrorProviderBase)

        UI_Helpers.AutoSizeControl(Me.YearManufacturedNumeric, Me.LabelYearManufactured, False, ErrorProviderBase)
    End Sub

End Class
