' Editor for an hourly electrical load, built on the shared electrical load control. Setup
' attaches a description and a bound load property to each numeric box. It then adds one
' control-savings input per savings object on the load. Setup runs after the designer builds the
' controls, and again whenever the data source changes. Layout passes resize the two wattage
' boxes.
Imports AkWarmCalc

Public Class ElectricalHourlyLoadControl
    Inherits ElectricalLoadControl

    Public Sub New(ByVal theDataSource As AkWarmLoad)
        ' The base constructor receives the data source first, so the setup after
        ' InitializeComponent can read it through the binding.
        MyBase.New(theDataSource)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetUpHourlyLoadControls()

    End Sub

    ''' <summary>
    ''' Builds the control without a data source and without running the setup.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub SetUpHourlyLoadControls()

        SetControlProperties(NumericTextBoxWatts,
                               "Maximum power consumption per unit, watts",
                               "Wattage", "", "", "")

        SetControlProperties(NumericTextBoxTotalPowerConsumption,
                       "Power consumption for all units, Watts",
                       "TotalWattage", "", "", "")

        SetControlProperties(NumericTextBoxPctOnHigh,
                               "Percentage of time that the load is on during 'High Use' periods",
                               "HighUse_PctOn", "", "", "")

        SetControlProperties(NumericTextBoxPctLoadHigh,
                               "Percentage of the maximum load that is used during 'High Use' on periods",
                               "HighUse_PctLoad", "", "", "")

        SetControlProperties(NumericTextBoxPctOnLow,
                               "Percentage of time that the load is on during 'Low Use' periods",
                               "LowUse_PctOn", "", "", "")

        SetControlProperties(NumericTextBoxPctLoadLow,
                               "Percentage of the maximum load that is used during 'Low Use' on periods",
                               "LowUse_PctLoad", "", "", "")

        ' Each control savings of the load gets its inputs in the Controls group, bound to the load
        ' property that holds it (the lighting editor places its own).
        Dim load = TryCast(BindingToElectricalLoad.DataSource, HourlyLoad)
        ' Loads that aren't hourly, or no data source at all, get no savings inputs, though the
        ' six numeric boxes above are still set.
        If load Is Nothing OrElse TypeOf load Is LightingLoad Then Return
        For Each savings In load.LoadControls
            ' Matches by reference to find which property holds this savings object; First throws
            ' if no such property exists.
            Dim member = load.GetType.GetProperties.First(Function(p) p.PropertyType Is GetType(LoadControlSavings) AndAlso p.GetValue(load) Is savings)
            ' Inputs are looked up by name, so a repeated setup reuses them instead of adding
            ' duplicates.
            Dim input = TryCast(FlowPanelControlControls.Controls("LightingControlControl" & member.Name), LightingControlControl)
            If input Is Nothing Then
                input = New LightingControlControl With {.Name = "LightingControlControl" & member.Name}
                FlowPanelControlControls.Controls.Add(input)
            End If
            SetControlProperties(input, savings.ControlType & " Control Inputs", member.Name, "", "", "")
        Next

    End Sub

    ''' <summary>
    ''' Re-runs the setup for the new load; existing inputs are rebound rather than recreated.
    ''' </summary>
    Private Sub ElectricalHourlyLoadControl_ElectricalLoadDataSourceChanged() Handles Me.ElectricalLoadDataSourceChanged
        SetUpHourlyLoadControls()
    End Sub

    ''' <summary>
    ''' Only the two wattage boxes are resized against their labels on each layout pass.
    ''' </summary>
    Private Sub ElectricalHourlyLoadControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout

        AutoSizeControl(NumericTextBoxWatts, LabelWatts, False, Me.ErrorProviderElectricalLoad)
        AutoSizeControl(NumericTextBoxTotalPowerConsumption, LabelTotalPowerConsumption, False, Me.ErrorProviderElectricalLoad)

    End Sub

End Class
