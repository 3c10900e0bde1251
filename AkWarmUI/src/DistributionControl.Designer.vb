<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DistributionControl
    Inherits BaseUserControl

    'Form overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.DistributionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.NotesLabel = New System.Windows.Forms.Label()
        Me.HeatingLoadServedLabel = New System.Windows.Forms.Label()
        Me.Pct1Label = New System.Windows.Forms.Label()
        Me.CoolingLoadServedLabel = New System.Windows.Forms.Label()
        Me.Pct2Label = New System.Windows.Forms.Label()
        Me.EfficLabel = New System.Windows.Forms.Label()
        Me.Pct3Label = New System.Windows.Forms.Label()
        Me.PumpsAndFansButton = New System.Windows.Forms.Button()
        Me.LabelMinHeatingOutput = New System.Windows.Forms.Label()
        Me.BtuLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HeatPlantLoadsDataGridView = New System.Windows.Forms.DataGridView()
        Me.PlantIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlantName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LoadPercentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HeatPlantLoadsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CoolingPlantLoadsDataGridView = New System.Windows.Forms.DataGridView()
        Me.PlantIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LoadPercentDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoolPlantLoadsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HeatPlantLoadSumLabel = New System.Windows.Forms.Label()
        Me.CoolPlantLoadSumLabel = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoolingLoadServedNumeric = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxMinimumHeatingOutput = New AkWarmUI.NumericTextBox()
        Me.DeliveryEfficiencyNumeric = New AkWarmUI.NumericTextBox()
        Me.HeatingLoadServedNumeric = New AkWarmUI.NumericTextBox()
        Me.SplitContainerPlants = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.DistributionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeatPlantLoadsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeatPlantLoadsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoolingPlantLoadsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoolPlantLoadsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerPlants.Panel1.SuspendLayout()
        Me.SplitContainerPlants.Panel2.SuspendLayout()
        Me.SplitContainerPlants.SuspendLayout()
        Me.SuspendLayout()
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(2, 4)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(42, 14)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = "Name:"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DistributionBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(61, 2)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(414, 22)
        Me.DescriptionTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.DescriptionTextBox, "Enter a short Description or Name for the Distribution System.")
        '
        'DistributionBindingSource
        '
        Me.DistributionBindingSource.DataSource = GetType(AkWarmCalc.Distribution)
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DistributionBindingSource, "Notes", True))
        Me.TextBox1.Location = New System.Drawing.Point(0, 45)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(475, 51)
        Me.TextBox1.TabIndex = 2
        Me.ToolTipHints.SetToolTip(Me.TextBox1, "Enter any General Notes about the Distribution System.")
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSize = True
        Me.NotesLabel.Location = New System.Drawing.Point(2, 28)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(43, 14)
        Me.NotesLabel.TabIndex = 0
        Me.NotesLabel.Text = "Notes:"
        '
        'HeatingLoadServedLabel
        '
        Me.HeatingLoadServedLabel.AutoSize = True
        Me.HeatingLoadServedLabel.Location = New System.Drawing.Point(3, 108)
        Me.HeatingLoadServedLabel.Name = "HeatingLoadServedLabel"
        Me.HeatingLoadServedLabel.Size = New System.Drawing.Size(125, 14)
        Me.HeatingLoadServedLabel.TabIndex = 0
        Me.HeatingLoadServedLabel.Text = "Heating Load Served:"
        '
        'Pct1Label
        '
        Me.Pct1Label.AutoSize = True
        Me.Pct1Label.Location = New System.Drawing.Point(205, 107)
        Me.Pct1Label.Name = "Pct1Label"
        Me.Pct1Label.Size = New System.Drawing.Size(19, 14)
        Me.Pct1Label.TabIndex = 0
        Me.Pct1Label.Text = "%"
        '
        'CoolingLoadServedLabel
        '
        Me.CoolingLoadServedLabel.AutoSize = True
        Me.CoolingLoadServedLabel.Location = New System.Drawing.Point(230, 108)
        Me.CoolingLoadServedLabel.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.CoolingLoadServedLabel.Name = "CoolingLoadServedLabel"
        Me.CoolingLoadServedLabel.Size = New System.Drawing.Size(122, 14)
        Me.CoolingLoadServedLabel.TabIndex = 0
        Me.CoolingLoadServedLabel.Text = "Cooling Load Served:"
        '
        'Pct2Label
        '
        Me.Pct2Label.AutoSize = True
        Me.Pct2Label.Location = New System.Drawing.Point(441, 107)
        Me.Pct2Label.Name = "Pct2Label"
        Me.Pct2Label.Size = New System.Drawing.Size(19, 14)
        Me.Pct2Label.TabIndex = 0
        Me.Pct2Label.Text = "%"
        '
        'EfficLabel
        '
        Me.EfficLabel.AutoSize = True
        Me.EfficLabel.Location = New System.Drawing.Point(3, 138)
        Me.EfficLabel.Name = "EfficLabel"
        Me.EfficLabel.Size = New System.Drawing.Size(127, 14)
        Me.EfficLabel.TabIndex = 0
        Me.EfficLabel.Text = "Distribution Efficiency:"
        '
        'Pct3Label
        '
        Me.Pct3Label.AutoSize = True
        Me.Pct3Label.Location = New System.Drawing.Point(188, 137)
        Me.Pct3Label.Name = "Pct3Label"
        Me.Pct3Label.Size = New System.Drawing.Size(207, 14)
        Me.Pct3Label.TabIndex = 0
        Me.Pct3Label.Text = "% (Energy Delivered / Plant Energy)"
        '
        'PumpsAndFansButton
        '
        Me.PumpsAndFansButton.Location = New System.Drawing.Point(309, 164)
        Me.PumpsAndFansButton.Name = "PumpsAndFansButton"
        Me.PumpsAndFansButton.Size = New System.Drawing.Size(133, 27)
        Me.PumpsAndFansButton.TabIndex = 9
        Me.PumpsAndFansButton.Text = "Pumps and Fans ..."
        Me.ToolTipHints.SetToolTip(Me.PumpsAndFansButton, "Click to Enter Pumps and/or Fans associated with this Distribution System.")
        Me.PumpsAndFansButton.UseVisualStyleBackColor = True
        '
        'LabelMinHeatingOutput
        '
        Me.LabelMinHeatingOutput.AutoSize = True
        Me.LabelMinHeatingOutput.Location = New System.Drawing.Point(2, 162)
        Me.LabelMinHeatingOutput.Name = "LabelMinHeatingOutput"
        Me.LabelMinHeatingOutput.Size = New System.Drawing.Size(154, 14)
        Me.LabelMinHeatingOutput.TabIndex = 0
        Me.LabelMinHeatingOutput.Text = "Uncontrolled Heat Output:"
        '
        'BtuLabel
        '
        Me.BtuLabel.AutoSize = True
        Me.BtuLabel.Location = New System.Drawing.Point(241, 169)
        Me.BtuLabel.Name = "BtuLabel"
        Me.BtuLabel.Size = New System.Drawing.Size(56, 14)
        Me.BtuLabel.TabIndex = 0
        Me.BtuLabel.Text = "Btu/hour"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Heating Plants Used"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(-3, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Cooling Plants Used"
        '
        'HeatPlantLoadsDataGridView
        '
        Me.HeatPlantLoadsDataGridView.AllowUserToAddRows = False
        Me.HeatPlantLoadsDataGridView.AllowUserToDeleteRows = False
        Me.HeatPlantLoadsDataGridView.AutoGenerateColumns = False
        Me.HeatPlantLoadsDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllHeaders
        Me.HeatPlantLoadsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HeatPlantLoadsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PlantIDDataGridViewTextBoxColumn, Me.PlantName, Me.LoadPercentDataGridViewTextBoxColumn})
        Me.HeatPlantLoadsDataGridView.DataSource = Me.HeatPlantLoadsBindingSource
        Me.HeatPlantLoadsDataGridView.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HeatPlantLoadsDataGridView.Location = New System.Drawing.Point(0, 24)
        Me.HeatPlantLoadsDataGridView.Name = "HeatPlantLoadsDataGridView"
        Me.HeatPlantLoadsDataGridView.RowHeadersWidth = 25
        Me.HeatPlantLoadsDataGridView.Size = New System.Drawing.Size(236, 132)
        Me.HeatPlantLoadsDataGridView.TabIndex = 10
        Me.ToolTipHints.SetToolTip(Me.HeatPlantLoadsDataGridView, "For the Heat supplied to this Distribution System, Identify the % coming from eac" & _
        "h Heating Plant.  Must total 100%.")
        '
        'PlantIDDataGridViewTextBoxColumn
        '
        Me.PlantIDDataGridViewTextBoxColumn.DataPropertyName = "PlantID"
        Me.PlantIDDataGridViewTextBoxColumn.HeaderText = "PlantID"
        Me.PlantIDDataGridViewTextBoxColumn.Name = "PlantIDDataGridViewTextBoxColumn"
        Me.PlantIDDataGridViewTextBoxColumn.Visible = False
        '
        'PlantName
        '
        Me.PlantName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PlantName.DataPropertyName = "PlantName"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGray
        Me.PlantName.DefaultCellStyle = DataGridViewCellStyle1
        Me.PlantName.HeaderText = "Heating Plant Description"
        Me.PlantName.Name = "PlantName"
        Me.PlantName.ReadOnly = True
        Me.PlantName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'LoadPercentDataGridViewTextBoxColumn
        '
        Me.LoadPercentDataGridViewTextBoxColumn.DataPropertyName = "LoadPercent"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LoadPercentDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.LoadPercentDataGridViewTextBoxColumn.HeaderText = "% of Load"
        Me.LoadPercentDataGridViewTextBoxColumn.Name = "LoadPercentDataGridViewTextBoxC" & _
    "olumn"
        Me.LoadPercentDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LoadPercentDataGridViewTextBoxColumn.Width = 60
        '
        'HeatPlantLoadsBindingSource
        '
        Me.HeatPlantLoadsBindingSource.DataMember = "HeatPlantLoads"
        Me.HeatPlantLoadsBindingSource.DataSource = Me.DistributionBindingSource
        '
        'CoolingPlantLoadsDataGridView
        '
        Me.CoolingPlantLoadsDataGridView.AllowUserToAddRows = False
        Me.CoolingPlantLoadsDataGridView.AllowUserToDeleteRows = False
        Me.CoolingPlantLoadsDataGridView.AutoGenerateColumns = False
        Me.CoolingPlantLoadsDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllHeaders
        Me.CoolingPlantLoadsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CoolingPlantLoadsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PlantIDDataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn5, Me.LoadPercentDataGridViewTextBoxColumn1})
        Me.CoolingPlantLoadsDataGridView.DataSource = Me.CoolPlantLoadsBindingSource
        Me.CoolingPlantLoadsDataGridView.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CoolingPlantLoadsDataGridView.Location = New System.Drawing.Point(0, 24)
        Me.CoolingPlantLoadsDataGridView.Name = "CoolingPlantLoadsDataGridView"
        Me.CoolingPlantLoadsDataGridView.RowHeadersWidth = 25
        Me.CoolingPlantLoadsDataGridView.Size = New System.Drawing.Size(238, 132)
        Me.CoolingPlantLoadsDataGridView.TabIndex = 11
        Me.ToolTipHints.SetToolTip(Me.CoolingPlantLoadsDataGridView, "For the Cooling supplied to this Distribution System, Identify the % coming from " & _
        "each Cooling Plant.  Must total 100%.")
        '
        'PlantIDDataGridViewTextBoxColumn1
        '
        Me.PlantIDDataGridViewTextBoxColumn1.DataPropertyName = "PlantID"
        Me.PlantIDDataGridViewTextBoxColumn1.HeaderText = "PlantID"
        Me.PlantIDDataGridViewTextBoxColumn1.Name = "PlantIDDataGridViewTextBoxColumn1"
        Me.PlantIDDataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "PlantName"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGray
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cooling Plant Description"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'LoadPercentDataGridViewTextBoxColumn1
        '
        Me.LoadPercentDataGridViewTextBoxColumn1.DataPropertyName = "LoadPercent"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LoadPercentDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.LoadPercentDataGridViewTextBoxColumn1.HeaderText = "% of Load"
        Me.LoadPercentDataGridViewTextBoxColumn1.Name = "LoadPercentDataGridViewTextBoxC" & _
    "olumn1"
        Me.LoadPercentDataGridViewTextBoxColumn1.Width = 60
        '
        'CoolPlantLoadsBindingSource
        '
        Me.CoolPlantLoadsBindingSource.DataMember = "CoolPlantLoads"
        Me.CoolPlantLoadsBindingSource.DataSource = Me.DistributionBindingSource
        '
        'HeatPlantLoadSumLabel
        '
        Me.HeatPlantLoadSumLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeatPlantLoadSumLabel.AutoSize = True
        Me.HeatPlantLoadSumLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DistributionBindingSource, "HeatPlantLoadSum", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, "Sum: 0", "Sum: ##0.##;Sum: -##0.##"))
        Me.HeatPlantLoadSumLabel.Location = New System.Drawing.Point(148, 7)
        Me.HeatPlantLoadSumLabel.Name = "HeatPlantLoadSumLabel"
        Me.HeatPlantLoadSumLabel.Size = New System.Drawing.Size(66, 14)
        Me.HeatPlantLoadSumLabel.TabIndex = 12
        Me.HeatPlantLoadSumLabel.Text = "Sum: ###"
        Me.HeatPlantLoadSumLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CoolPlantLoadSumLabel
        '
        Me.CoolPlantLoadSumLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoolPlantLoadSumLabel.AutoSize = True
        Me.CoolPlantLoadSumLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DistributionBindingSource, "CoolPlantLoadSum", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, "Sum: 0", "Sum: ##0.##;Sum: -##0.##"))
        Me.CoolPlantLoadSumLabel.Location = New System.Drawing.Point(149, 7)
        Me.CoolPlantLoadSumLabel.Name = "CoolPlantLoadSumLabel"
        Me.CoolPlantLoadSumLabel.Size = New System.Drawing.Size(66, 14)
        Me.CoolPlantLoadSumLabel.TabIndex = 13
        Me.CoolPlantLoadSumLabel.Text = "Sum: ###"
        Me.CoolPlantLoadSumLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "PlantID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "PlantID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "LoadPercent"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightGray
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "LoadPercent"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 270
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "LoadPercent"
        Me.DataGridViewTextBoxColumn3.HeaderText = "LoadPercent"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "PlantID"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightGray
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "PlantID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "LoadPercent"
        Me.DataGridViewTextBoxColumn6.HeaderText = "% of Load"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'CoolingLoadServedNumeric
        '
        Me.CoolingLoadServedNumeric.AllowDecimal = True
        Me.CoolingLoadServedNumeric.AllowNegative = True
        Me.CoolingLoadServedNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DistributionBindingSource, "CoolLoadServedPct", True))
        Me.CoolingLoadServedNumeric.FormatString = "0.0"
        Me.CoolingLoadServedNumeric.Location = New System.Drawing.Point(379, 104)
        Me.CoolingLoadServedNumeric.Name = "CoolingLoadServedNumeric"
        Me.CoolingLoadServedNumeric.Size = New System.Drawing.Size(60, 22)
        Me.CoolingLoadServedNumeric.TabIndex = 4
        Me.CoolingLoadServedNumeric.Text = "0.0"
        Me.CoolingLoadServedNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.CoolingLoadServedNumeric, "Of the Building's Total Space Cooling Load, enter the % Served by this Distributi" & _
        "on System (0 - 100%).")
        Me.CoolingLoadServedNumeric.Value = 0
        '
        'NumericTextBoxMinimumHeatingOutput
        '
        Me.NumericTextBoxMinimumHeatingOutput.AllowDecimal = True
        Me.NumericTextBoxMinimumHeatingOutput.AllowNegative = True
        Me.NumericTextBoxMinimumHeatingOutput.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DistributionBindingSource, "MinimumHeatingOutput", True))
        Me.NumericTextBoxMinimumHeatingOutput.FormatString = "#,##0"
        Me.NumericTextBoxMinimumHeatingOutput.Location = New System.Drawing.Point(176, 166)
        Me.NumericTextBoxMinimumHeatingOutput.Name = "NumericTextBoxMinimumHeatingOutput"
        Me.NumericTextBoxMinimumHeatingOutput.Size = New System.Drawing.Size(65, 22)
        Me.NumericTextBoxMinimumHeatingOutput.TabIndex = 8
        Me.NumericTextBoxMinimumHeatingOutput.Text = "0"
        Me.NumericTextBoxMinimumHeatingOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.NumericTextBoxMinimumHeatingOutput, "If the Distribution System always delivers some Heat due to Leaky Zone Valves or " & _
        "Stuck Thermostats, enter the Amount of Heat here.")
        Me.NumericTextBoxMinimumHeatingOutput.Value = 0
        '
        'DeliveryEfficiencyNumeric
        '
        Me.DeliveryEfficiencyNumeric.AllowDecimal = True
        Me.DeliveryEfficiencyNumeric.AllowNegative = True
        Me.DeliveryEfficiencyNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DistributionBindingSource, "DeliveryEfficiency", True))
        Me.DeliveryEfficiencyNumeric.FormatString = "0.0"
        Me.DeliveryEfficiencyNumeric.Location = New System.Drawing.Point(142, 134)
        Me.DeliveryEfficiencyNumeric.Name = "DeliveryEfficiencyNumeric"
        Me.DeliveryEfficiencyNumeric.Size = New System.Drawing.Size(44, 22)
        Me.DeliveryEfficiencyNumeric.TabIndex = 6
        Me.DeliveryEfficiencyNumeric.Text = "0.0"
        Me.DeliveryEfficiencyNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.DeliveryEfficiencyNumeric, "Enter the Distribution System Efficiency as a Percentage (0 - 100%).")
        Me.DeliveryEfficiencyNumeric.Value = 0
        '
        'HeatingLoadServedNumeric
        '
        Me.HeatingLoadServedNumeric.AllowDecimal = True
        Me.HeatingLoadServedNumeric.AllowNegative = True
        Me.HeatingLoadServedNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DistributionBindingSource, "HeatLoadServedPct", True))
        Me.HeatingLoadServedNumeric.FormatString = "0.0"
        Me.HeatingLoadServedNumeric.Location = New System.Drawing.Point(146, 104)
        Me.HeatingLoadServedNumeric.Name = "HeatingLoadServedNumeric"
        Me.HeatingLoadServedNumeric.Size = New System.Drawing.Size(59, 22)
        Me.HeatingLoadServedNumeric.TabIndex = 3
        Me.HeatingLoadServedNumeric.Text = "0.0"
        Me.HeatingLoadServedNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.HeatingLoadServedNumeric, "Of the Building's Total Space Heating Load, enter the % Served by this Distribut" & _
        "ion System (0 - 100%).")
        Me.HeatingLoadServedNumeric.Value = 0
        '
        'SplitContainerPlants
        '
        Me.SplitContainerPlants.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainerPlants.IsSplitterFixed = True
        Me.SplitContainerPlants.Location = New System.Drawing.Point(0, 194)
        Me.SplitContainerPlants.Name = "SplitContainerPlants"
        '
        'SplitContainerPlants.Panel1
        '
        Me.SplitContainerPlants.Panel1.Controls.Add(Me.HeatPlantLoadsDataGridView)
        Me.SplitContainerPlants.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainerPlants.Panel1.Controls.Add(Me.HeatPlantLoadSumLabel)
        '
        'SplitContainerPlants.Panel2
        '
        Me.SplitContainerPlants.Panel2.Controls.Add(Me.CoolingPlantLoadsDataGridView)
        Me.SplitContainerPlants.Panel2.Controls.Add(Me.CoolPlantLoadSumLabel)
        Me.SplitContainerPlants.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainerPlants.Size = New System.Drawing.Size(476, 156)
        Me.SplitContainerPlants.SplitterDistance = 236
        Me.SplitContainerPlants.SplitterWidth = 2
        Me.SplitContainerPlants.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(0, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 14)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "(Usually 0, press F1 for Help)"
        '
        'DistributionControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SplitContainerPlants)
        Me.Controls.Add(Me.PumpsAndFansButton)
        Me.Controls.Add(Me.CoolingLoadServedNumeric)
        Me.Controls.Add(Me.NumericTextBoxMinimumHeatingOutput)
        Me.Controls.Add(Me.DeliveryEfficiencyNumeric)
        Me.Controls.Add(Me.HeatingLoadServedNumeric)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.Pct2Label)
        Me.Controls.Add(Me.BtuLabel)
        Me.Controls.Add(Me.Pct3Label)
        Me.Controls.Add(Me.Pct1Label)
        Me.Controls.Add(Me.CoolingLoadServedLabel)
        Me.Controls.Add(Me.LabelMinHeatingOutput)
        Me.Controls.Add(Me.EfficLabel)
        Me.Controls.Add(Me.HeatingLoadServedLabel)
        Me.Controls.Add(Me.NotesLabel)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "DistributionControl"
        Me.Size = New System.Drawing.Size(476, 350)
        CType(Me.DistributionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeatPlantLoadsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeatPlantLoadsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoolingPlantLoadsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoolPlantLoadsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerPlants.Panel1.ResumeLayout(False)
        Me.SplitContainerPlants.Panel1.PerformLayout()
        Me.SplitContainerPlants.Panel2.ResumeLayout(False)
        Me.SplitContainerPlants.Panel2.PerformLayout()
        Me.SplitContainerPlants.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DistributionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents HeatingLoadServedLabel As System.Windows.Forms.Label
    Friend WithEvents HeatingLoadServedNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents Pct1Label As System.Windows.Forms.Label
    Friend WithEvents CoolingLoadServedLabel As System.Windows.Forms.Label
    Friend WithEvents Pct2Label As System.Windows.Forms.Label
    Friend WithEvents CoolingLoadServedNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents EfficLabel As System.Windows.Forms.Label
    Friend WithEvents Pct3Label As System.Windows.Forms.Label
    Friend WithEvents DeliveryEfficiencyNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents PumpsAndFansButton As System.Windows.Forms.Button
    Friend WithEvents LabelMinHeatingOutput As System.Windows.Forms.Label
    Friend WithEvents BtuLabel As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxMinimumHeatingOutput As AkWarmUI.NumericTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HeatPlantLoadsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents HeatPlantLoadsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoolingPlantLoadsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CoolPlantLoadsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeatPlantLoadSumLabel As System.Windows.Forms.Label
    Friend WithEvents CoolPlantLoadSumLabel As System.Windows.Forms.Label
    Friend WithEvents SplitContainerPlants As System.Windows.Forms.SplitContainer
    Friend WithEvents PlantIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LoadPercentDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlantIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlantName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LoadPercentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As Label
End Class
