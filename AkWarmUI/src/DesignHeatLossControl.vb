' A user control that edits the DesignHeatLoss object held by DesignHeatLossBindingSource. Four
' radio groups each choose between a library value and a user value; each group's ValueChanged
' handler rebuilds its text box binding, either to a calculated property shown read-only or to a
' stored property the user can edit. A change raised while bindings are being pushed is posted to
' the form through DeferredRebind, which shares the _Rebinding flag with the posted run.
' RefreshDesignHeatLossControls re-reads those bindings and then re-checks the garage inputs, so
' each text box it reads must already have a binding.
Imports AkWarmCalc

Partial Public Class DesignHeatLossControl
    Inherits BaseUserControl

#Region "Constructor"
    ''' <summary>
    ''' SetupHandlers runs after InitializeComponent, so the designer-created controls exist before
    ''' any handler is attached.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DefaultHelpTopic = "design-heat-load"

        ' control handler set up
        SetupHandlers()
    End Sub
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Every access re-reads the binding source. When its DataSource is not a DesignHeatLoss, a
    ''' fresh instance is returned each time and is not stored anywhere, so values set on it are not
    ''' kept.
    ''' </summary>
    Private ReadOnly Property DesignHeatLossObject() As DesignHeatLoss
        Get
            If TypeOf (DesignHeatLossBindingSource.DataSource) Is DesignHeatLoss Then
                Return CType(DesignHeatLossBindingSource.DataSource, DesignHeatLoss)
            Else
                Return New DesignHeatLoss
            End If
        End Get
    End Property
#End Region

#Region "Private Form Functions"
    ''' <summary>
    ''' The garage inputs are editable only while the model reports garage components; otherwise
    ''' they are disabled and the label explains why.
    ''' </summary>
    Sub CheckForDisableGarageInputs()
        If DesignHeatLossObject.HasGarageComponents() Then
            GarageServedByPrimaryHtgSysCheckBox.Enabled = True
            HouseGarageCommonAreaArithExpressionControl.Enabled = True
            MechanicalVentRateGarageNumericTextBox.Enabled = True
            GarageHeatingSystemDistributionEfficiencyNumericTextBox.Enabled = True
            LabelGarageCompMsg.Text = ""
        Else
            GarageServedByPrimaryHtgSysCheckBox.Enabled = False
            ' The box is cleared as well as disabled, so a garage-served choice cannot stay set
            ' while the user has no way to change it.
            GarageServedByPrimaryHtgSysCheckBox.Checked = False
            HouseGarageCommonAreaArithExpressionControl.Enabled = False
            MechanicalVentRateGarageNumericTextBox.Enabled = False
            GarageHeatingSystemDistributionEfficiencyNumericTextBox.Enabled = False
            LabelGarageCompMsg.Text = "No Garage Components were Found."
        End If
    End Sub
#End Region

