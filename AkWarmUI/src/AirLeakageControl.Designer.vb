<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AirLeakageControl
    Inherits BaseUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AirLeakageControl))
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioGroupBoxWindshielding = New AkWarmUI.RadioGroupBox
        Me.cmdShieldHelp = New System.Windows.Forms.Button
        Me.optExposed = New System.Windows.Forms.RadioButton
        Me.optAverage = New System.Windows.Forms.RadioButton
        Me.optShielded = New System.Windows.Forms.RadioButton
        Me.AirLeakageBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelCeilingHeight = New System.Windows.Forms.Label
        Me.LabelCeilingHeightFeet = New System.Windows.Forms.Label
        Me.cmdHtHelp = New System.Windows.Forms.Button
        Me.NumericFlowExponent = New AkWarmUI.NumericTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.RadioGroupBoxTestPressure = New AkWarmUI.RadioGroupBox
        Me.opt75Pa = New System.Windows.Forms.RadioButton
        Me.opt50Pa = New System.Windows.Forms.RadioButton
        Me.NumericCFM50perFt2 = New AkWarmUI.NumericTextBox
        Me.LabelCFM50perFt2 = New System.Windows.Forms.Label
        Me.NumericTextBoxCFM50 = New AkWarmUI.NumericTextBox
        Me.RadioGroupBoxBlowerTestOrEst = New AkWarmUI.RadioGroupBox
        Me.optEstimatedPerFt2 = New System.Windows.Forms.RadioButton
        Me.optEstimatedTot = New System.Windows.Forms.RadioButton
        Me.optBlowerTest = New System.Windows.Forms.RadioButton
        Me.LabelCFM50 = New System.Windows.Forms.Label
        Me.NumericCeilingHeight = New AkWarmUI.NumericTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxNotes = New System.Windows.Forms.TextBox
        Me.LabelCFMperFt2Help = New System.Windows.Forms.Label
        Me.RadioGroupBoxAirImprovement = New AkWarmUI.RadioGroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumericTextBoxAirReductionPct = New AkWarmUI.NumericTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumericTextBoxAirCost = New AkWarmUI.NumericTextBox
        Me.lblAirCost = New System.Windows.Forms.Label
        Me.NumericTextBoxAirReduction = New AkWarmUI.NumericTextBox
        Me.optPercentReduction = New System.Windows.Forms.RadioButton
        Me.optCFMreduction = New System.Windows.Forms.RadioButton
        Me.ImprovementInputsControlAirLeakage = New AkWarmUI.ImprovementInputsControl
        Me.RadioGroupBoxWindshielding.SuspendLayout()
        CType(Me.AirLeakageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadioGroupBoxTestPressure.SuspendLayout()
        Me.RadioGroupBoxBlowerTestOrEst.SuspendLayout()
        Me.RadioGroupBoxAirImprovement.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Air Leakage Inputs"
        '
        'RadioGroupBoxWindshielding
        '
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.cmdShieldHelp)
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.optExposed)
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.optAverage)
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.optShielded)
        Me.RadioGroupBoxWindshielding.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "WindShielding", True))
        Me.RadioGroupBoxWindshielding.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.RadioGroupBoxWindshielding, "wind-shielding")
        Me.RadioGroupBoxWindshielding.Location = New System.Drawing.Point(6, 27)
        Me.RadioGroupBoxWindshielding.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxWindshielding.Name = "RadioGroupBoxWindshielding"
        Me.RadioGroupBoxWindshielding.Padding = New System.Windows.Forms.Padding(4)
        Me.HelpProviderBase.SetShowHelp(Me.RadioGroupBoxWindshielding, True)
        Me.RadioGroupBoxWindshielding.Size = New System.Drawing.Size(372, 50)
        Me.RadioGroupBoxWindshielding.TabIndex = 1
        Me.RadioGroupBoxWindshielding.TabStop = False
        Me.RadioGroupBoxWindshielding.Text = "Wind Shielding"
        Me.ToolTipHints.SetToolTip(Me.RadioGroupBoxWindshielding, "Select the Amount of Wind Shielding for the Building.")
        Me.RadioGroupBoxWindshielding.Value = "0"
        '
        'cmdShieldHelp
        '
        Me.cmdShieldHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShieldHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShieldHelp.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShieldHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProviderBase.SetHelpKeyword(Me.cmdShieldHelp, "wind-shielding")
        Me.cmdShieldHelp.Location = New System.Drawing.Point(326, 15)
        Me.cmdShieldHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdShieldHelp.Name = "cmdShieldHelp"
        Me.cmdShieldHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProviderBase.SetShowHelp(Me.cmdShieldHelp, True)
        Me.cmdShieldHelp.Size = New System.Drawing.Size(33, 25)
        Me.cmdShieldHelp.TabIndex = 3
        Me.cmdShieldHelp.Text = "?"
        Me.ToolTipHints.SetToolTip(Me.cmdShieldHelp, "Click for Help on Wind Shielding.")
        Me.cmdShieldHelp.UseVisualStyleBackColor = False
        '
        'optExposed
        '
        Me.optExposed.AutoSize = True
        Me.optExposed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExposed.Location = New System.Drawing.Point(215, 22)
        Me.optExposed.Margin = New System.Windows.Forms.Padding(4)
        Me.optExposed.Name = "optExposed"
        Me.optExposed.Size = New System.Drawing.Size(71, 18)
        Me.optExposed.TabIndex = 2
        Me.optExposed.Tag = "2"
        Me.optExposed.Text = "Exposed"
        Me.optExposed.UseVisualStyleBackColor = True
        '
        'optAverage
        '
        Me.optAverage.AutoSize = True
        Me.optAverage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAverage.Location = New System.Drawing.Point(113, 22)
        Me.optAverage.Margin = New System.Windows.Forms.Padding(4)
        Me.optAverage.Name = "optAverage"
        Me.optAverage.Size = New System.Drawing.Size(70, 18)
        Me.optAverage.TabIndex = 1
        Me.optAverage.Tag = "1"
        Me.optAverage.Text = "Average"
        Me.optAverage.UseVisualStyleBackColor = True
        '
        'optShielded
        '
        Me.optShielded.AutoSize = True
        Me.optShielded.Checked = True
        Me.optShielded.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShielded.Location = New System.Drawing.Point(16, 22)
        Me.optShielded.Margin = New System.Windows.Forms.Padding(4)
        Me.optShielded.Name = "optShielded"
        Me.optShielded.Size = New System.Drawing.Size(71, 18)
        Me.optShielded.TabIndex = 0
        Me.optShielded.TabStop = True
        Me.optShielded.Tag = "0"
        Me.optShielded.Text = "Shielded"
        Me.optShielded.UseVisualStyleBackColor = True
        '
        'AirLeakageBindingSource
        '
        Me.AirLeakageBindingSource.DataSource = GetType(AkWarmCalc.AirLeakage)
        '
        'LabelCeilingHeight
        '
        Me.LabelCeilingHeight.BackColor = System.Drawing.Color.Transparent
        Me.LabelCeilingHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCeilingHeight.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCeilingHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCeilingHeight.Location = New System.Drawing.Point(8, 86)
        Me.LabelCeilingHeight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCeilingHeight.Name = "LabelCeilingHeight"
        Me.LabelCeilingHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCeilingHeight.Size = New System.Drawing.Size(188, 43)
        Me.LabelCeilingHeight.TabIndex = 2
        Me.LabelCeilingHeight.Text = "Average &Ceiling Height to Ground or Exposed Floor:"
        '
        'LabelCeilingHeightFeet
        '
        Me.LabelCeilingHeightFeet.AutoSize = True
        Me.LabelCeilingHeightFeet.BackColor = System.Drawing.Color.Transparent
        Me.LabelCeilingHeightFeet.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCeilingHeightFeet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCeilingHeightFeet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCeilingHeightFeet.Location = New System.Drawing.Point(298, 94)
        Me.LabelCeilingHeightFeet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCeilingHeightFeet.Name = "LabelCeilingHeightFeet"
        Me.LabelCeilingHeightFeet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCeilingHeightFeet.Size = New System.Drawing.Size(30, 14)
        Me.LabelCeilingHeightFeet.TabIndex = 4
        Me.LabelCeilingHeightFeet.Text = "feet"
        '
        'cmdHtHelp
        '
        Me.cmdHtHelp.AutoSize = True
        Me.cmdHtHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHtHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHtHelp.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHtHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProviderBase.SetHelpKeyword(Me.cmdHtHelp, "average-height")
        Me.cmdHtHelp.Location = New System.Drawing.Point(342, 89)
        Me.cmdHtHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdHtHelp.Name = "cmdHtHelp"
        Me.cmdHtHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProviderBase.SetShowHelp(Me.cmdHtHelp, True)
        Me.cmdHtHelp.Size = New System.Drawing.Size(35, 27)
        Me.cmdHtHelp.TabIndex = 5
        Me.cmdHtHelp.Text = "?"
        Me.ToolTipHints.SetToolTip(Me.cmdHtHelp, "Click for Help on Ceiling Height.")
        Me.cmdHtHelp.UseVisualStyleBackColor = False
        '
        'NumericFlowExponent
        '
        Me.NumericFlowExponent.AllowDecimal = True
        Me.NumericFlowExponent.AllowNegative = False
        Me.NumericFlowExponent.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "FlowExponent", True))
        Me.NumericFlowExponent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericFlowExponent.FormatString = "0.00"
        Me.NumericFlowExponent.Location = New System.Drawing.Point(350, 306)
        Me.NumericFlowExponent.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericFlowExponent.Name = "NumericFlowExponent"
        Me.NumericFlowExponent.Size = New System.Drawing.Size(63, 22)
        Me.NumericFlowExponent.TabIndex = 16
        Me.NumericFlowExponent.Text = "0.00"
        Me.NumericFlowExponent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericFlowExponent, "Enter the Flow Exponent from the Blower Door Test (or estimated), from 0.5 to 1.0" & _
                ".")
        Me.NumericFlowExponent.Value = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(4, 310)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(296, 14)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Flow Exponent, estimated or from Blower Door test:"
        '
        'RadioGroupBoxTestPressure
        '
        Me.RadioGroupBoxTestPressure.Controls.Add(Me.opt75Pa)
        Me.RadioGroupBoxTestPressure.Controls.Add(Me.opt50Pa)
        Me.RadioGroupBoxTestPressure.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "TestPressure", True))
        Me.RadioGroupBoxTestPressure.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxTestPressure.Location = New System.Drawing.Point(1, 126)
        Me.RadioGroupBoxTestPressure.Name = "RadioGroupBoxTestPressure"
        Me.RadioGroupBoxTestPressure.Size = New System.Drawing.Size(225, 42)
        Me.RadioGroupBoxTestPressure.TabIndex = 6
        Me.RadioGroupBoxTestPressure.TabStop = False
        Me.RadioGroupBoxTestPressure.Text = "Air Tightness Test Pressure"
        Me.ToolTipHints.SetToolTip(Me.RadioGroupBoxTestPressure, "Select the Blower Door Test Pressure used.")
        Me.RadioGroupBoxTestPressure.Value = "0"
        '
        'opt75Pa
        '
        Me.opt75Pa.AutoSize = True
        Me.opt75Pa.BackColor = System.Drawing.SystemColors.Control
        Me.opt75Pa.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt75Pa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt75Pa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt75Pa.Location = New System.Drawing.Point(130, 18)
        Me.opt75Pa.Margin = New System.Windows.Forms.Padding(4)
        Me.opt75Pa.Name = "opt75Pa"
        Me.opt75Pa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt75Pa.Size = New System.Drawing.Size(80, 18)
        Me.opt75Pa.TabIndex = 1
        Me.opt75Pa.Tag = "1"
        Me.opt75Pa.Text = "75 Pascals"
        Me.opt75Pa.UseVisualStyleBackColor = False
        '
        'opt50Pa
        '
        Me.opt50Pa.AutoSize = True
        Me.opt50Pa.BackColor = System.Drawing.SystemColors.Control
        Me.opt50Pa.Checked = True
        Me.opt50Pa.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt50Pa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt50Pa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt50Pa.Location = New System.Drawing.Point(8, 18)
        Me.opt50Pa.Margin = New System.Windows.Forms.Padding(4)
        Me.opt50Pa.Name = "opt50Pa"
        Me.opt50Pa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt50Pa.Size = New System.Drawing.Size(80, 18)
        Me.opt50Pa.TabIndex = 0
        Me.opt50Pa.TabStop = True
        Me.opt50Pa.Tag = "0"
        Me.opt50Pa.Text = "50 Pascals"
        Me.opt50Pa.UseVisualStyleBackColor = False
        '
        'NumericCFM50perFt2
        '
        Me.NumericCFM50perFt2.AllowDecimal = True
        Me.NumericCFM50perFt2.AllowNegative = False
        Me.NumericCFM50perFt2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "CFMatTestPaPerFt2", True))
        Me.NumericCFM50perFt2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericCFM50perFt2.FormatString = "0.00"
        Me.HelpProviderBase.SetHelpKeyword(Me.NumericCFM50perFt2, "cfm50")
        Me.NumericCFM50perFt2.Location = New System.Drawing.Point(350, 270)
        Me.NumericCFM50perFt2.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericCFM50perFt2.Name = "NumericCFM50perFt2"
        Me.HelpProviderBase.SetShowHelp(Me.NumericCFM50perFt2, True)
        Me.NumericCFM50perFt2.Size = New System.Drawing.Size(63, 22)
        Me.NumericCFM50perFt2.TabIndex = 13
        Me.NumericCFM50perFt2.Text = "0.00"
        Me.NumericCFM50perFt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericCFM50perFt2, "Enter the Blower Door CFM at 50/75 Pascals per ft2 of Above-Grade Shell Area.")
        Me.NumericCFM50perFt2.Value = 0
        '
        'LabelCFM50perFt2
        '
        Me.LabelCFM50perFt2.AutoSize = True
        Me.LabelCFM50perFt2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCFM50perFt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCFM50perFt2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCFM50perFt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCFM50perFt2.Location = New System.Drawing.Point(3, 273)
        Me.LabelCFM50perFt2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCFM50perFt2.Name = "LabelCFM50perFt2"
        Me.LabelCFM50perFt2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCFM50perFt2.Size = New System.Drawing.Size(273, 14)
        Me.LabelCFM50perFt2.TabIndex = 13
        Me.LabelCFM50perFt2.Text = "CFM at 75 Pa per ft2 of Above-Grade Shell Area:"
        '
        'NumericTextBoxCFM50
        '
        Me.NumericTextBoxCFM50.AllowDecimal = True
        Me.NumericTextBoxCFM50.AllowNegative = False
        Me.NumericTextBoxCFM50.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "CFMatTestPa", True))
        Me.NumericTextBoxCFM50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxCFM50.FormatString = "#,##0"
        Me.HelpProviderBase.SetHelpKeyword(Me.NumericTextBoxCFM50, "cfm50")
        Me.NumericTextBoxCFM50.Location = New System.Drawing.Point(212, 270)
        Me.NumericTextBoxCFM50.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxCFM50.Name = "NumericTextBoxCFM50"
        Me.HelpProviderBase.SetShowHelp(Me.NumericTextBoxCFM50, True)
        Me.NumericTextBoxCFM50.Size = New System.Drawing.Size(77, 22)
        Me.NumericTextBoxCFM50.TabIndex = 12
        Me.NumericTextBoxCFM50.Text = "0"
        Me.NumericTextBoxCFM50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericTextBoxCFM50, "Enter the Blower Door CFM at the Test Pressure of 50/75 Pascals.")
        Me.NumericTextBoxCFM50.Value = 0
        '
        'RadioGroupBoxBlowerTestOrEst
        '
        Me.RadioGroupBoxBlowerTestOrEst.Controls.Add(Me.optEstimatedPerFt2)
        Me.RadioGroupBoxBlowerTestOrEst.Controls.Add(Me.optEstimatedTot)
        Me.RadioGroupBoxBlowerTestOrEst.Controls.Add(Me.optBlowerTest)
        Me.RadioGroupBoxBlowerTestOrEst.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "EnBlowerTestOrEst", True))
        Me.RadioGroupBoxBlowerTestOrEst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxBlowerTestOrEst.Location = New System.Drawing.Point(2, 180)
        Me.RadioGroupBoxBlowerTestOrEst.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxBlowerTestOrEst.Name = "RadioGroupBoxBlowerTestOrEst"
        Me.RadioGroupBoxBlowerTestOrEst.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxBlowerTestOrEst.Size = New System.Drawing.Size(470, 85)
        Me.RadioGroupBoxBlowerTestOrEst.TabIndex = 10
        Me.RadioGroupBoxBlowerTestOrEst.TabStop = False
        Me.RadioGroupBoxBlowerTestOrEst.Text = "CFM Input Method"
        Me.ToolTipHints.SetToolTip(Me.RadioGroupBoxBlowerTestOrEst, "Select the Method used to Enter Air Tightness CFM.")
        Me.RadioGroupBoxBlowerTestOrEst.Value = "0"
        '
        'optEstimatedPerFt2
        '
        Me.optEstimatedPerFt2.AutoSize = True
        Me.optEstimatedPerFt2.BackColor = System.Drawing.SystemColors.Control
        Me.optEstimatedPerFt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optEstimatedPerFt2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEstimatedPerFt2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optEstimatedPerFt2.Location = New System.Drawing.Point(8, 63)
        Me.optEstimatedPerFt2.Margin = New System.Windows.Forms.Padding(4)
        Me.optEstimatedPerFt2.Name = "optEstimatedPerFt2"
        Me.optEstimatedPerFt2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optEstimatedPerFt2.Size = New System.Drawing.Size(345, 18)
        Me.optEstimatedPerFt2.TabIndex = 2
        Me.optEstimatedPerFt2.Tag = "2"
        Me.optEstimatedPerFt2.Text = "Estimated CFM at 75 Pa per ft2 of Above-Grade Shell Area"
        Me.optEstimatedPerFt2.UseVisualStyleBackColor = False
        '
        'optEstimatedTot
        '
        Me.optEstimatedTot.AutoSize = True
        Me.optEstimatedTot.BackColor = System.Drawing.SystemColors.Control
        Me.optEstimatedTot.Cursor = System.Windows.Forms.Cursors.Default
        Me.optEstimatedTot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEstimatedTot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optEstimatedTot.Location = New System.Drawing.Point(8, 40)
        Me.optEstimatedTot.Margin = New System.Windows.Forms.Padding(4)
        Me.optEstimatedTot.Name = "optEstimatedTot"
        Me.optEstimatedTot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optEstimatedTot.Size = New System.Drawing.Size(206, 18)
        Me.optEstimatedTot.TabIndex = 1
        Me.optEstimatedTot.Tag = "1"
        Me.optEstimatedTot.Text = "Estimated Total CFM at 50/75 Pa"
        Me.optEstimatedTot.UseVisualStyleBackColor = False
        '
        'optBlowerTest
        '
        Me.optBlowerTest.AutoSize = True
        Me.optBlowerTest.BackColor = System.Drawing.SystemColors.Control
        Me.optBlowerTest.Checked = True
        Me.optBlowerTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.optBlowerTest.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBlowerTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optBlowerTest.Location = New System.Drawing.Point(8, 17)
        Me.optBlowerTest.Margin = New System.Windows.Forms.Padding(4)
        Me.optBlowerTest.Name = "optBlowerTest"
        Me.optBlowerTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optBlowerTest.Size = New System.Drawing.Size(216, 18)
        Me.optBlowerTest.TabIndex = 0
        Me.optBlowerTest.TabStop = True
        Me.optBlowerTest.Tag = "0"
        Me.optBlowerTest.Text = "Blower Door Test CFM at 50/75 Pa"
        Me.optBlowerTest.UseVisualStyleBackColor = False
        '
        'LabelCFM50
        '
        Me.LabelCFM50.AutoSize = True
        Me.LabelCFM50.BackColor = System.Drawing.Color.Transparent
        Me.LabelCFM50.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCFM50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCFM50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCFM50.Location = New System.Drawing.Point(4, 273)
        Me.LabelCFM50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCFM50.Name = "LabelCFM50"
        Me.LabelCFM50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCFM50.Size = New System.Drawing.Size(158, 14)
        Me.LabelCFM50.TabIndex = 11
        Me.LabelCFM50.Text = "Total CFM at 50/75 Pascals:"
        '
        'NumericCeilingHeight
        '
        Me.NumericCeilingHeight.AllowDecimal = True
        Me.NumericCeilingHeight.AllowNegative = False
        Me.NumericCeilingHeight.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "CeilingHeight", True))
        Me.NumericCeilingHeight.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericCeilingHeight.FormatString = "0.0"
        Me.HelpProviderBase.SetHelpKeyword(Me.NumericCeilingHeight, "average-height")
        Me.NumericCeilingHeight.Location = New System.Drawing.Point(221, 90)
        Me.NumericCeilingHeight.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericCeilingHeight.Name = "NumericCeilingHeight"
        Me.HelpProviderBase.SetShowHelp(Me.NumericCeilingHeight, True)
        Me.NumericCeilingHeight.Size = New System.Drawing.Size(63, 22)
        Me.NumericCeilingHeight.TabIndex = 3
        Me.NumericCeilingHeight.Text = "0.0"
        Me.NumericCeilingHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericCeilingHeight, "Enter the Average Height of the Top Floor's Ceiling above Ground or the Exposed F" & _
                "loor.")
        Me.NumericCeilingHeight.Value = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(244, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 14)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Test"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(234, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 14)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Notes:"
        '
        'TextBoxNotes
        '
        Me.TextBoxNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.AirLeakageBindingSource, "Notes", True))
        Me.TextBoxNotes.Location = New System.Drawing.Point(281, 129)
        Me.TextBoxNotes.Multiline = True
        Me.TextBoxNotes.Name = "TextBoxNotes"
        Me.TextBoxNotes.Size = New System.Drawing.Size(190, 51)
        Me.TextBoxNotes.TabIndex = 9
        Me.ToolTipHints.SetToolTip(Me.TextBoxNotes, "Enter Notes about the Blower Door Test and other Air Tightness issues.")
        '
        'LabelCFMperFt2Help
        '
        Me.LabelCFMperFt2Help.AutoSize = True
        Me.LabelCFMperFt2Help.Location = New System.Drawing.Point(4, 289)
        Me.LabelCFMperFt2Help.Name = "LabelCFMperFt2Help"
        Me.LabelCFMperFt2Help.Size = New System.Drawing.Size(224, 14)
        Me.LabelCFMperFt2Help.TabIndex = 14
        Me.LabelCFMperFt2Help.Text = "Tight = 0.22, Avg = 0.66, Loose = 1.3"
        '
        'RadioGroupBoxAirImprovement
        '
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.Label6)
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.NumericTextBoxAirReductionPct)
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.Label4)
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.NumericTextBoxAirCost)
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.lblAirCost)
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.NumericTextBoxAirReduction)
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.optPercentReduction)
        Me.RadioGroupBoxAirImprovement.Controls.Add(Me.optCFMreduction)
        Me.RadioGroupBoxAirImprovement.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "AirReductionMethod", True))
        Me.RadioGroupBoxAirImprovement.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxAirImprovement.Location = New System.Drawing.Point(5, 486)
        Me.RadioGroupBoxAirImprovement.Name = "RadioGroupBoxAirImprovement"
        Me.RadioGroupBoxAirImprovement.Size = New System.Drawing.Size(465, 109)
        Me.RadioGroupBoxAirImprovement.TabIndex = 19
        Me.RadioGroupBoxAirImprovement.TabStop = False
        Me.RadioGroupBoxAirImprovement.Value = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(420, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "%"
        '
        'NumericTextBoxAirReductionPct
        '
        Me.NumericTextBoxAirReductionPct.AllowDecimal = True
        Me.NumericTextBoxAirReductionPct.AllowNegative = False
        Me.NumericTextBoxAirReductionPct.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "AirReductionPercent", True))
        Me.NumericTextBoxAirReductionPct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxAirReductionPct.FormatString = "0.0"
        Me.HelpProviderBase.SetHelpKeyword(Me.NumericTextBoxAirReductionPct, "air-leakage-imps")
        Me.NumericTextBoxAirReductionPct.Location = New System.Drawing.Point(333, 48)
        Me.NumericTextBoxAirReductionPct.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxAirReductionPct.Name = "NumericTextBoxAirReductionPct"
        Me.HelpProviderBase.SetShowHelp(Me.NumericTextBoxAirReductionPct, True)
        Me.NumericTextBoxAirReductionPct.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxAirReductionPct.TabIndex = 4
        Me.NumericTextBoxAirReductionPct.Text = "0.0"
        Me.NumericTextBoxAirReductionPct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericTextBoxAirReductionPct, "Enter the Percent Reduction in CFM will result after Air Tightening, 0 - 100.")
        Me.NumericTextBoxAirReductionPct.Value = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(98, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 14)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "- or -"
        '
        'NumericTextBoxAirCost
        '
        Me.NumericTextBoxAirCost.AllowDecimal = True
        Me.NumericTextBoxAirCost.AllowNegative = False
        Me.NumericTextBoxAirCost.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "AirCost", True))
        Me.NumericTextBoxAirCost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxAirCost.FormatString = "$#,##0"
        Me.HelpProviderBase.SetHelpKeyword(Me.NumericTextBoxAirCost, "air-leakage-imps")
        Me.NumericTextBoxAirCost.Location = New System.Drawing.Point(260, 76)
        Me.NumericTextBoxAirCost.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxAirCost.Name = "NumericTextBoxAirCost"
        Me.HelpProviderBase.SetShowHelp(Me.NumericTextBoxAirCost, True)
        Me.NumericTextBoxAirCost.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxAirCost.TabIndex = 7
        Me.NumericTextBoxAirCost.Text = "$0"
        Me.NumericTextBoxAirCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericTextBoxAirCost, "Enter the Cost to Perform the Air Tightening Work.")
        Me.NumericTextBoxAirCost.Value = 0
        '
        'lblAirCost
        '
        Me.lblAirCost.AutoSize = True
        Me.lblAirCost.BackColor = System.Drawing.Color.Transparent
        Me.lblAirCost.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAirCost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAirCost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAirCost.Location = New System.Drawing.Point(22, 79)
        Me.lblAirCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAirCost.Name = "lblAirCost"
        Me.lblAirCost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAirCost.Size = New System.Drawing.Size(192, 14)
        Me.lblAirCost.TabIndex = 6
        Me.lblAirCost.Text = "Cost of Achieving that Reduction:"
        '
        'NumericTextBoxAirReduction
        '
        Me.NumericTextBoxAirReduction.AllowDecimal = True
        Me.NumericTextBoxAirReduction.AllowNegative = False
        Me.NumericTextBoxAirReduction.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.AirLeakageBindingSource, "AirReduction", True))
        Me.NumericTextBoxAirReduction.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxAirReduction.FormatString = "#,##0"
        Me.HelpProviderBase.SetHelpKeyword(Me.NumericTextBoxAirReduction, "air-leakage-imps")
        Me.NumericTextBoxAirReduction.Location = New System.Drawing.Point(333, 16)
        Me.NumericTextBoxAirReduction.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericTextBoxAirReduction.Name = "NumericTextBoxAirReduction"
        Me.HelpProviderBase.SetShowHelp(Me.NumericTextBoxAirReduction, True)
        Me.NumericTextBoxAirReduction.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxAirReduction.TabIndex = 1
        Me.NumericTextBoxAirReduction.Text = "0"
        Me.NumericTextBoxAirReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericTextBoxAirReduction, "Enter the Reduction in CFM at 50/75 Pascals that will result after Air Tightening" & _
                ".")
        Me.NumericTextBoxAirReduction.Value = 0
        '
        'optPercentReduction
        '
        Me.optPercentReduction.AutoSize = True
        Me.optPercentReduction.Location = New System.Drawing.Point(6, 50)
        Me.optPercentReduction.Name = "optPercentReduction"
        Me.optPercentReduction.Size = New System.Drawing.Size(211, 18)
        Me.optPercentReduction.TabIndex = 3
        Me.optPercentReduction.Tag = "1"
        Me.optPercentReduction.Text = "Percent Reduction in Air Leakage:"
        Me.optPercentReduction.UseVisualStyleBackColor = True
        '
        'optCFMreduction
        '
        Me.optCFMreduction.AutoSize = True
        Me.optCFMreduction.Checked = True
        Me.optCFMreduction.Location = New System.Drawing.Point(5, 18)
        Me.optCFMreduction.Name = "optCFMreduction"
        Me.optCFMreduction.Size = New System.Drawing.Size(287, 18)
        Me.optCFMreduction.TabIndex = 0
        Me.optCFMreduction.TabStop = True
        Me.optCFMreduction.Tag = "0"
        Me.optCFMreduction.Text = "Reduction in Air Leakage, CFM at 50/75 Pascals:"
        Me.optCFMreduction.UseVisualStyleBackColor = True
        '
        'ImprovementInputsControlAirLeakage
        '
        Me.ImprovementInputsControlAirLeakage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImprovementInputsControlAirLeakage.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlAirLeakage.BoilerplateCategory = "None"
        Me.ImprovementInputsControlAirLeakage.DataBindings.Add(New System.Windows.Forms.Binding("ImprovementInputs", Me.AirLeakageBindingSource, "AirImprovement", True))
        Me.ImprovementInputsControlAirLeakage.Datasource = Nothing
        Me.ImprovementInputsControlAirLeakage.DisplayMember = ""
        Me.ImprovementInputsControlAirLeakage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.ImprovementInputsControlAirLeakage, "air-leakage-imps")
        Me.ImprovementInputsControlAirLeakage.IDLabel = "Evaluate Air Tightening?"
        Me.ImprovementInputsControlAirLeakage.Location = New System.Drawing.Point(2, 330)
        Me.ImprovementInputsControlAirLeakage.Margin = New System.Windows.Forms.Padding(4)
        Me.ImprovementInputsControlAirLeakage.MinimumSize = New System.Drawing.Size(299, 140)
        Me.ImprovementInputsControlAirLeakage.Name = "ImprovementInputsControlAirLeakage"
        Me.ImprovementInputsControlAirLeakage.SelectedIndex = -1
        Me.ImprovementInputsControlAirLeakage.ShowCostInputs = False
        Me.HelpProviderBase.SetShowHelp(Me.ImprovementInputsControlAirLeakage, True)
        Me.ImprovementInputsControlAirLeakage.Size = New System.Drawing.Size(473, 153)
        Me.ImprovementInputsControlAirLeakage.TabIndex = 17
        Me.ToolTipHints.SetToolTip(Me.ImprovementInputsControlAirLeakage, "Evaluate an Air Tightening Improvement?")
        Me.ImprovementInputsControlAirLeakage.ValueMember = ""
        '
        'AirLeakageControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.Controls.Add(Me.RadioGroupBoxAirImprovement)
        Me.Controls.Add(Me.LabelCFMperFt2Help)
        Me.Controls.Add(Me.TextBoxNotes)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumericCeilingHeight)
        Me.Controls.Add(Me.LabelCFM50)
        Me.Controls.Add(Me.NumericFlowExponent)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.RadioGroupBoxTestPressure)
        Me.Controls.Add(Me.NumericCFM50perFt2)
        Me.Controls.Add(Me.LabelCFM50perFt2)
        Me.Controls.Add(Me.ImprovementInputsControlAirLeakage)
        Me.Controls.Add(Me.NumericTextBoxCFM50)
        Me.Controls.Add(Me.RadioGroupBoxBlowerTestOrEst)
        Me.Controls.Add(Me.LabelCeilingHeight)
        Me.Controls.Add(Me.LabelCeilingHeightFeet)
        Me.Controls.Add(Me.cmdHtHelp)
        Me.Controls.Add(Me.RadioGroupBoxWindshielding)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "AirLeakageControl"
        Me.Size = New System.Drawing.Size(475, 598)
        Me.RadioGroupBoxWindshielding.ResumeLayout(False)
        Me.RadioGroupBoxWindshielding.PerformLayout()
        CType(Me.AirLeakageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadioGroupBoxTestPressure.ResumeLayout(False)
        Me.RadioGroupBoxTestPressure.PerformLayout()
        Me.RadioGroupBoxBlowerTestOrEst.ResumeLayout(False)
        Me.RadioGroupBoxBlowerTestOrEst.PerformLayout()
        Me.RadioGroupBoxAirImprovement.ResumeLayout(False)
        Me.RadioGroupBoxAirImprovement.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AirLeakageBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RadioGroupBoxWindshielding As AkWarmUI.RadioGroupBox
    Public WithEvents cmdShieldHelp As System.Windows.Forms.Button
    Friend WithEvents optExposed As System.Windows.Forms.RadioButton
    Friend WithEvents optAverage As System.Windows.Forms.RadioButton
    Friend WithEvents optShielded As System.Windows.Forms.RadioButton
    Public WithEvents LabelCeilingHeight As System.Windows.Forms.Label
    Public WithEvents LabelCeilingHeightFeet As System.Windows.Forms.Label
    Public WithEvents cmdHtHelp As System.Windows.Forms.Button
    Friend WithEvents NumericFlowExponent As AkWarmUI.NumericTextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RadioGroupBoxTestPressure As AkWarmUI.RadioGroupBox
    Public WithEvents opt75Pa As System.Windows.Forms.RadioButton
    Public WithEvents opt50Pa As System.Windows.Forms.RadioButton
    Friend WithEvents NumericCFM50perFt2 As AkWarmUI.NumericTextBox
    Public WithEvents LabelCFM50perFt2 As System.Windows.Forms.Label
    Friend WithEvents ImprovementInputsControlAirLeakage As AkWarmUI.ImprovementInputsControl
    Friend WithEvents NumericTextBoxCFM50 As AkWarmUI.NumericTextBox
    Friend WithEvents RadioGroupBoxBlowerTestOrEst As AkWarmUI.RadioGroupBox
    Public WithEvents optEstimatedPerFt2 As System.Windows.Forms.RadioButton
    Public WithEvents optEstimatedTot As System.Windows.Forms.RadioButton
    Public WithEvents optBlowerTest As System.Windows.Forms.RadioButton
    Public WithEvents LabelCFM50 As System.Windows.Forms.Label
    Friend WithEvents NumericCeilingHeight As AkWarmUI.NumericTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNotes As System.Windows.Forms.TextBox
    Friend WithEvents LabelCFMperFt2Help As System.Windows.Forms.Label
    Friend WithEvents RadioGroupBoxAirImprovement As AkWarmUI.RadioGroupBox
    Friend WithEvents optCFMreduction As System.Windows.Forms.RadioButton
    Friend WithEvents optPercentReduction As System.Windows.Forms.RadioButton
    Friend WithEvents NumericTextBoxAirReduction As AkWarmUI.NumericTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxAirCost As AkWarmUI.NumericTextBox
    Public WithEvents lblAirCost As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxAirReductionPct As AkWarmUI.NumericTextBox
End Class
