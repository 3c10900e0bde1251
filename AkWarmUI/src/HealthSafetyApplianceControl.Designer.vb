<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HealthSafetyApplianceControl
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
        Me.DescriptionComboBox = New System.Windows.Forms.ComboBox()
        Me.HealthSafetyApplianceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CommentsTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.FlameRolloutObservedComboBox = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.WorseCaseComboBox = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NormalComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VentingConditionComboBox = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.UniqueIDTextBox = New System.Windows.Forms.TextBox()
        Me.COOvenNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.COBurner4NumericTextBox = New AkWarmUI.NumericTextBox()
        Me.COBurner3NumericTextBox = New AkWarmUI.NumericTextBox()
        Me.COBurner2NumericTextBox = New AkWarmUI.NumericTextBox()
        Me.COBurner1NumericTextBox = New AkWarmUI.NumericTextBox()
        Me.DepressurizationLimitNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.FluePressWrtCAZNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.COTestResultsNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.AmbientCONumericTextBox = New AkWarmUI.NumericTextBox()
        Me.InputBtuNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelOvenRangeInfo = New System.Windows.Forms.Panel()
        CType(Me.HealthSafetyApplianceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOvenRangeInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'DescriptionComboBox
        '
        Me.DescriptionComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HealthSafetyApplianceBindingSource, "Description", True))
        Me.DescriptionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DescriptionComboBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionComboBox.FormattingEnabled = True
        Me.DescriptionComboBox.Location = New System.Drawing.Point(146, 3)
        Me.DescriptionComboBox.Name = "DescriptionComboBox"
        Me.DescriptionComboBox.Size = New System.Drawing.Size(277, 22)
        Me.DescriptionComboBox.TabIndex = 2
        Me.ToolTipHints.SetToolTip(Me.DescriptionComboBox, "Enter the Description of this Health and Safety Appliance.")
        '
        'HealthSafetyApplianceBindingSource
        '
        Me.HealthSafetyApplianceBindingSource.DataSource = GetType(AkWarmCalc.HealthSafetyAppliance)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Description:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(270, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 14)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Pressure Limit:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Input Btu:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(220, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 14)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Btu/hr"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(220, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 14)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "ppm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 14)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Ambient CO (CAZ):"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(66, 132)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 14)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "CO Test Results (ppm):"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(300, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 14)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "at steady state"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(300, 157)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 14)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Pa (usually negative)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(189, 14)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Draft Pressure in Vent WRT CAZ:"
        '
        'CommentsTextBox
        '
        Me.CommentsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HealthSafetyApplianceBindingSource, "Comments", True))
        Me.CommentsTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommentsTextBox.Location = New System.Drawing.Point(6, 298)
        Me.CommentsTextBox.Multiline = True
        Me.CommentsTextBox.Name = "CommentsTextBox"
        Me.CommentsTextBox.Size = New System.Drawing.Size(433, 67)
        Me.CommentsTextBox.TabIndex = 26
        Me.ToolTipHints.SetToolTip(Me.CommentsTextBox, "Enter any comments you may have for this Health and Safety Appliance.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 281)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 14)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Comments:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 107)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 14)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Flame Rollout observed:"
        '
        'FlameRolloutObservedComboBox
        '
        Me.FlameRolloutObservedComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HealthSafetyApplianceBindingSource, "FlameRolloutObserved", True))
        Me.FlameRolloutObservedComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FlameRolloutObservedComboBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlameRolloutObservedComboBox.FormattingEnabled = True
        Me.FlameRolloutObservedComboBox.Location = New System.Drawing.Point(146, 103)
        Me.FlameRolloutObservedComboBox.Name = "FlameRolloutObservedComboBox"
        Me.FlameRolloutObservedComboBox.Size = New System.Drawing.Size(88, 22)
        Me.FlameRolloutObservedComboBox.TabIndex = 16
        Me.ToolTipHints.SetToolTip(Me.FlameRolloutObservedComboBox, "Enter whether or not flame rollout was observed for this Health and Safety Applia" &
        "nce.")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 182)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 14)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Worst Case:"
        '
        'WorseCaseComboBox
        '
        Me.WorseCaseComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HealthSafetyApplianceBindingSource, "WorseCase", True))
        Me.WorseCaseComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WorseCaseComboBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorseCaseComboBox.FormattingEnabled = True
        Me.WorseCaseComboBox.Location = New System.Drawing.Point(121, 179)
        Me.WorseCaseComboBox.Name = "WorseCaseComboBox"
        Me.WorseCaseComboBox.Size = New System.Drawing.Size(88, 22)
        Me.WorseCaseComboBox.TabIndex = 19
        Me.ToolTipHints.SetToolTip(Me.WorseCaseComboBox, "Enter whether or not this Health and Safety Appliance has passed for the worst cas" &
        "e conditions.")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(235, 182)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 14)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Normal:"
        '
        'NormalComboBox
        '
        Me.NormalComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HealthSafetyApplianceBindingSource, "Normal", True))
        Me.NormalComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NormalComboBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NormalComboBox.FormattingEnabled = True
        Me.NormalComboBox.Location = New System.Drawing.Point(335, 179)
        Me.NormalComboBox.Name = "NormalComboBox"
        Me.NormalComboBox.Size = New System.Drawing.Size(88, 22)
        Me.NormalComboBox.TabIndex = 20
        Me.ToolTipHints.SetToolTip(Me.NormalComboBox, "Enter whether or not this Health and Safety Appliance has passed for normal condi" &
        "tions.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Venting Condition:"
        '
        'VentingConditionComboBox
        '
        Me.VentingConditionComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HealthSafetyApplianceBindingSource, "VentingCondition", True))
        Me.VentingConditionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VentingConditionComboBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VentingConditionComboBox.FormattingEnabled = True
        Me.VentingConditionComboBox.Location = New System.Drawing.Point(146, 28)
        Me.VentingConditionComboBox.Name = "VentingConditionComboBox"
        Me.VentingConditionComboBox.Size = New System.Drawing.Size(277, 22)
        Me.VentingConditionComboBox.TabIndex = 10
        Me.ToolTipHints.SetToolTip(Me.VentingConditionComboBox, "Enter the Venting Conditions for this Health and Safety Appliance.")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 14)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "CO - Burner 1:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(242, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 14)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "CO - Burner 2:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(242, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(86, 14)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "CO - Burner 4:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(2, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 14)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "CO - Burner 3:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(2, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 14)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "CO - Oven:"
        '
        'UniqueIDTextBox
        '
        Me.UniqueIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HealthSafetyApplianceBindingSource, "UniqueID", True))
        Me.UniqueIDTextBox.Location = New System.Drawing.Point(310, 79)
        Me.UniqueIDTextBox.Name = "UniqueIDTextBox"
        Me.UniqueIDTextBox.Size = New System.Drawing.Size(0, 22)
        Me.UniqueIDTextBox.TabIndex = 46
        '
        'COOvenNumericTextBox
        '
        Me.COOvenNumericTextBox.AllowDecimal = True
        Me.COOvenNumericTextBox.AllowNegative = False
        Me.COOvenNumericTextBox.AllowNull = False
        Me.COOvenNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "COOven", True))
        Me.COOvenNumericTextBox.FormatString = ""
        Me.COOvenNumericTextBox.Location = New System.Drawing.Point(145, 53)
        Me.COOvenNumericTextBox.Name = "COOvenNumericTextBox"
        Me.COOvenNumericTextBox.Size = New System.Drawing.Size(63, 22)
        Me.COOvenNumericTextBox.TabIndex = 25
        Me.COOvenNumericTextBox.Text = "0"
        Me.COOvenNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.COOvenNumericTextBox, "Enter the CO value in ppm for the oven on this Health and Safety Appliance.")
        Me.COOvenNumericTextBox.Value = 0
        '
        'COBurner4NumericTextBox
        '
        Me.COBurner4NumericTextBox.AllowDecimal = True
        Me.COBurner4NumericTextBox.AllowNegative = False
        Me.COBurner4NumericTextBox.AllowNull = False
        Me.COBurner4NumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "COBurner4", True))
        Me.COBurner4NumericTextBox.FormatString = ""
        Me.COBurner4NumericTextBox.Location = New System.Drawing.Point(359, 29)
        Me.COBurner4NumericTextBox.Name = "COBurner4NumericTextBox"
        Me.COBurner4NumericTextBox.Size = New System.Drawing.Size(63, 22)
        Me.COBurner4NumericTextBox.TabIndex = 24
        Me.COBurner4NumericTextBox.Text = "0"
        Me.COBurner4NumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.COBurner4NumericTextBox, "Enter the CO value in ppm for the fourth burner on this Health and Safety Applianc" &
        "e.")
        Me.COBurner4NumericTextBox.Value = 0
        '
        'COBurner3NumericTextBox
        '
        Me.COBurner3NumericTextBox.AllowDecimal = True
        Me.COBurner3NumericTextBox.AllowNegative = False
        Me.COBurner3NumericTextBox.AllowNull = False
        Me.COBurner3NumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "COBurner3", True))
        Me.COBurner3NumericTextBox.FormatString = ""
        Me.COBurner3NumericTextBox.Location = New System.Drawing.Point(145, 28)
        Me.COBurner3NumericTextBox.Name = "COBurner3NumericTextBox"
        Me.COBurner3NumericTextBox.Size = New System.Drawing.Size(63, 22)
        Me.COBurner3NumericTextBox.TabIndex = 23
        Me.COBurner3NumericTextBox.Text = "0"
        Me.COBurner3NumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.COBurner3NumericTextBox, "Enter the CO value in ppm for the third burner on this Health and Safety Applianc" &
        "e.")
        Me.COBurner3NumericTextBox.Value = 0
        '
        'COBurner2NumericTextBox
        '
        Me.COBurner2NumericTextBox.AllowDecimal = True
        Me.COBurner2NumericTextBox.AllowNegative = False
        Me.COBurner2NumericTextBox.AllowNull = False
        Me.COBurner2NumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "COBurner2", True))
        Me.COBurner2NumericTextBox.FormatString = ""
        Me.COBurner2NumericTextBox.Location = New System.Drawing.Point(359, 3)
        Me.COBurner2NumericTextBox.Name = "COBurner2NumericTextBox"
        Me.COBurner2NumericTextBox.Size = New System.Drawing.Size(63, 22)
        Me.COBurner2NumericTextBox.TabIndex = 22
        Me.COBurner2NumericTextBox.Text = "0"
        Me.COBurner2NumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.COBurner2NumericTextBox, "Enter the CO value in ppm for the second burner on this Health and Safety Applian" &
        "ce.")
        Me.COBurner2NumericTextBox.Value = 0
        '
        'COBurner1NumericTextBox
        '
        Me.COBurner1NumericTextBox.AllowDecimal = True
        Me.COBurner1NumericTextBox.AllowNegative = False
        Me.COBurner1NumericTextBox.AllowNull = False
        Me.COBurner1NumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "COBurner1", True))
        Me.COBurner1NumericTextBox.FormatString = ""
        Me.COBurner1NumericTextBox.Location = New System.Drawing.Point(145, 3)
        Me.COBurner1NumericTextBox.Name = "COBurner1NumericTextBox"
        Me.COBurner1NumericTextBox.Size = New System.Drawing.Size(63, 22)
        Me.COBurner1NumericTextBox.TabIndex = 21
        Me.COBurner1NumericTextBox.Text = "0"
        Me.COBurner1NumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.COBurner1NumericTextBox, "Enter the CO value in ppm for the first burner on this Health and Safety Applianc" &
        "e.")
        Me.COBurner1NumericTextBox.Value = 0
        '
        'DepressurizationLimitNumericTextBox
        '
        Me.DepressurizationLimitNumericTextBox.AllowDecimal = True
        Me.DepressurizationLimitNumericTextBox.AllowNegative = True
        Me.DepressurizationLimitNumericTextBox.AllowNull = False
        Me.DepressurizationLimitNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "LimitPA", True))
        Me.DepressurizationLimitNumericTextBox.FormatString = ""
        Me.DepressurizationLimitNumericTextBox.Location = New System.Drawing.Point(355, 53)
        Me.DepressurizationLimitNumericTextBox.Name = "DepressurizationLimitNumericTextBox"
        Me.DepressurizationLimitNumericTextBox.Size = New System.Drawing.Size(48, 22)
        Me.DepressurizationLimitNumericTextBox.TabIndex = 13
        Me.DepressurizationLimitNumericTextBox.Text = "0"
        Me.DepressurizationLimitNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.DepressurizationLimitNumericTextBox, "Enter the Depressurization Limit in Pascals for this Health and Safety Appliance." &
        " Should be a Negative number.")
        Me.DepressurizationLimitNumericTextBox.Value = 0
        '
        'FluePressWrtCAZNumericTextBox
        '
        Me.FluePressWrtCAZNumericTextBox.AllowDecimal = True
        Me.FluePressWrtCAZNumericTextBox.AllowNegative = True
        Me.FluePressWrtCAZNumericTextBox.AllowNull = False
        Me.FluePressWrtCAZNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "FluePressureWrtCAZ", True))
        Me.FluePressWrtCAZNumericTextBox.FormatString = ""
        Me.FluePressWrtCAZNumericTextBox.Location = New System.Drawing.Point(213, 154)
        Me.FluePressWrtCAZNumericTextBox.Name = "FluePressWrtCAZNumericTextBox"
        Me.FluePressWrtCAZNumericTextBox.Size = New System.Drawing.Size(83, 22)
        Me.FluePressWrtCAZNumericTextBox.TabIndex = 18
        Me.FluePressWrtCAZNumericTextBox.Text = "0"
        Me.FluePressWrtCAZNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.FluePressWrtCAZNumericTextBox, "Enter the Pressure in the Flue WRT the CAZ in units of Pascals for this Health an" &
        "d Safety Appliance.  Usually a Negative Number.")
        Me.FluePressWrtCAZNumericTextBox.Value = 0
        '
        'COTestResultsNumericTextBox
        '
        Me.COTestResultsNumericTextBox.AllowDecimal = True
        Me.COTestResultsNumericTextBox.AllowNegative = False
        Me.COTestResultsNumericTextBox.AllowNull = False
        Me.COTestResultsNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "COTestResults", True))
        Me.COTestResultsNumericTextBox.FormatString = ""
        Me.COTestResultsNumericTextBox.Location = New System.Drawing.Point(213, 129)
        Me.COTestResultsNumericTextBox.Name = "COTestResultsNumericTextBox"
        Me.COTestResultsNumericTextBox.Size = New System.Drawing.Size(83, 22)
        Me.COTestResultsNumericTextBox.TabIndex = 17
        Me.COTestResultsNumericTextBox.Text = "0"
        Me.COTestResultsNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.COTestResultsNumericTextBox, "Enter the CO test results in units of ppm when at steady state for this Health an" &
        "d Safety Appliance.")
        Me.COTestResultsNumericTextBox.Value = 0
        '
        'AmbientCONumericTextBox
        '
        Me.AmbientCONumericTextBox.AllowDecimal = True
        Me.AmbientCONumericTextBox.AllowNegative = False
        Me.AmbientCONumericTextBox.AllowNull = False
        Me.AmbientCONumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "AmbientCO", True))
        Me.AmbientCONumericTextBox.FormatString = ""
        Me.AmbientCONumericTextBox.Location = New System.Drawing.Point(146, 78)
        Me.AmbientCONumericTextBox.Name = "AmbientCONumericTextBox"
        Me.AmbientCONumericTextBox.Size = New System.Drawing.Size(74, 22)
        Me.AmbientCONumericTextBox.TabIndex = 14
        Me.AmbientCONumericTextBox.Text = "0"
        Me.AmbientCONumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.AmbientCONumericTextBox, "Enter the Ambient CO value in units of ppm for this Health and Safety Appliance.")
        Me.AmbientCONumericTextBox.Value = 0
        '
        'InputBtuNumericTextBox
        '
        Me.InputBtuNumericTextBox.AllowDecimal = True
        Me.InputBtuNumericTextBox.AllowNegative = False
        Me.InputBtuNumericTextBox.AllowNull = False
        Me.InputBtuNumericTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HealthSafetyApplianceBindingSource, "InputBtu", True))
        Me.InputBtuNumericTextBox.FormatString = "#,##0"
        Me.InputBtuNumericTextBox.Location = New System.Drawing.Point(146, 53)
        Me.InputBtuNumericTextBox.Name = "InputBtuNumericTextBox"
        Me.InputBtuNumericTextBox.Size = New System.Drawing.Size(74, 22)
        Me.InputBtuNumericTextBox.TabIndex = 12
        Me.InputBtuNumericTextBox.Text = "0"
        Me.InputBtuNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.InputBtuNumericTextBox, "Enter the Input Btu/hour for this Health and Safety Appliance.")
        Me.InputBtuNumericTextBox.Value = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(417, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 14)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Pa"
        '
        'PanelOvenRangeInfo
        '
        Me.PanelOvenRangeInfo.AutoSize = True
        Me.PanelOvenRangeInfo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelOvenRangeInfo.Controls.Add(Me.COBurner1NumericTextBox)
        Me.PanelOvenRangeInfo.Controls.Add(Me.Label18)
        Me.PanelOvenRangeInfo.Controls.Add(Me.Label19)
        Me.PanelOvenRangeInfo.Controls.Add(Me.COOvenNumericTextBox)
        Me.PanelOvenRangeInfo.Controls.Add(Me.COBurner2NumericTextBox)
        Me.PanelOvenRangeInfo.Controls.Add(Me.Label22)
        Me.PanelOvenRangeInfo.Controls.Add(Me.Label21)
        Me.PanelOvenRangeInfo.Controls.Add(Me.COBurner4NumericTextBox)
        Me.PanelOvenRangeInfo.Controls.Add(Me.COBurner3NumericTextBox)
        Me.PanelOvenRangeInfo.Controls.Add(Me.Label20)
        Me.PanelOvenRangeInfo.Location = New System.Drawing.Point(6, 204)
        Me.PanelOvenRangeInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelOvenRangeInfo.Name = "PanelOvenRangeInfo"
        Me.PanelOvenRangeInfo.Size = New System.Drawing.Size(425, 78)
        Me.PanelOvenRangeInfo.TabIndex = 48
        '
        'HealthSafetyApplianceControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.PanelOvenRangeInfo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.UniqueIDTextBox)
        Me.Controls.Add(Me.DepressurizationLimitNumericTextBox)
        Me.Controls.Add(Me.FluePressWrtCAZNumericTextBox)
        Me.Controls.Add(Me.COTestResultsNumericTextBox)
        Me.Controls.Add(Me.AmbientCONumericTextBox)
        Me.Controls.Add(Me.InputBtuNumericTextBox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.NormalComboBox)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.WorseCaseComboBox)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.FlameRolloutObservedComboBox)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CommentsTextBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.VentingConditionComboBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DescriptionComboBox)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "HealthSafetyApplianceControl"
        Me.Size = New System.Drawing.Size(451, 371)
        CType(Me.HealthSafetyApplianceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOvenRangeInfo.ResumeLayout(False)
        Me.PanelOvenRangeInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DescriptionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CommentsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents FlameRolloutObservedComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents WorseCaseComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NormalComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents InputBtuNumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents AmbientCONumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents COTestResultsNumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents FluePressWrtCAZNumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents DepressurizationLimitNumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents HealthSafetyApplianceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VentingConditionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents COBurner1NumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents COBurner2NumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents COBurner4NumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents COBurner3NumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents COOvenNumericTextBox As AkWarmUI.NumericTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents UniqueIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PanelOvenRangeInfo As Panel
End Class