#Region "Checkbox changed event handlers"
    ''' <summary>
    ''' The storage size box and both of its labels are enabled only while the checkbox is checked.
    ''' </summary>
    Private Sub DHWservedByPrimaryHtgSysCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles DHWservedByPrimaryHtgSysCheckBox.CheckedChanged
        If DHWservedByPrimaryHtgSysCheckBox.Checked Then
            DHWstorageSizeNumericTextBox.Enabled = True
            DHWstorageSizeLabel.Enabled = True
            DHWstorageSizeUnitLabel.Enabled = True
        Else
            DHWstorageSizeNumericTextBox.Enabled = False
            DHWstorageSizeLabel.Enabled = False
            DHWstorageSizeUnitLabel.Enabled = False
        End If
    End Sub
#End Region

#Region "RadioGroupBox Value Changed Events"
    ''' <summary>
    ''' True only while a posted handler runs. Its nested call back into DeferredRebind then returns
    ''' False, so the handler does its work instead of posting itself again.
    ''' </summary>
    Private _Rebinding As Boolean
    ''' <summary>
    ''' Mono walks a binding source's bindings while it pushes values into the controls, so a
    ''' binding changed by a ValueChanged that the push raises is changed once the push is over
    ''' (posted to the form). True when the handler was posted.
    ''' </summary>
    Private Function DeferredRebind(handler As Action) As Boolean
        ' BeginInvoke needs a form whose handle exists. Without one, or when already inside a
        ' posted run, False is returned and the caller rebinds at once.
        Dim f = FindForm()
        If _Rebinding OrElse f Is Nothing OrElse Not f.IsHandleCreated Then Return False
        ' The closure runs later on the form's thread. Finally resets the flag even if the handler
        ' throws, so later changes can still be deferred.
        f.BeginInvoke(Sub()
                          _Rebinding = True
                          Try
                              handler()
                          Finally
                              _Rebinding = False
                          End Try
                      End Sub)
        Return True
    End Function

    ''' <summary>
    ''' This event handler allows for dynamic change of the Outdoor Temp control databinding based on the
    '''   ValueOption radio button selected.  
    ''' </summary>
    Private Sub OutdoorTempValueOption_Changed(sender As Object, NewValue As Object) Handles RadioGroupBoxOutdoorTemp.ValueChanged
        ' The first call posts itself and returns. The posted call finds _Rebinding True, gets
        ' False back and falls through to rebuild the binding.
        If DeferredRebind(Sub() OutdoorTempValueOption_Changed(sender, NewValue)) Then Return
        ' Clearing first leaves exactly one binding, which RefreshDesignHeatLossControls later
        ' reads as Item(0).
        OutdoorTempNumericTextBox.DataBindings.Clear()
        If DesignHeatLossObject.OutdoorTempHeatingDesignConditionsValueOption = DesignHeatLoss.ValueOptions.Use_Library_Value Then
            OutdoorTempNumericTextBox.DataBindings.Add("Value", DesignHeatLossBindingSource, "CalcOutdoorDesignTemp", True)
            OutdoorTempNumericTextBox.ReadOnly = True
            OutdoorTempNumericTextBox.Enabled = False
        Else
            ' A stored value of exactly 0.0001F is replaced with the calculated one before
            ' binding. For example, with CalcOutdoorDesignTemp at -20, switching to a user value
            ' shows -20 rather than 0.0001.
            If DesignHeatLossObject.OutdoorTempHeatingDesignConditions = 0.0001F Then
                DesignHeatLossObject.OutdoorTempHeatingDesignConditions = CSng(DesignHeatLossObject.CalcOutdoorDesignTemp)
            End If
            OutdoorTempNumericTextBox.DataBindings.Add("Value", DesignHeatLossBindingSource, "OutdoorTempHeatingDesignConditions", True)
            OutdoorTempNumericTextBox.ReadOnly = False
            OutdoorTempNumericTextBox.Enabled = True
        End If

        ' Add control binding completed handler
        Add_Control_BindingComplete_Handler(OutdoorTempNumericTextBox)
    End Sub

    ''' <summary>
    ''' This event handler allows for dynamic change of the design wind speed control databinding based on the
    '''   ValueOption radio button selected.  
    ''' </summary>
    Private Sub DesignWindSpeedValueOption_Changed(sender As Object, NewValue As Object) Handles RadioGroupBoxDesignWindSpeed.ValueChanged
        If DeferredRebind(Sub() DesignWindSpeedValueOption_Changed(sender, NewValue)) Then Return
        DesignWindSpeedNumericTextBox.DataBindings.Clear()
        If DesignHeatLossObject.DesignWindSpeedValueOption = DesignHeatLoss.ValueOptions.Use_Library_Value Then
            DesignWindSpeedNumericTextBox.DataBindings.Add("Value", DesignHeatLossBindingSource, "CalcDesignWindSpeed", True)
            DesignWindSpeedNumericTextBox.ReadOnly = True
            DesignWindSpeedNumericTextBox.Enabled = False
        Else
            ' The same seeding as the outdoor temperature: a stored 0.0001F takes
            ' CalcDesignWindSpeed before the box binds to DesignWindSpeed.
            If DesignHeatLossObject.DesignWindSpeed = 0.0001F Then
                DesignHeatLossObject.DesignWindSpeed = CSng(DesignHeatLossObject.CalcDesignWindSpeed)
            End If
            DesignWindSpeedNumericTextBox.DataBindings.Add("Value", DesignHeatLossBindingSource, "DesignWindSpeed", True)
            DesignWindSpeedNumericTextBox.ReadOnly = False
            DesignWindSpeedNumericTextBox.Enabled = True
        End If

        ' Add control binding completed handler
        Add_Control_BindingComplete_Handler(DesignWindSpeedNumericTextBox)
    End Sub

    ''' <summary>
    ''' This event handler allows for dynamic change of the Mechanical Ventilation Flow control databinding based on the
    '''   ValueOption radio button selected.  
    ''' </summary>
    Private Sub VentilationFlowGroupBox_ValueChanged(sender As Object, NewValue As Object) Handles VentilationFlowGroupBox.ValueChanged
        If DeferredRebind(Sub() VentilationFlowGroupBox_ValueChanged(sender, NewValue)) Then Return
        MechanicalVentilationFlowNumericTextBox.DataBindings.Clear()
        If DesignHeatLossObject.MechanicalVentilationFlowValueOption = DesignHeatLoss.ValueOptions.Use_Library_Value Then
            ' In library mode this box gets a plain value and no binding. Refresh therefore sets
            ' it again itself rather than calling ReadValue on a binding that does not exist.
            MechanicalVentilationFlowNumericTextBox.Value = DesignHeatLossObject.CalcMechanicalVentilationFlow
            MechanicalVentilationFlowNumericTextBox.ReadOnly = True
            MechanicalVentilationFlowNumericTextBox.Enabled = False
        Else
            ' The 0.0001F seeding also applies here, but with no CSng conversion around the
            ' calculated flow.
            If DesignHeatLossObject.MechanicalVentilationFlow = 0.0001F Then
                DesignHeatLossObject.MechanicalVentilationFlow = DesignHeatLossObject.CalcMechanicalVentilationFlow
            End If
            MechanicalVentilationFlowNumericTextBox.DataBindings.Add("Value", DesignHeatLossBindingSource, "MechanicalVentilationFlow", True)
            MechanicalVentilationFlowNumericTextBox.ReadOnly = False
            MechanicalVentilationFlowNumericTextBox.Enabled = True
        End If

        ' Add control binding completed handler
        Add_Control_BindingComplete_Handler(MechanicalVentilationFlowNumericTextBox)
    End Sub

    ''' <summary>
    ''' Switches the distribution efficiency box between the calculated and the stored efficiency,
    ''' using the same deferral pattern as the other groups.
    ''' </summary>
    Private Sub HeatingSystemDistributionEffValueOption_Changed(sender As Object, NewValue As Object) Handles HeatingSystemDistributionEfficiencyRadioGroupBox.ValueChanged
        If DeferredRebind(Sub() HeatingSystemDistributionEffValueOption_Changed(sender, NewValue)) Then Return
        HeatingSystemDistributionEfficiencyNumericTextBox.DataBindings.Clear()
        If DesignHeatLossObject.HeatingSystemDistributionEfficiencyValueOption = DesignHeatLoss.ValueOptions.Use_Library_Value Then
            ' These two bindings pass no formattingEnabled argument, unlike the outdoor
            ' temperature and wind speed bindings.
            HeatingSystemDistributionEfficiencyNumericTextBox.DataBindings.Add("Value", DesignHeatLossBindingSource, "CalcHeatingSystemDistribution")
            HeatingSystemDistributionEfficiencyNumericTextBox.ReadOnly = True
            HeatingSystemDistributionEfficiencyNumericTextBox.Enabled = False
        Else
            ' Here the stored value that triggers seeding from CalcHeatingSystemDistribution is
            ' 99.9999F rather than 0.0001F.
            If DesignHeatLossObject.HeatingSystemDistributionEfficiency = 99.9999F Then
                DesignHeatLossObject.HeatingSystemDistributionEfficiency = DesignHeatLossObject.CalcHeatingSystemDistribution
            End If
            HeatingSystemDistributionEfficiencyNumericTextBox.DataBindings.Add("Value", DesignHeatLossBindingSource, "HeatingSystemDistributionEfficiency")
            HeatingSystemDistributionEfficiencyNumericTextBox.ReadOnly = False
            HeatingSystemDistributionEfficiencyNumericTextBox.Enabled = True
        End If

        ' Add control binding completed handler
        Add_Control_BindingComplete_Handler(HeatingSystemDistributionEfficiencyNumericTextBox)
    End Sub
