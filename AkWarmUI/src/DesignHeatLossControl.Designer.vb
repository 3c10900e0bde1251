<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DesignHeatLossControl
    Inherits BaseUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DesignHeatLossControl))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IndoorTempTextBox = New System.Windows.Forms.TextBox()
        Me.DesignHeatLossBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GarageGroupBox = New System.Windows.Forms.GroupBox()
        Me.GarageServedByPrimaryHtgSysCheckBox = New System.Windows.Forms.CheckBox()
        Me.HouseGarageCommonAreaArithExpressionControl = New AkWarmUI.ArithExpressionControl()
        Me.LabelGarageCompMsg = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GargageTempTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.MechanicalVentRateGarageNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox = New AkWarmUI.RadioGroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.HeatingSystemDistributionEfficiencyNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioGroupBoxDesignWindSpeed = New AkWarmUI.RadioGroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DesignWindSpeedNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioGroupBoxOutdoorTemp = New AkWarmUI.RadioGroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.OutdoorTempNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.VentilationFlowGroupBox = New AkWarmUI.RadioGroupBox()
        Me.MechanicalVentilationFlowNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.DHWservedByPrimaryHtgSysCheckBox = New System.Windows.Forms.CheckBox()
        Me.DHWstorageSizeLabel = New System.Windows.Forms.Label()
        Me.DHWstorageSizeUnitLabel = New System.Windows.Forms.Label()
        Me.DHWstorageSizeNumericTextBox = New AkWarmUI.NumericTextBox()
        CType(Me.DesignHeatLossBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GarageGroupBox.SuspendLayout()
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.SuspendLayout()
        Me.RadioGroupBoxDesignWindSpeed.SuspendLayout()
        Me.RadioGroupBoxOutdoorTemp.SuspendLayout()
        Me.VentilationFlowGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Indoor Temperature:"
        '
        'IndoorTempTextBox
        '
        Me.IndoorTempTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DesignHeatLossBindingSource, "CalcMainHomeTemp", True))
        Me.IndoorTempTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndoorTempTextBox.Location = New System.Drawing.Point(349, 9)
        Me.IndoorTempTextBox.Name = "IndoorTempTextBox"
        Me.IndoorTempTextBox.ReadOnly = True
        Me.IndoorTempTextBox.Size = New System.Drawing.Size(101, 22)
        Me.IndoorTempTextBox.TabIndex = 1
        Me.IndoorTempTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.IndoorTempTextBox, "Displays the Living Space Heating Setpoint temperature entered on the Heater tab." &
        "")
        '
        'DesignHeatLossBindingSource
        '
        Me.DesignHeatLossBindingSource.DataSource = GetType(AkWarmCalc.DesignHeatLoss)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(223, 14)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Garage Heating System Distribution Eff:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(273, 14)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Effective Mechanical Ventilation Rate for Garage:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(456, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 14)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "deg F"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(458, 265)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 14)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "%"
        '
        'GarageGroupBox
        '
        Me.GarageGroupBox.Controls.Add(Me.GarageServedByPrimaryHtgSysCheckBox)
        Me.GarageGroupBox.Controls.Add(Me.HouseGarageCommonAreaArithExpressionControl)
        Me.GarageGroupBox.Controls.Add(Me.LabelGarageCompMsg)
        Me.GarageGroupBox.Controls.Add(Me.Label2)
        Me.GarageGroupBox.Controls.Add(Me.GargageTempTextBox)
        Me.GarageGroupBox.Controls.Add(Me.Label11)
        Me.GarageGroupBox.Controls.Add(Me.Label18)
        Me.GarageGroupBox.Controls.Add(Me.Label8)
        Me.GarageGroupBox.Controls.Add(Me.Label15)
        Me.GarageGroupBox.Controls.Add(Me.Label7)
        Me.GarageGroupBox.Controls.Add(Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox)
        Me.GarageGroupBox.Controls.Add(Me.MechanicalVentRateGarageNumericTextBox)
        Me.GarageGroupBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarageGroupBox.Location = New System.Drawing.Point(4, 318)
        Me.GarageGroupBox.Name = "GarageGroupBox"
        Me.GarageGroupBox.Size = New System.Drawing.Size(494, 296)
        Me.GarageGroupBox.TabIndex = 12
        Me.GarageGroupBox.TabStop = False
        Me.GarageGroupBox.Text = "Garage Inputs"
        '
        'GarageServedByPrimaryHtgSysCheckBox
        '
        Me.GarageServedByPrimaryHtgSysCheckBox.AutoSize = True
        Me.GarageServedByPrimaryHtgSysCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DesignHeatLossBindingSource, "GarageServedByPrimaryHtgSys", True))
        Me.GarageServedByPrimaryHtgSysCheckBox.Location = New System.Drawing.Point(13, 43)
        Me.GarageServedByPrimaryHtgSysCheckBox.Name = "GarageServedByPrimaryHtgSysCheckBox"
        Me.GarageServedByPrimaryHtgSysCheckBox.Size = New System.Drawing.Size(297, 18)
        Me.GarageServedByPrimaryHtgSysCheckBox.TabIndex = 1
        Me.GarageServedByPrimaryHtgSysCheckBox.Text = "Garage Load is Served by Primary Heating System"
        Me.ToolTipHints.SetToolTip(Me.GarageServedByPrimaryHtgSysCheckBox, "Check if the Home's Primary Heating System also serves the Garage Load.")
        Me.GarageServedByPrimaryHtgSysCheckBox.UseVisualStyleBackColor = True
        '
        'HouseGarageCommonAreaArithExpressionControl
        '
        Me.HouseGarageCommonAreaArithExpressionControl.ButtonText = "Calculation  Wizard..."
        Me.HouseGarageCommonAreaArithExpressionControl.DataBindings.Add(New System.Windows.Forms.Binding("ArithExpression", Me.DesignHeatLossBindingSource, "HouseGarageUninsulatedCommonArea", True))
        Me.HouseGarageCommonAreaArithExpressionControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HouseGarageCommonAreaArithExpressionControl.FormatString = ""
        Me.HouseGarageCommonAreaArithExpressionControl.Location = New System.Drawing.Point(11, 98)
        Me.HouseGarageCommonAreaArithExpressionControl.MinimumSize = New System.Drawing.Size(250, 77)
        Me.HouseGarageCommonAreaArithExpressionControl.Name = "HouseGarageCommonAreaArithExpressionControl"
        Me.HouseGarageCommonAreaArithExpressionControl.ShowButton = False
        Me.HouseGarageCommonAreaArithExpressionControl.Size = New System.Drawing.Size(435, 127)
        Me.HouseGarageCommonAreaArithExpressionControl.TabIndex = 5
        Me.HouseGarageCommonAreaArithExpressionControl.Title = "House/Garage Uninsulated Common Area:"
        Me.ToolTipHints.SetToolTip(Me.HouseGarageCommonAreaArithExpressionControl, "Enter the square feet of Uninsulated Wall/Ceiling area separating the Main Home and the Garage.")
        '
        'LabelGarageCompMsg
        '
        Me.LabelGarageCompMsg.AutoSize = True
        Me.LabelGarageCompMsg.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGarageCompMsg.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelGarageCompMsg.Location = New System.Drawing.Point(6, 18)
        Me.LabelGarageCompMsg.Name = "LabelGarageCompMsg"
        Me.LabelGarageCompMsg.Size = New System.Drawing.Size(231, 14)
        Me.LabelGarageCompMsg.TabIndex = 0
        Me.LabelGarageCompMsg.Text = "No Garage Components were Found."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(453, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 14)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "deg F"
        '
        'GargageTempTextBox
        '
        Me.GargageTempTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DesignHeatLossBindingSource, "CalcGarageTemp", True))
        Me.GargageTempTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GargageTempTextBox.Location = New System.Drawing.Point(345, 70)
        Me.GargageTempTextBox.Name = "GargageTempTextBox"
        Me.GargageTempTextBox.ReadOnly = True
        Me.GargageTempTextBox.Size = New System.Drawing.Size(101, 22)
        Me.GargageTempTextBox.TabIndex = 3
        Me.GargageTempTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.GargageTempTextBox, "Displays the Garage Heating Setpoint temperature displayed on the Heater tab.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 14)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Garage Temperature:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(458, 235)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 14)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "cfm"
        '
        'GarageHeatingSystemDistributionEfficiencyNumericTextBox
        '
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.AllowDecimal = True
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.AllowNegative = False
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.AllowNull = False
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DesignHeatLossBindingSource, "GarageHeatingSystemDistributionEfficiency", True))
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.FormatString = "#0.0"
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.Location = New System.Drawing.Point(345, 264)
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.Name = "GarageHeatingSystemDistributionEfficiencyNumericTextBox"
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.Size = New System.Drawing.Size(101, 22)
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.TabIndex = 10
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.Text = "0.0"
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox, "Enter the Distribution System Efficiency of the ductwork/piping supplying Heat to" &
        " the Garage (usually 100%).")
        Me.GarageHeatingSystemDistributionEfficiencyNumericTextBox.Value = 0
        '
        'MechanicalVentRateGarageNumericTextBox
        '
        Me.MechanicalVentRateGarageNumericTextBox.AllowDecimal = True
        Me.MechanicalVentRateGarageNumericTextBox.AllowNegative = False
        Me.MechanicalVentRateGarageNumericTextBox.AllowNull = False
        Me.MechanicalVentRateGarageNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DesignHeatLossBindingSource, "MechanicalVentRateGarage", True))
        Me.MechanicalVentRateGarageNumericTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MechanicalVentRateGarageNumericTextBox.FormatString = "#0.0"
        Me.MechanicalVentRateGarageNumericTextBox.Location = New System.Drawing.Point(345, 232)
        Me.MechanicalVentRateGarageNumericTextBox.Name = "MechanicalVentRateGarageNumericTextBox"
        Me.MechanicalVentRateGarageNumericTextBox.Size = New System.Drawing.Size(101, 22)
        Me.MechanicalVentRateGarageNumericTextBox.TabIndex = 7
        Me.MechanicalVentRateGarageNumericTextBox.Text = "0.0"
        Me.MechanicalVentRateGarageNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.MechanicalVentRateGarageNumericTextBox, "Enter the effective Mechanical Ventilation flow rate for the Garage.")
        Me.MechanicalVentRateGarageNumericTextBox.Value = 0
        '
        'HeatingSystemDistributionEfficiencyRadioGroupBox
        '
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Controls.Add(Me.Label14)
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Controls.Add(Me.HeatingSystemDistributionEfficiencyNumericTextBox)
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Controls.Add(Me.RadioButton7)
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Controls.Add(Me.RadioButton8)
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DesignHeatLossBindingSource, "HeatingSystemDistributionEfficiencyValueOption", True))
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Location = New System.Drawing.Point(4, 201)
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Name = "HeatingSystemDistributionEfficiencyRadioGroupBox"
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Size = New System.Drawing.Size(494, 48)
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.TabIndex = 6
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.TabStop = False
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Text = "Main Home Heating System Distribution Efficiency"
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.Value = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(458, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 14)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "%"
        '
        'HeatingSystemDistributionEfficiencyNumericTextBox
        '
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.AllowDecimal = True
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.AllowNegative = False
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.AllowNull = False
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.FormatString = "#0.0"
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.Location = New System.Drawing.Point(346, 21)
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.Name = "HeatingSystemDistributionEfficiencyNumericTextBox"
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.Size = New System.Drawing.Size(101, 22)
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.TabIndex = 2
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.Text = "0.0"
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.HeatingSystemDistributionEfficiencyNumericTextBox, "Enter the Distribution System Efficiency for the ductwork/piping supplying Heat t" &
        "o the main Living Space.")
        Me.HeatingSystemDistributionEfficiencyNumericTextBox.Value = 0
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(99, 18)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.Tag = "1"
        Me.RadioButton7.Text = "User Override"
        Me.ToolTipHints.SetToolTip(Me.RadioButton7, "Select to Directly Enter the Heating Distribution Efficiency for the Living Space" &
        ".")
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(7, 20)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(166, 18)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "0"
        Me.RadioButton8.Text = "Primary Htg System Value"
        Me.ToolTipHints.SetToolTip(Me.RadioButton8, "Select to use the Distribution Efficiency of the Home's Primary Heating Sytem.")
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioGroupBoxDesignWindSpeed
        '
        Me.RadioGroupBoxDesignWindSpeed.Controls.Add(Me.Label12)
        Me.RadioGroupBoxDesignWindSpeed.Controls.Add(Me.DesignWindSpeedNumericTextBox)
        Me.RadioGroupBoxDesignWindSpeed.Controls.Add(Me.RadioButton1)
        Me.RadioGroupBoxDesignWindSpeed.Controls.Add(Me.RadioButton2)
        Me.RadioGroupBoxDesignWindSpeed.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DesignHeatLossBindingSource, "DesignWindSpeedValueOption", True))
        Me.RadioGroupBoxDesignWindSpeed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxDesignWindSpeed.Location = New System.Drawing.Point(4, 94)
        Me.RadioGroupBoxDesignWindSpeed.Name = "RadioGroupBoxDesignWindSpeed"
        Me.RadioGroupBoxDesignWindSpeed.Size = New System.Drawing.Size(494, 48)
        Me.RadioGroupBoxDesignWindSpeed.TabIndex = 4
        Me.RadioGroupBoxDesignWindSpeed.TabStop = False
        Me.RadioGroupBoxDesignWindSpeed.Text = "Airport Wind Speed at Heating Design Conditions"
        Me.RadioGroupBoxDesignWindSpeed.Value = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(457, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 14)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "mph"
        '
        'DesignWindSpeedNumericTextBox
        '
        Me.DesignWindSpeedNumericTextBox.AllowDecimal = True
        Me.DesignWindSpeedNumericTextBox.AllowNegative = False
        Me.DesignWindSpeedNumericTextBox.AllowNull = False
        Me.DesignWindSpeedNumericTextBox.FormatString = "#0.0"
        Me.DesignWindSpeedNumericTextBox.Location = New System.Drawing.Point(346, 19)
        Me.DesignWindSpeedNumericTextBox.Name = "DesignWindSpeedNumericTextBox"
        Me.DesignWindSpeedNumericTextBox.Size = New System.Drawing.Size(101, 22)
        Me.DesignWindSpeedNumericTextBox.TabIndex = 2
        Me.DesignWindSpeedNumericTextBox.Text = "0.0"
        Me.DesignWindSpeedNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.DesignWindSpeedNumericTextBox, "Enter the Airport Wind Speed that occurs during Design Heating Conditions.")
        Me.DesignWindSpeedNumericTextBox.Value = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(190, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(99, 18)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Tag = "1"
        Me.RadioButton1.Text = "User Override"
        Me.ToolTipHints.SetToolTip(Me.RadioButton1, "Select to Directly Enter the Airport Wind Speed that occurs during Heating Design" &
        " Conditions.")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(7, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(118, 18)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "0"
        Me.RadioButton2.Text = "Use Library Value"
        Me.ToolTipHints.SetToolTip(Me.RadioButton2, "Select to Use the Energy Library Airport Wind Speed that occurs during Heating De" &
        "sign Conditions.")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioGroupBoxOutdoorTemp
        '
        Me.RadioGroupBoxOutdoorTemp.Controls.Add(Me.Label10)
        Me.RadioGroupBoxOutdoorTemp.Controls.Add(Me.OutdoorTempNumericTextBox)
        Me.RadioGroupBoxOutdoorTemp.Controls.Add(Me.RadioButton4)
        Me.RadioGroupBoxOutdoorTemp.Controls.Add(Me.RadioButton3)
        Me.RadioGroupBoxOutdoorTemp.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DesignHeatLossBindingSource, "OutdoorTempHeatingDesignConditionsValueOption", True))
        Me.RadioGroupBoxOutdoorTemp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxOutdoorTemp.Location = New System.Drawing.Point(4, 40)
        Me.RadioGroupBoxOutdoorTemp.Name = "RadioGroupBoxOutdoorTemp"
        Me.RadioGroupBoxOutdoorTemp.Size = New System.Drawing.Size(494, 48)
        Me.RadioGroupBoxOutdoorTemp.TabIndex = 3
        Me.RadioGroupBoxOutdoorTemp.TabStop = False
        Me.RadioGroupBoxOutdoorTemp.Text = "Outdoor Temperature at Heating Design Conditions"
        Me.RadioGroupBoxOutdoorTemp.Value = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(456, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 14)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "deg F"
        '
        'OutdoorTempNumericTextBox
        '
        Me.OutdoorTempNumericTextBox.AllowDecimal = True
        Me.OutdoorTempNumericTextBox.AllowNegative = True
        Me.OutdoorTempNumericTextBox.AllowNull = False
        Me.OutdoorTempNumericTextBox.FormatString = "#0.0"
        Me.OutdoorTempNumericTextBox.Location = New System.Drawing.Point(345, 19)
        Me.OutdoorTempNumericTextBox.Name = "OutdoorTempNumericTextBox"
        Me.OutdoorTempNumericTextBox.Size = New System.Drawing.Size(101, 22)
        Me.OutdoorTempNumericTextBox.TabIndex = 2
        Me.OutdoorTempNumericTextBox.Text = "0.0"
        Me.OutdoorTempNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.OutdoorTempNumericTextBox, "Enter the Outdoor Heating Design Temperature.")
        Me.OutdoorTempNumericTextBox.Value = 0
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(191, 20)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(99, 18)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Tag = "1"
        Me.RadioButton4.Text = "User Override"
        Me.ToolTipHints.SetToolTip(Me.RadioButton4, "Select to Directly Enter an Outdoor Heating Design Temperature.")
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(7, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(118, 18)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "0"
        Me.RadioButton3.Text = "Use Library Value"
        Me.ToolTipHints.SetToolTip(Me.RadioButton3, "Select to use the Energy Library Outdoor Heating Design Temperature value.")
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'VentilationFlowGroupBox
        '
        Me.VentilationFlowGroupBox.Controls.Add(Me.MechanicalVentilationFlowNumericTextBox)
        Me.VentilationFlowGroupBox.Controls.Add(Me.Label6)
        Me.VentilationFlowGroupBox.Controls.Add(Me.RadioButton5)
        Me.VentilationFlowGroupBox.Controls.Add(Me.RadioButton6)
        Me.VentilationFlowGroupBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DesignHeatLossBindingSource, "MechanicalVentilationFlowValueOption", True))
        Me.VentilationFlowGroupBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VentilationFlowGroupBox.Location = New System.Drawing.Point(6, 148)
        Me.VentilationFlowGroupBox.Name = "VentilationFlowGroupBox"
        Me.VentilationFlowGroupBox.Size = New System.Drawing.Size(494, 48)
        Me.VentilationFlowGroupBox.TabIndex = 5
        Me.VentilationFlowGroupBox.TabStop = False
        Me.VentilationFlowGroupBox.Text = "Mechanical Ventilation Flow Rate"
        Me.VentilationFlowGroupBox.Value = "0"
        '
        'MechanicalVentilationFlowNumericTextBox
        '
        Me.MechanicalVentilationFlowNumericTextBox.AllowDecimal = True
        Me.MechanicalVentilationFlowNumericTextBox.AllowNegative = False
        Me.MechanicalVentilationFlowNumericTextBox.AllowNull = False
        Me.MechanicalVentilationFlowNumericTextBox.FormatString = "#0"
        Me.MechanicalVentilationFlowNumericTextBox.Location = New System.Drawing.Point(345, 18)
        Me.MechanicalVentilationFlowNumericTextBox.Name = "MechanicalVentilationFlowNumericTextBox"
        Me.MechanicalVentilationFlowNumericTextBox.Size = New System.Drawing.Size(101, 22)
        Me.MechanicalVentilationFlowNumericTextBox.TabIndex = 2
        Me.MechanicalVentilationFlowNumericTextBox.Text = "0"
        Me.MechanicalVentilationFlowNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.MechanicalVentilationFlowNumericTextBox, "Enter the Flow Rate in CFM of the Ventilation System during Design Conditions.")
        Me.MechanicalVentilationFlowNumericTextBox.Value = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(456, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 14)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "cfm"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(219, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(99, 18)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Tag = "1"
        Me.RadioButton5.Text = "User Override"
        Me.ToolTipHints.SetToolTip(Me.RadioButton5, "Select to Directly Enter the Heating Distribution Efficiency for the Living Space" &
        ".")
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Location = New System.Drawing.Point(7, 20)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(210, 18)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "0"
        Me.RadioButton6.Text = "Required cfm (limited to available)"
        Me.ToolTipHints.SetToolTip(Me.RadioButton6, "Select to use the Distribution Efficiency of the Home's Primary Heating Sytem.")
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'DHWservedByPrimaryHtgSysCheckBox
        '
        Me.DHWservedByPrimaryHtgSysCheckBox.AutoSize = True
        Me.DHWservedByPrimaryHtgSysCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DesignHeatLossBindingSource, "DHWservedByPrimaryHtgSys", True))
        Me.DHWservedByPrimaryHtgSysCheckBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DHWservedByPrimaryHtgSysCheckBox.Location = New System.Drawing.Point(11, 259)
        Me.DHWservedByPrimaryHtgSysCheckBox.Name = "DHWservedByPrimaryHtgSysCheckBox"
        Me.DHWservedByPrimaryHtgSysCheckBox.Size = New System.Drawing.Size(287, 18)
        Me.DHWservedByPrimaryHtgSysCheckBox.TabIndex = 7
        Me.DHWservedByPrimaryHtgSysCheckBox.Text = "DHW Load is Served by Primary Heating System"
        Me.ToolTipHints.SetToolTip(Me.DHWservedByPrimaryHtgSysCheckBox, "Check if the Home's Primary Heating System also serves the DHW load.")
        Me.DHWservedByPrimaryHtgSysCheckBox.UseVisualStyleBackColor = True
        '
        'DHWstorageSizeLabel
        '
        Me.DHWstorageSizeLabel.AutoSize = True
        Me.DHWstorageSizeLabel.Enabled = False
        Me.DHWstorageSizeLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DHWstorageSizeLabel.Location = New System.Drawing.Point(238, 285)
        Me.DHWstorageSizeLabel.Name = "DHWstorageSizeLabel"
        Me.DHWstorageSizeLabel.Size = New System.Drawing.Size(111, 14)
        Me.DHWstorageSizeLabel.TabIndex = 9
        Me.DHWstorageSizeLabel.Text = "DHW Storage Size:"
        '
        'DHWstorageSizeUnitLabel
        '
        Me.DHWstorageSizeUnitLabel.AutoSize = True
        Me.DHWstorageSizeUnitLabel.Enabled = False
        Me.DHWstorageSizeUnitLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DHWstorageSizeUnitLabel.Location = New System.Drawing.Point(453, 286)
        Me.DHWstorageSizeUnitLabel.Name = "DHWstorageSizeUnitLabel"
        Me.DHWstorageSizeUnitLabel.Size = New System.Drawing.Size(43, 14)
        Me.DHWstorageSizeUnitLabel.TabIndex = 11
        Me.DHWstorageSizeUnitLabel.Text = "gallons"
        '
        'DHWstorageSizeNumericTextBox
        '
        Me.DHWstorageSizeNumericTextBox.AllowDecimal = True
        Me.DHWstorageSizeNumericTextBox.AllowNegative = False
        Me.DHWstorageSizeNumericTextBox.AllowNull = False
        Me.DHWstorageSizeNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DesignHeatLossBindingSource, "DHWstorageSize", True))
        Me.DHWstorageSizeNumericTextBox.Enabled = False
        Me.DHWstorageSizeNumericTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DHWstorageSizeNumericTextBox.FormatString = "#0"
        Me.DHWstorageSizeNumericTextBox.Location = New System.Drawing.Point(349, 283)
        Me.DHWstorageSizeNumericTextBox.Name = "DHWstorageSizeNumericTextBox"
        Me.DHWstorageSizeNumericTextBox.Size = New System.Drawing.Size(101, 22)
        Me.DHWstorageSizeNumericTextBox.TabIndex = 10
        Me.DHWstorageSizeNumericTextBox.Text = "0"
        Me.DHWstorageSizeNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.DHWstorageSizeNumericTextBox, "Size of the DHW Storage Tank in gallons.")
        Me.DHWstorageSizeNumericTextBox.Value = 0
        '
        'DesignHeatLossControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.DHWstorageSizeNumericTextBox)
        Me.Controls.Add(Me.DHWstorageSizeUnitLabel)
        Me.Controls.Add(Me.DHWstorageSizeLabel)
        Me.Controls.Add(Me.DHWservedByPrimaryHtgSysCheckBox)
        Me.Controls.Add(Me.VentilationFlowGroupBox)
        Me.Controls.Add(Me.GarageGroupBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.HeatingSystemDistributionEfficiencyRadioGroupBox)
        Me.Controls.Add(Me.RadioGroupBoxDesignWindSpeed)
        Me.Controls.Add(Me.RadioGroupBoxOutdoorTemp)
        Me.Controls.Add(Me.IndoorTempTextBox)
        Me.Controls.Add(Me.Label1)
        Me.MaximumSize = New System.Drawing.Size(600, 800)
        Me.MinimumSize = New System.Drawing.Size(500, 624)
        Me.Name = "DesignHeatLossControl"
        Me.Size = New System.Drawing.Size(500, 624)
        CType(Me.DesignHeatLossBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GarageGroupBox.ResumeLayout(False)
        Me.GarageGroupBox.PerformLayout()
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.ResumeLayout(False)
        Me.HeatingSystemDistributionEfficiencyRadioGroupBox.PerformLayout()
        Me.RadioGroupBoxDesignWindSpeed.ResumeLayout(False)
        Me.RadioGroupBoxDesignWindSpeed.PerformLayout()
        Me.RadioGroupBoxOutdoorTemp.ResumeLayout(False)
        Me.RadioGroupBoxOutdoorTemp.PerformLayout()
        Me.VentilationFlowGroupBox.ResumeLayout(False)
        Me.VentilationFlowGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents IndoorTempTextBox As TextBox
    Friend WithEvents RadioGroupBoxOutdoorTemp As RadioGroupBox
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents DesignHeatLossBindingSource As BindingSource
    Friend WithEvents RadioGroupBoxDesignWindSpeed As RadioGroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents HeatingSystemDistributionEfficiencyRadioGroupBox As RadioGroupBox
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents OutdoorTempNumericTextBox As NumericTextBox
    Friend WithEvents DesignWindSpeedNumericTextBox As NumericTextBox
    Friend WithEvents HeatingSystemDistributionEfficiencyNumericTextBox As NumericTextBox
    Friend WithEvents MechanicalVentRateGarageNumericTextBox As NumericTextBox
    Friend WithEvents GarageHeatingSystemDistributionEfficiencyNumericTextBox As NumericTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents GarageGroupBox As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GargageTempTextBox As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents LabelGarageCompMsg As Label
    Friend WithEvents HouseGarageCommonAreaArithExpressionControl As ArithExpressionControl
    Friend WithEvents VentilationFlowGroupBox As RadioGroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents GarageServedByPrimaryHtgSysCheckBox As CheckBox
    Friend WithEvents DHWservedByPrimaryHtgSysCheckBox As CheckBox
    Friend WithEvents DHWstorageSizeLabel As Label
    Friend WithEvents DHWstorageSizeUnitLabel As Label
    Friend WithEvents DHWstorageSizeNumericTextBox As NumericTextBox
    Friend WithEvents MechanicalVentilationFlowNumericTextBox As NumericTextBox
End Class
