''' <summary>
''' Refrigeration load panel. The annual kWh per unit is typed in, and the load works out the watts
''' from it.
''' </summary>
Public Class RefrigerationLoadControl
    Inherits ElectricalHourlyLoadControl

    Protected Friend WithEvents PanelAnnualKWH As New Panel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Name = "PanelAnnualKWH"}
    Protected Friend WithEvents LabelAnnualKWH As New Label With {.AutoSize = True, .Location = New Point(0, 4), .Name = "LabelAnnualKWH", .Text = "Annual Consumption per Unit (kWh): "}
    Protected Friend WithEvents NumericTextBoxAnnualKWH As New NumericTextBox With {.AllowDecimal = True, .AllowNegative = False, .FormatString = "#,##0.#", .Location = New Point(232, 1), .Name = "NumericTextBoxAnnualKWH", .Size = New Size(111, 22), .TextAlign = HorizontalAlignment.Right}

    Public Sub New(ByVal theDataSource As AkWarmCalc.AkWarmLoad)
        MyBase.New(theDataSource)

        ' The annual kWh goes above the watts, which follow from it and so are only shown.
        PanelAnnualKWH.Controls.AddRange({LabelAnnualKWH, NumericTextBoxAnnualKWH})
        FlowPanelControlPower.Controls.Add(PanelAnnualKWH)
        FlowPanelControlPower.Controls.SetChildIndex(PanelAnnualKWH, FlowPanelControlPower.Controls.GetChildIndex(PanelUnitPowerConsumption))
        NumericTextBoxWatts.Enabled = False
        SetUpRefrigerationLoadControls()
        ValidateInputs(False)
    End Sub

    Private Sub SetUpRefrigerationLoadControls() Handles Me.ElectricalLoadDataSourceChanged
        SetControlProperties(NumericTextBoxAnnualKWH,
                             "Annual power consumption per unit, kWh",
                             "AnnualKWH", "", "", "")
    End Sub

End Class
