<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DHWsystemControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DHWsystemControl))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.DHWbindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ActualDHWTempLabel = New System.Windows.Forms.Label()
        Me.DHWTempUnitsLabel = New System.Windows.Forms.Label()
        Me.IsCirculatingSystemCheckBox = New System.Windows.Forms.CheckBox()
        Me.CircPanel = New System.Windows.Forms.Panel()
        Me.ReturnRvalueNumeric = New NumericTextBox()
        Me.ReturnDiaNumeric = New NumericTextBox()
        Me.ReturnLengthNumeric = New NumericTextBox()
        Me.SupplyRvalueNumeric = New NumericTextBox()
        Me.SupplyDiaNumeric = New NumericTextBox()
        Me.SupplyLengthNumeric = New NumericTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CirculationHoursNumeric = New NumericTextBox()
        Me.CirculationHoursLabel = New System.Windows.Forms.Label()
        Me.PumpsButton = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DataGridViewStorageTanks = New System.Windows.Forms.DataGridView()
        Me.InCondxSpaceDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumberOfUnitsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StorageSizeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InsulationRvalueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StorageListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.HeatingPlantLoadBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HeatingPlantLoadGridView = New System.Windows.Forms.DataGridView()
        Me.PlantIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlantNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LoadPercentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActualDHWtempNumeric = New NumericTextBox()
        Me.HWusageArithExpression = New ArithExpressionControl()
        Me.ButtonDeleteTank = New System.Windows.Forms.Button()
        Me.LabelHeatPlantLoadSum = New System.Windows.Forms.Label()
        CType(Me.DHWbindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CircPanel.SuspendLayout()
        CType(Me.DataGridViewStorageTanks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StorageListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeatingPlantLoadBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeatingPlantLoadGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Notes:"
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DHWbindingSource, "Notes", True))
        Me.NotesTextBox.Location = New System.Drawing.Point(3, 20)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(470, 49)
        Me.NotesTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.NotesTextBox, "Enter General Notes about the Domestic Hot Water system.")
        '
        'DHWbindingSource
        '
        Me.DHWbindingSource.DataSource = GetType(AkWarmCalc.DHWsystem)
        '
        'ActualDHWTempLabel
        '
        Me.ActualDHWTempLabel.AutoSize = True
        Me.ActualDHWTempLabel.Location = New System.Drawing.Point(2, 131)
        Me.ActualDHWTempLabel.Name = "ActualDHWTempLabel"
        Me.ActualDHWTempLabel.Size = New System.Drawing.Size(183, 14)
        Me.ActualDHWTempLabel.TabIndex = 3
        Me.ActualDHWTempLabel.Text = "Actual Hot Water Temperature:"
        '
        'DHWTempUnitsLabel
        '
        Me.DHWTempUnitsLabel.AutoSize = True
        Me.DHWTempUnitsLabel.Location = New System.Drawing.Point(261, 131)
        Me.DHWTempUnitsLabel.Name = "DHWTempUnitsLabel"
        Me.DHWTempUnitsLabel.Size = New System.Drawing.Size(38, 14)
        Me.DHWTempUnitsLabel.TabIndex = 5
        Me.DHWTempUnitsLabel.Text = "deg F"
        '
        'IsCirculatingSystemCheckBox
        '
        Me.IsCirculatingSystemCheckBox.AutoSize = True
        Me.IsCirculatingSystemCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DHWbindingSource, "IsCirculatingSystem", True))
        Me.IsCirculatingSystemCheckBox.Location = New System.Drawing.Point(8, 159)
        Me.IsCirculatingSystemCheckBox.Name = "IsCirculatingSystemCheckBox"
        Me.IsCirculatingSystemCheckBox.Size = New System.Drawing.Size(292, 18)
        Me.IsCirculatingSystemCheckBox.TabIndex = 6
        Me.IsCirculatingSystemCheckBox.Text = "System Circulates to Provide Instant Hot Water?"
        Me.ToolTipHints.SetToolTip(Me.IsCirculatingSystemCheckBox, "Check this Box if the DHW System Circulates Hot Water so that it is Instantly Ava" & _
                "ilable.")
        Me.IsCirculatingSystemCheckBox.UseVisualStyleBackColor = True
        '
        'CircPanel
        '
        Me.CircPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CircPanel.Controls.Add(Me.ReturnRvalueNumeric)
        Me.CircPanel.Controls.Add(Me.ReturnDiaNumeric)
        Me.CircPanel.Controls.Add(Me.ReturnLengthNumeric)
        Me.CircPanel.Controls.Add(Me.SupplyRvalueNumeric)
        Me.CircPanel.Controls.Add(Me.SupplyDiaNumeric)
        Me.CircPanel.Controls.Add(Me.SupplyLengthNumeric)
        Me.CircPanel.Controls.Add(Me.Label7)
        Me.CircPanel.Controls.Add(Me.Label10)
        Me.CircPanel.Controls.Add(Me.Label9)
        Me.CircPanel.Controls.Add(Me.Label8)
        Me.CircPanel.Controls.Add(Me.Label6)
        Me.CircPanel.Controls.Add(Me.Label2)
        Me.CircPanel.Controls.Add(Me.Label5)
        Me.CircPanel.Controls.Add(Me.CirculationHoursNumeric)
        Me.CircPanel.Controls.Add(Me.CirculationHoursLabel)
        Me.CircPanel.Enabled = False
        Me.CircPanel.Location = New System.Drawing.Point(0, 182)
        Me.CircPanel.Name = "CircPanel"
        Me.CircPanel.Size = New System.Drawing.Size(473, 91)
        Me.CircPanel.TabIndex = 7
        '
        'ReturnRvalueNumeric
        '
        Me.ReturnRvalueNumeric.AllowDecimal = True
        Me.ReturnRvalueNumeric.AllowNegative = True
        Me.ReturnRvalueNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "CircReturnRvalue", True))
        Me.ReturnRvalueNumeric.FormatString = "0.00"
        Me.ReturnRvalueNumeric.Location = New System.Drawing.Point(405, 66)
        Me.ReturnRvalueNumeric.Name = "ReturnRvalueNumeric"
        Me.ReturnRvalueNumeric.Size = New System.Drawing.Size(53, 22)
        Me.ReturnRvalueNumeric.TabIndex = 13
        Me.ReturnRvalueNumeric.Text = "0.00"
        Me.ReturnRvalueNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.ReturnRvalueNumeric, "Enter the R-Value of the Insulation on the Return portion of the DHW Circulation " & _
                "Loop.")
        Me.ReturnRvalueNumeric.Value = 0
        '
        'ReturnDiaNumeric
        '
        Me.ReturnDiaNumeric.AllowDecimal = True
        Me.ReturnDiaNumeric.AllowNegative = True
        Me.ReturnDiaNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "CircReturnDiameter", True))
        Me.ReturnDiaNumeric.FormatString = "0.00"
        Me.ReturnDiaNumeric.Location = New System.Drawing.Point(308, 66)
        Me.ReturnDiaNumeric.Name = "ReturnDiaNumeric"
        Me.ReturnDiaNumeric.Size = New System.Drawing.Size(53, 22)
        Me.ReturnDiaNumeric.TabIndex = 12
        Me.ReturnDiaNumeric.Text = "0.00"
        Me.ReturnDiaNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.ReturnDiaNumeric, "Enter the Pipe Diameter of the Return portion of the DHW Circulation Loop.")
        Me.ReturnDiaNumeric.Value = 0
        '
        'ReturnLengthNumeric
        '
        Me.ReturnLengthNumeric.AllowDecimal = True
        Me.ReturnLengthNumeric.AllowNegative = True
        Me.ReturnLengthNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "CircReturnLength", True))
        Me.ReturnLengthNumeric.FormatString = "0"
        Me.ReturnLengthNumeric.Location = New System.Drawing.Point(206, 66)
        Me.ReturnLengthNumeric.Name = "ReturnLengthNumeric"
        Me.ReturnLengthNumeric.Size = New System.Drawing.Size(53, 22)
        Me.ReturnLengthNumeric.TabIndex = 11
        Me.ReturnLengthNumeric.Text = "0"
        Me.ReturnLengthNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.ReturnLengthNumeric, "Enter the Length of the Return portion of the DHW Circulation Loop in Feet.")
        Me.ReturnLengthNumeric.Value = 0
        '
        'SupplyRvalueNumeric
        '
        Me.SupplyRvalueNumeric.AllowDecimal = True
        Me.SupplyRvalueNumeric.AllowNegative = True
        Me.SupplyRvalueNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "CircSupplyRvalue", True))
        Me.SupplyRvalueNumeric.FormatString = "0.00"
        Me.SupplyRvalueNumeric.Location = New System.Drawing.Point(405, 44)
        Me.SupplyRvalueNumeric.Name = "SupplyRvalueNumeric"
        Me.SupplyRvalueNumeric.Size = New System.Drawing.Size(53, 22)
        Me.SupplyRvalueNumeric.TabIndex = 9
        Me.SupplyRvalueNumeric.Text = "0.00"
        Me.SupplyRvalueNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.SupplyRvalueNumeric, "Enter the R-Value of the Insulation on the Supply portion of the DHW Circulation L" & _
                "oop.")
        Me.SupplyRvalueNumeric.Value = 0
        '
        'SupplyDiaNumeric
        '
        Me.SupplyDiaNumeric.AllowDecimal = True
        Me.SupplyDiaNumeric.AllowNegative = True
        Me.SupplyDiaNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "CircSupplyDiameter", True))
        Me.SupplyDiaNumeric.FormatString = "0.00"
        Me.SupplyDiaNumeric.Location = New System.Drawing.Point(308, 44)
        Me.SupplyDiaNumeric.Name = "SupplyDiaNumeric"
        Me.SupplyDiaNumeric.Size = New System.Drawing.Size(53, 22)
        Me.SupplyDiaNumeric.TabIndex = 8
        Me.SupplyDiaNumeric.Text = "0.00"
        Me.SupplyDiaNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.SupplyDiaNumeric, "Enter the Pipe Diameter of the Supply portion of the DHW Circulation Loop.")
        Me.SupplyDiaNumeric.Value = 0
        '
        'SupplyLengthNumeric
        '
        Me.SupplyLengthNumeric.AllowDecimal = True
        Me.SupplyLengthNumeric.AllowNegative = True
        Me.SupplyLengthNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "CircSupplyLength", True))
        Me.SupplyLengthNumeric.FormatString = "0"
        Me.SupplyLengthNumeric.Location = New System.Drawing.Point(206, 44)
        Me.SupplyLengthNumeric.Name = "SupplyLengthNumeric"
        Me.SupplyLengthNumeric.Size = New System.Drawing.Size(53, 22)
        Me.SupplyLengthNumeric.TabIndex = 7
        Me.SupplyLengthNumeric.Text = "0"
        Me.SupplyLengthNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.SupplyLengthNumeric, "Enter the Length of the Supply portion of the DHW Circulation Loop in Feet.")
        Me.SupplyLengthNumeric.Value = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(131, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 14)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Return"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(407, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 14)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "R-Value"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(288, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 14)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Diameter (in.)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(194, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 14)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Length (ft.)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(131, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 14)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Supply"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Circulation Flow:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 14)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Pipes carrying"
        '
        'CirculationHoursNumeric
        '
        Me.CirculationHoursNumeric.AllowDecimal = True
        Me.CirculationHoursNumeric.AllowNegative = True
        Me.CirculationHoursNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "CirculationHours", True))
        Me.CirculationHoursNumeric.FormatString = "0.00"
        Me.CirculationHoursNumeric.Location = New System.Drawing.Point(181, 0)
        Me.CirculationHoursNumeric.Name = "CirculationHoursNumeric"
        Me.CirculationHoursNumeric.Size = New System.Drawing.Size(54, 22)
        Me.CirculationHoursNumeric.TabIndex = 1
        Me.CirculationHoursNumeric.Text = "0.00"
        Me.CirculationHoursNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.CirculationHoursNumeric, "Enter the Number of Hour per Day of DHW Circulation.")
        Me.CirculationHoursNumeric.Value = 0
        '
        'CirculationHoursLabel
        '
        Me.CirculationHoursLabel.AutoSize = True
        Me.CirculationHoursLabel.Location = New System.Drawing.Point(3, 3)
        Me.CirculationHoursLabel.Name = "CirculationHoursLabel"
        Me.CirculationHoursLabel.Size = New System.Drawing.Size(162, 14)
        Me.CirculationHoursLabel.TabIndex = 0
        Me.CirculationHoursLabel.Text = "Hours per Day of Circulation:"
        '
        'PumpsButton
        '
        Me.PumpsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PumpsButton.Location = New System.Drawing.Point(358, 400)
        Me.PumpsButton.Name = "PumpsButton"
        Me.PumpsButton.Size = New System.Drawing.Size(115, 92)
        Me.PumpsButton.TabIndex = 12
        Me.PumpsButton.Text = "Enter DHW-related Pumps ..."
        Me.ToolTipHints.SetToolTip(Me.PumpsButton, "Click to Enter any Pump related to the DHW system.")
        Me.PumpsButton.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 276)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 14)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "DHW Storage Tanks:"
        '
        'DataGridViewStorageTanks
        '
        Me.DataGridViewStorageTanks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewStorageTanks.AutoGenerateColumns = False
        Me.DataGridViewStorageTanks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewStorageTanks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InCondxSpaceDataGridViewCheckBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.NumberOfUnitsDataGridViewTextBoxColumn, Me.StorageSizeDataGridViewTextBoxColumn, Me.InsulationRvalueDataGridViewTextBoxColumn})
        Me.DataGridViewStorageTanks.DataSource = Me.StorageListBindingSource
        Me.DataGridViewStorageTanks.Location = New System.Drawing.Point(0, 293)
        Me.DataGridViewStorageTanks.Name = "DataGridViewStorageTanks"
        Me.DataGridViewStorageTanks.RowHeadersWidth = 25
        Me.DataGridViewStorageTanks.Size = New System.Drawing.Size(473, 88)
        Me.DataGridViewStorageTanks.TabIndex = 9
        Me.ToolTipHints.SetToolTip(Me.DataGridViewStorageTanks, "Enter Information about the DHW Storage Tanks present in the System.")
        '
        'InCondxSpaceDataGridViewCheckBoxColumn
        '
        Me.InCondxSpaceDataGridViewCheckBoxColumn.DataPropertyName = "InCondxSpace"
        Me.InCondxSpaceDataGridViewCheckBoxColumn.HeaderText = "In Cond. Space?"
        Me.InCondxSpaceDataGridViewCheckBoxColumn.Name = "InCondxSpaceDataGridViewCheckBoxColumn"
        Me.InCondxSpaceDataGridViewCheckBoxColumn.Width = 80
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        '
        'NumberOfUnitsDataGridViewTextBoxColumn
        '
        Me.NumberOfUnitsDataGridViewTextBoxColumn.DataPropertyName = "NumberOfUnits"
        Me.NumberOfUnitsDataGridViewTextBoxColumn.HeaderText = "# of Units"
        Me.NumberOfUnitsDataGridViewTextBoxColumn.Name = "NumberOfUnitsDataGridViewTextBoxColumn"
        Me.NumberOfUnitsDataGridViewTextBoxColumn.Width = 50
        '
        'StorageSizeDataGridViewTextBoxColumn
        '
        Me.StorageSizeDataGridViewTextBoxColumn.DataPropertyName = "StorageSize"
        Me.StorageSizeDataGridViewTextBoxColumn.HeaderText = "Gallons Each"
        Me.StorageSizeDataGridViewTextBoxColumn.Name = "StorageSizeDataGridViewTextBoxColumn"
        Me.StorageSizeDataGridViewTextBoxColumn.Width = 55
        '
        'InsulationRvalueDataGridViewTextBoxColumn
        '
        Me.InsulationRvalueDataGridViewTextBoxColumn.DataPropertyName = "InsulationRvalue"
        Me.InsulationRvalueDataGridViewTextBoxColumn.HeaderText = "Insulation R-Value"
        Me.InsulationRvalueDataGridViewTextBoxColumn.Name = "InsulationRvalueDataGridViewTextBoxColumn"
        Me.InsulationRvalueDataGridViewTextBoxColumn.Width = 70
        '
        'StorageListBindingSource
        '
        Me.StorageListBindingSource.DataSource = GetType(AkWarmCalc.DHWstorage)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 383)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 14)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Heating Plants Used"
        '
        'HeatingPlantLoadBindingSource
        '
        Me.HeatingPlantLoadBindingSource.AllowNew = True
        Me.HeatingPlantLoadBindingSource.DataMember = "HeatPlantLoads"
        Me.HeatingPlantLoadBindingSource.DataSource = Me.DHWbindingSource
        '
        'HeatingPlantLoadGridView
        '
        Me.HeatingPlantLoadGridView.AllowUserToAddRows = False
        Me.HeatingPlantLoadGridView.AllowUserToDeleteRows = False
        Me.HeatingPlantLoadGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeatingPlantLoadGridView.AutoGenerateColumns = False
        Me.HeatingPlantLoadGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HeatingPlantLoadGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PlantIDDataGridViewTextBoxColumn, Me.PlantNameDataGridViewTextBoxColumn, Me.LoadPercentDataGridViewTextBoxColumn})
        Me.HeatingPlantLoadGridView.DataSource = Me.HeatingPlantLoadBindingSource
        Me.HeatingPlantLoadGridView.Location = New System.Drawing.Point(3, 400)
        Me.HeatingPlantLoadGridView.Name = "HeatingPlantLoadGridView"
        Me.HeatingPlantLoadGridView.RowHeadersWidth = 25
        Me.HeatingPlantLoadGridView.Size = New System.Drawing.Size(352, 89)
        Me.HeatingPlantLoadGridView.TabIndex = 13
        Me.ToolTipHints.SetToolTip(Me.HeatingPlantLoadGridView, "For the Heat supplied to the DHW System, Identify the % coming from each Heating " & _
                "Plant.  Must total 100%.")
        '
        'PlantIDDataGridViewTextBoxColumn
        '
        Me.PlantIDDataGridViewTextBoxColumn.DataPropertyName = "PlantID"
        Me.PlantIDDataGridViewTextBoxColumn.HeaderText = "PlantID"
        Me.PlantIDDataGridViewTextBoxColumn.Name = "PlantIDDataGridViewTextBoxColumn"
        Me.PlantIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.PlantIDDataGridViewTextBoxColumn.Visible = False
        '
        'PlantNameDataGridViewTextBoxColumn
        '
        Me.PlantNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PlantNameDataGridViewTextBoxColumn.DataPropertyName = "PlantName"
        Me.PlantNameDataGridViewTextBoxColumn.HeaderText = "Heating Plant Description"
        Me.PlantNameDataGridViewTextBoxColumn.Name = "PlantNameDataGridViewTextBoxColumn"
        Me.PlantNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LoadPercentDataGridViewTextBoxColumn
        '
        Me.LoadPercentDataGridViewTextBoxColumn.DataPropertyName = "LoadPercent"
        Me.LoadPercentDataGridViewTextBoxColumn.HeaderText = "% of Load"
        Me.LoadPercentDataGridViewTextBoxColumn.Name = "LoadPercentDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NumberOfUnits"
        Me.DataGridViewTextBoxColumn2.HeaderText = "# of Units"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "StorageSize"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Gallons Each"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "InsulationRvalue"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Insulation R-Value"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "PlantID"
        Me.DataGridViewTextBoxColumn5.HeaderText = "PlantID"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "PlantName"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Heating Plant Description"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "LoadPercent"
        Me.DataGridViewTextBoxColumn7.HeaderText = "% of Load"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'ActualDHWtempNumeric
        '
        Me.ActualDHWtempNumeric.AllowDecimal = True
        Me.ActualDHWtempNumeric.AllowNegative = True
        Me.ActualDHWtempNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DHWbindingSource, "ActualDHWtemp", True))
        Me.ActualDHWtempNumeric.FormatString = "0"
        Me.ActualDHWtempNumeric.Location = New System.Drawing.Point(204, 128)
        Me.ActualDHWtempNumeric.Name = "ActualDHWtempNumeric"
        Me.ActualDHWtempNumeric.Size = New System.Drawing.Size(56, 22)
        Me.ActualDHWtempNumeric.TabIndex = 4
        Me.ActualDHWtempNumeric.Text = "0"
        Me.ActualDHWtempNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.ActualDHWtempNumeric, "Enter the Actual Domestic Hot Water Storage Temperature.")
        Me.ActualDHWtempNumeric.Value = 0
        '
        'HWusageArithExpression
        '
        Me.HWusageArithExpression.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HWusageArithExpression.ButtonText = "Calculation  Wizard..."
        Me.HWusageArithExpression.DataBindings.Add(New System.Windows.Forms.Binding("ArithExpression", Me.DHWbindingSource, "HWusage", True))
        Me.HWusageArithExpression.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HWusageArithExpression.FormatString = ""
        Me.HWusageArithExpression.Location = New System.Drawing.Point(3, 79)
        Me.HWusageArithExpression.MinimumSize = New System.Drawing.Size(157, 70)
        Me.HWusageArithExpression.Name = "HWusageArithExpression"
        Me.HWusageArithExpression.ShowButton = False
        Me.HWusageArithExpression.Size = New System.Drawing.Size(470, 76)
        Me.HWusageArithExpression.TabIndex = 2
        Me.HWusageArithExpression.Title = "Hot Water Usage, Gallons per day, assuming 135 deg F hot water:"
        Me.ToolTipHints.SetToolTip(Me.HWusageArithExpression, "Enter the Total Domestic Hot Water consumption of the Building in Gallons per day" & _
                ", assuming 135 deg F hot water.")
        '
        'ButtonDeleteTank
        '
        Me.ButtonDeleteTank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteTank.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteTank.Location = New System.Drawing.Point(151, 271)
        Me.ButtonDeleteTank.Name = "ButtonDeleteTank"
        Me.ButtonDeleteTank.Size = New System.Drawing.Size(93, 22)
        Me.ButtonDeleteTank.TabIndex = 14
        Me.ButtonDeleteTank.Text = "Delete Tank"
        Me.ButtonDeleteTank.UseVisualStyleBackColor = True
        '
        'LabelHeatPlantLoadSum
        '
        Me.LabelHeatPlantLoadSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelHeatPlantLoadSum.AutoSize = True
        Me.LabelHeatPlantLoadSum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DHWbindingSource, "HeatPlantLoadSum", True, System.Windows.Forms.DataSourceUpdateMode.Never, "0", "Sum: ##0.##;Sum: -##0.##"))
        Me.LabelHeatPlantLoadSum.Location = New System.Drawing.Point(299, 383)
        Me.LabelHeatPlantLoadSum.Name = "LabelHeatPlantLoadSum"
        Me.LabelHeatPlantLoadSum.Size = New System.Drawing.Size(46, 14)
        Me.LabelHeatPlantLoadSum.TabIndex = 17
        Me.LabelHeatPlantLoadSum.Text = "Sum: 0"
        '
        'DHWsystemControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelHeatPlantLoadSum)
        Me.Controls.Add(Me.ButtonDeleteTank)
        Me.Controls.Add(Me.HeatingPlantLoadGridView)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DataGridViewStorageTanks)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PumpsButton)
        Me.Controls.Add(Me.CircPanel)
        Me.Controls.Add(Me.IsCirculatingSystemCheckBox)
        Me.Controls.Add(Me.DHWTempUnitsLabel)
        Me.Controls.Add(Me.ActualDHWtempNumeric)
        Me.Controls.Add(Me.ActualDHWTempLabel)
        Me.Controls.Add(Me.HWusageArithExpression)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "DHWsystemControl"
        Me.Size = New System.Drawing.Size(476, 492)
        CType(Me.DHWbindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CircPanel.ResumeLayout(False)
        Me.CircPanel.PerformLayout()
        CType(Me.DataGridViewStorageTanks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StorageListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeatingPlantLoadBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeatingPlantLoadGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DHWbindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HWusageArithExpression As AkWarmUI.ArithExpressionControl
    Friend WithEvents ActualDHWTempLabel As System.Windows.Forms.Label
    Friend WithEvents ActualDHWtempNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents DHWTempUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents IsCirculatingSystemCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CircPanel As System.Windows.Forms.Panel
    Friend WithEvents CirculationHoursLabel As System.Windows.Forms.Label
    Friend WithEvents CirculationHoursNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SupplyLengthNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ReturnRvalueNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents ReturnDiaNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents ReturnLengthNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents SupplyRvalueNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents SupplyDiaNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents PumpsButton As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewStorageTanks As System.Windows.Forms.DataGridView
    Friend WithEvents StorageListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents HeatingPlantLoadBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents HeatingPlantLoadGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlantIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlantNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LoadPercentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InCondxSpaceDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberOfUnitsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StorageSizeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InsulationRvalueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonDeleteTank As Windows.Forms.Button
    Friend WithEvents LabelHeatPlantLoadSum As Windows.Forms.Label
End Class