#End Region

#Region "RefreshDesignHeatLossControls Method"
    ''' <summary>
    ''' ReadValue copies each model property into its control. Item(0) throws if a box has no
    ''' binding, so the value-option handlers must have run first; ventilation flow in library mode
    ''' is the one case that has no binding.
    ''' </summary>
    Public Sub RefreshDesignHeatLossControls()
        ' Re-read bindings
        OutdoorTempNumericTextBox.DataBindings.Item(0).ReadValue()
        DesignWindSpeedNumericTextBox.DataBindings.Item(0).ReadValue()
        ' This mirrors the branch in VentilationFlowGroupBox_ValueChanged, so the box shows the
        ' calculated flow in library mode and its bound value otherwise.
        If DesignHeatLossObject.MechanicalVentilationFlowValueOption = DesignHeatLoss.ValueOptions.Use_Library_Value Then
            MechanicalVentilationFlowNumericTextBox.Value = DesignHeatLossObject.CalcMechanicalVentilationFlow
        Else
            MechanicalVentilationFlowNumericTextBox.DataBindings.Item(0).ReadValue()
        End If
        HeatingSystemDistributionEfficiencyNumericTextBox.DataBindings.Item(0).ReadValue()
        GargageTempTextBox.DataBindings.Item(0).ReadValue()
        IndoorTempTextBox.DataBindings.Item(0).ReadValue()


        ' The garage check runs after the bindings are read, so the enabled state and message
        ' follow the model's current components.
        CheckForDisableGarageInputs()

    End Sub
#End Region


End Class
