<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenericLoadControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenericLoadControl))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GenericLoadBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ScheduleChooserControlUsage = New AkWarmUI.ScheduleChooserControl()
        Me.LabelSchedule = New System.Windows.Forms.Label()
        Me.HeatingPlantLoadBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HeatLosersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FuelUseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelDirectFuelUse = New System.Windows.Forms.Label()
        Me.FuelUseGridView = New System.Windows.Forms.DataGridView()
        Me.FuelDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.FuelUseWhenOnDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FuelUseWhenOffDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Heat_Pct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocationDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.HeatingPlantLoadingsControl = New AkWarmUI.PlantLoadingsControl()
        Me.HeatLossControl = New AkWarmUI.GenericLoadHeatLossControl()
        Me.FlowPanel = New AkWarmUI.FlowPanelControl()
        Me.PanelSchedule = New System.Windows.Forms.Panel()
        Me.PanelHeatLoss = New System.Windows.Forms.Panel()
        Me.LabelHeatLoss = New System.Windows.Forms.Label()
        Me.PanelHeatingPlants = New System.Windows.Forms.Panel()
        Me.PanelDirectConsumption = New System.Windows.Forms.Panel()
        CType(Me.GenericLoadBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeatingPlantLoadBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeatLosersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FuelUseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FuelUseGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowPanel.SuspendLayout()
        Me.PanelSchedule.SuspendLayout()
        Me.PanelHeatLoss.SuspendLayout()
        Me.PanelHeatingPlants.SuspendLayout()
        Me.PanelDirectConsumption.SuspendLayout()
        Me.SuspendLayout()
        '
        'GenericLoadBindingSource
        '
        Me.GenericLoadBindingSource.AllowNew = False
        Me.GenericLoadBindingSource.DataSource = GetType(AkWarmCalc.GenericLoad)
        '
        'ScheduleChooserControlUsage
        '
        Me.ScheduleChooserControlUsage.AutoSize = True
        Me.ScheduleChooserControlUsage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ScheduleChooserControlUsage.DataBindings.Add(New System.Windows.Forms.Binding("Schedule", Me.GenericLoadBindingSource, "PrimaryUseSchedule", True))
        Me.ScheduleChooserControlUsage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScheduleChooserControlUsage.Location = New System.Drawing.Point(106, 3)
        Me.ScheduleChooserControlUsage.Name = "ScheduleChooserControlUsage"
        Me.ScheduleChooserControlUsage.ScheduleList = Nothing
        Me.ScheduleChooserControlUsage.Size = New System.Drawing.Size(379, 24)
        Me.ScheduleChooserControlUsage.TabIndex = 9
        Me.ToolTipHints.SetToolTip(Me.ScheduleChooserControlUsage, "Specify the schedule for ""On"" periods.")
        '
        'LabelSchedule
        '
        Me.LabelSchedule.AutoSize = True
        Me.LabelSchedule.Location = New System.Drawing.Point(2, 8)
        Me.LabelSchedule.Name = "LabelSchedule"
        Me.LabelSchedule.Size = New System.Drawing.Size(98, 14)
        Me.LabelSchedule.TabIndex = 8
        Me.LabelSchedule.Text = "Usage Schedule:"
        '
        'HeatingPlantLoadBindingSource
        '
        Me.HeatingPlantLoadBindingSource.AllowNew = True
        Me.HeatingPlantLoadBindingSource.DataMember = "HeatPlantLoads"
        Me.HeatingPlantLoadBindingSource.DataSource = Me.GenericLoadBindingSource
        '
        'HeatLosersBindingSource
        '
        Me.HeatLosersBindingSource.DataMember = "HeatLosers"
        Me.HeatLosersBindingSource.DataSource = Me.GenericLoadBindingSource
        '
        'FuelUseBindingSource
        '
        Me.FuelUseBindingSource.DataSource = GetType(AkWarmCalc.DirectFuelUse)
        '
        'LabelDirectFuelUse
        '
        Me.LabelDirectFuelUse.AutoSize = True
        Me.LabelDirectFuelUse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDirectFuelUse.Location = New System.Drawing.Point(0, 5)
        Me.LabelDirectFuelUse.Name = "LabelDirectFuelUse"
        Me.LabelDirectFuelUse.Size = New System.Drawing.Size(129, 14)
        Me.LabelDirectFuelUse.TabIndex = 23
        Me.LabelDirectFuelUse.Text = "Direct Consumption"
        '
        'FuelUseGridView
        '
        Me.FuelUseGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FuelUseGridView.AutoGenerateColumns = False
        Me.FuelUseGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.FuelUseGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.FuelUseGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FuelDataGridViewComboBoxColumn, Me.FuelUseWhenOnDataGridViewTextBoxColumn, Me.FuelUseWhenOffDataGridViewTextBoxColumn, Me.Heat_Pct, Me.LocationDataGridViewComboBoxColumn})
        Me.FuelUseGridView.DataSource = Me.FuelUseBindingSource
        Me.FuelUseGridView.Location = New System.Drawing.Point(3, 25)
        Me.FuelUseGridView.Name = "FuelUseGridView"
        Me.FuelUseGridView.Size = New System.Drawing.Size(554, 95)
        Me.FuelUseGridView.TabIndex = 24
        '
        'FuelDataGridViewComboBoxColumn
        '
        Me.FuelDataGridViewComboBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FuelDataGridViewComboBoxColumn.DataPropertyName = "Fuel"
        Me.FuelDataGridViewComboBoxColumn.HeaderText = "Commodity"
        Me.FuelDataGridViewComboBoxColumn.MinimumWidth = 150
        Me.FuelDataGridViewComboBoxColumn.Name = "FuelDataGridViewComboBoxColumn"
        Me.FuelDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FuelDataGridViewComboBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FuelDataGridViewComboBoxColumn.ToolTipText = "Fuel being used"
        Me.FuelDataGridViewComboBoxColumn.Width = 150
        '
        'FuelUseWhenOnDataGridViewTextBoxColumn
        '
        Me.FuelUseWhenOnDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FuelUseWhenOnDataGridViewTextBoxColumn.DataPropertyName = "FuelUseWhenOn"
        Me.FuelUseWhenOnDataGridViewTextBoxColumn.HeaderText = "Usage When On"
        Me.FuelUseWhenOnDataGridViewTextBoxColumn.Name = "FuelUseWhenOnDataGridViewTextBoxColumn"
        Me.FuelUseWhenOnDataGridViewTextBoxColumn.Width = 97
        '
        'FuelUseWhenOffDataGridViewTextBoxColumn
        '
        Me.FuelUseWhenOffDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FuelUseWhenOffDataGridViewTextBoxColumn.DataPropertyName = "FuelUseWhenOff"
        Me.FuelUseWhenOffDataGridViewTextBoxColumn.HeaderText = "Usage When Off"
        Me.FuelUseWhenOffDataGridViewTextBoxColumn.Name = "FuelUseWhenOffDataGridViewTextBoxColumn"
        Me.FuelUseWhenOffDataGridViewTextBoxColumn.Width = 97
        '
        'Heat_Pct
        '
        Me.Heat_Pct.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Heat_Pct.DataPropertyName = "Heat_Pct"
        DataGridViewCellStyle1.Format = "0\%"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Heat_Pct.DefaultCellStyle = DataGridViewCellStyle1
        Me.Heat_Pct.HeaderText = "Int. Gain %"
        Me.Heat_Pct.Name = "Heat_Pct"
        Me.Heat_Pct.ToolTipText = "Portion of energy that becomes heat in the specified location."
        Me.Heat_Pct.Width = 55
        '
        'LocationDataGridViewComboBoxColumn
        '
        Me.LocationDataGridViewComboBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LocationDataGridViewComboBoxColumn.DataPropertyName = "Location"
        Me.LocationDataGridViewComboBoxColumn.HeaderText = "Int. Gain Location"
        Me.LocationDataGridViewComboBoxColumn.Name = "LocationDataGridViewComboBoxColumn"
        Me.LocationDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationDataGridViewComboBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.LocationDataGridViewComboBoxColumn.ToolTipText = "Location where waste heat directed."
        '
        'HeatingPlantLoadingsControl
        '
        Me.HeatingPlantLoadingsControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeatingPlantLoadingsControl.DefaultHelpTopic = "other-loads-generic-loads"
        Me.HeatingPlantLoadingsControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeatingPlantLoadingsControl.Location = New System.Drawing.Point(0, 0)
        Me.HeatingPlantLoadingsControl.MinimumSize = New System.Drawing.Size(0, 50)
        Me.HeatingPlantLoadingsControl.Name = "HeatingPlantLoadingsControl"
        Me.HeatingPlantLoadingsControl.Size = New System.Drawing.Size(557, 50)
        Me.HeatingPlantLoadingsControl.TabIndex = 25
        '
        'HeatLossControl
        '
        Me.HeatLossControl.AutoSize = True
        Me.HeatLossControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.HeatLossControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeatLossControl.DefaultHelpTopic = "other-loads-generic-loads"
        Me.HeatLossControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeatLossControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeatLossControl.Location = New System.Drawing.Point(0, 19)
        Me.HeatLossControl.MinimumSize = New System.Drawing.Size(20, 20)
        Me.HeatLossControl.Name = "HeatLossControl"
        Me.HeatLossControl.Size = New System.Drawing.Size(557, 25)
        Me.HeatLossControl.TabIndex = 26
        '
        'FlowPanel
        '
        Me.FlowPanel.Controls.Add(Me.PanelSchedule)
        Me.FlowPanel.Controls.Add(Me.PanelHeatLoss)
        Me.FlowPanel.Controls.Add(Me.PanelHeatingPlants)
        Me.FlowPanel.Controls.Add(Me.PanelDirectConsumption)
        Me.FlowPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowPanel.Location = New System.Drawing.Point(0, 0)
        Me.FlowPanel.Name = "FlowPanel"
        Me.FlowPanel.Size = New System.Drawing.Size(563, 274)
        Me.FlowPanel.TabIndex = 27
        '
        'PanelSchedule
        '
        Me.PanelSchedule.AutoSize = True
        Me.PanelSchedule.Controls.Add(Me.ScheduleChooserControlUsage)
        Me.PanelSchedule.Controls.Add(Me.LabelSchedule)
        Me.PanelSchedule.Location = New System.Drawing.Point(3, 3)
        Me.PanelSchedule.Name = "PanelSchedule"
        Me.PanelSchedule.Size = New System.Drawing.Size(557, 30)
        Me.PanelSchedule.TabIndex = 28
        '
        'PanelHeatLoss
        '
        Me.PanelHeatLoss.AutoSize = True
        Me.PanelHeatLoss.Controls.Add(Me.HeatLossControl)
        Me.PanelHeatLoss.Controls.Add(Me.LabelHeatLoss)
        Me.PanelHeatLoss.Location = New System.Drawing.Point(3, 39)
        Me.PanelHeatLoss.Name = "PanelHeatLoss"
        Me.PanelHeatLoss.Size = New System.Drawing.Size(557, 44)
        Me.PanelHeatLoss.TabIndex = 28
        '
        'LabelHeatLoss
        '
        Me.LabelHeatLoss.AutoSize = True
        Me.LabelHeatLoss.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHeatLoss.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeatLoss.Location = New System.Drawing.Point(0, 0)
        Me.LabelHeatLoss.Name = "LabelHeatLoss"
        Me.LabelHeatLoss.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.LabelHeatLoss.Size = New System.Drawing.Size(67, 19)
        Me.LabelHeatLoss.TabIndex = 0
        Me.LabelHeatLoss.Text = "Heat Loss"
        '
        'PanelHeatingPlants
        '
        Me.PanelHeatingPlants.AutoSize = True
        Me.PanelHeatingPlants.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelHeatingPlants.Controls.Add(Me.HeatingPlantLoadingsControl)
        Me.PanelHeatingPlants.Location = New System.Drawing.Point(3, 89)
        Me.PanelHeatingPlants.Name = "PanelHeatingPlants"
        Me.PanelHeatingPlants.Size = New System.Drawing.Size(557, 53)
        Me.PanelHeatingPlants.TabIndex = 28
        '
        'PanelDirectConsumption
        '
        Me.PanelDirectConsumption.AutoSize = True
        Me.PanelDirectConsumption.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelDirectConsumption.Controls.Add(Me.FuelUseGridView)
        Me.PanelDirectConsumption.Controls.Add(Me.LabelDirectFuelUse)
        Me.PanelDirectConsumption.Location = New System.Drawing.Point(3, 148)
        Me.PanelDirectConsumption.Name = "PanelDirectConsumption"
        Me.PanelDirectConsumption.Size = New System.Drawing.Size(557, 123)
        Me.PanelDirectConsumption.TabIndex = 28
        '
        'GenericLoadControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.FlowPanel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "GenericLoadControl"
        Me.Size = New System.Drawing.Size(563, 415)
        CType(Me.GenericLoadBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeatingPlantLoadBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeatLosersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FuelUseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FuelUseGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        CType(Me.FuelUseGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowPanel.ResumeLayout(False)
        Me.FlowPanel.PerformLayout()
        Me.PanelSchedule.ResumeLayout(False)
        Me.PanelSchedule.PerformLayout()
        Me.PanelHeatLoss.ResumeLayout(False)
        Me.PanelHeatLoss.PerformLayout()
        Me.PanelHeatingPlants.ResumeLayout(False)
        Me.PanelDirectConsumption.ResumeLayout(False)
        Me.PanelDirectConsumption.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GenericLoadBindingSource As BindingSource
    Protected Friend WithEvents ScheduleChooserControlUsage As ScheduleChooserControl
    Protected Friend WithEvents LabelSchedule As Label
    Friend WithEvents HeatingPlantLoadBindingSource As BindingSource
    Friend WithEvents PlantIDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PlantNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents LoadPercentDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents HeatLosersBindingSource As BindingSource
    Friend WithEvents FuelUseBindingSource As BindingSource
    Friend WithEvents LabelDirectFuelUse As Label
    Friend WithEvents FuelUseGridView As DataGridView
    Friend WithEvents HeatingPlantLoadingsControl As PlantLoadingsControl
    Friend WithEvents HeatLossControl As GenericLoadHeatLossControl
    Friend WithEvents FlowPanel As FlowPanelControl
    Friend WithEvents PanelSchedule As Panel
    Friend WithEvents PanelDirectConsumption As Panel
    Friend WithEvents PanelHeatingPlants As Panel
    Friend WithEvents PanelHeatLoss As Panel
    Friend WithEvents LabelHeatLoss As Label
    Friend WithEvents EfficiencyDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents FuelDataGridViewComboBoxColumn As DataGridViewComboBoxColumn
    Friend WithEvents FuelUseWhenOnDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents FuelUseWhenOffDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Heat_Pct As DataGridViewTextBoxColumn
    Friend WithEvents LocationDataGridViewComboBoxColumn As DataGridViewComboBoxColumn
End Class
