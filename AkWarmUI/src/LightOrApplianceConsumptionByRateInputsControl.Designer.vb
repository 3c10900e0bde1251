<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LightOrApplianceConsumptionByRateInputsControl
    Inherits AkWarmUI.BaseUserControl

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
        Me.components = New System.ComponentModel.Container
        Me.DataGridViewConsumptionDetails = New System.Windows.Forms.DataGridView
        Me.ColumnCommodity = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ColumnConsumptionPerTimePeriod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnConsumptionWhenOff = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnUnits = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindingToLightOrApplianceConsumption = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelTimePeriod = New System.Windows.Forms.Label
        Me.ComboBoxTimePeriod = New System.Windows.Forms.ComboBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumericTextBoxHoursOnPerTimePeriod = New AkWarmUI.NumericTextBox
        Me.LabelHoursOnPerTimePeriod = New System.Windows.Forms.Label
        CType(Me.DataGridViewConsumptionDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToLightOrApplianceConsumption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewConsumptionDetails
        '
        Me.DataGridViewConsumptionDetails.AllowUserToResizeRows = False
        Me.DataGridViewConsumptionDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewConsumptionDetails.AutoGenerateColumns = False
        Me.DataGridViewConsumptionDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewConsumptionDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnCommodity, Me.ColumnConsumptionPerTimePeriod, Me.ColumnConsumptionWhenOff, Me.ColumnUnits})
        Me.DataGridViewConsumptionDetails.DataSource = Me.BindingToLightOrApplianceConsumption
        Me.DataGridViewConsumptionDetails.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewConsumptionDetails.Location = New System.Drawing.Point(0, 59)
        Me.DataGridViewConsumptionDetails.Name = "DataGridViewConsumptionDetails"
        Me.DataGridViewConsumptionDetails.RowHeadersWidth = 25
        Me.DataGridViewConsumptionDetails.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewConsumptionDetails.Size = New System.Drawing.Size(408, 183)
        Me.DataGridViewConsumptionDetails.TabIndex = 4
        Me.DataGridViewConsumptionDetails.VirtualMode = True
        '
        'ColumnCommodity
        '
        Me.ColumnCommodity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnCommodity.DataPropertyName = "CommodityType"
        Me.ColumnCommodity.HeaderText = "Commodity"
        Me.ColumnCommodity.MinimumWidth = 80
        Me.ColumnCommodity.Name = "ColumnCommodity"
        Me.ColumnCommodity.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnCommodity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ColumnConsumptionPerTimePeriod
        '
        Me.ColumnConsumptionPerTimePeriod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnConsumptionPerTimePeriod.DataPropertyName = "ConsumptionWhenOn"
        Me.ColumnConsumptionPerTimePeriod.HeaderText = "Consumption When On"
        Me.ColumnConsumptionPerTimePeriod.Name = "ColumnConsumptionPerTimePeriod"
        Me.ColumnConsumptionPerTimePeriod.Width = 132
        '
        'ColumnConsumptionWhenOff
        '
        Me.ColumnConsumptionWhenOff.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnConsumptionWhenOff.DataPropertyName = "ConsumptionWhenOff"
        Me.ColumnConsumptionWhenOff.HeaderText = "Consumption When Off"
        Me.ColumnConsumptionWhenOff.Name = "ColumnConsumptionWhenOff"
        Me.ColumnConsumptionWhenOff.Width = 132
        '
        'ColumnUnits
        '
        Me.ColumnUnits.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnUnits.HeaderText = "Units"
        Me.ColumnUnits.Name = "ColumnUnits"
        Me.ColumnUnits.ReadOnly = True
        Me.ColumnUnits.Width = 59
        '
        'BindingToLightOrApplianceConsumption
        '
        Me.BindingToLightOrApplianceConsumption.DataSource = GetType(AkWarmCalc.LightOrApplianceConsumptionByRate)
        '
        'LabelTimePeriod
        '
        Me.LabelTimePeriod.AutoSize = True
        Me.LabelTimePeriod.Location = New System.Drawing.Point(3, 6)
        Me.LabelTimePeriod.Name = "LabelTimePeriod"
        Me.LabelTimePeriod.Size = New System.Drawing.Size(76, 14)
        Me.LabelTimePeriod.TabIndex = 0
        Me.LabelTimePeriod.Text = "Time Period:"
        '
        'ComboBoxTimePeriod
        '
        Me.ComboBoxTimePeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTimePeriod.FormattingEnabled = True
        Me.ComboBoxTimePeriod.Location = New System.Drawing.Point(85, 3)
        Me.ComboBoxTimePeriod.Name = "ComboBoxTimePeriod"
        Me.ComboBoxTimePeriod.Size = New System.Drawing.Size(147, 22)
        Me.ComboBoxTimePeriod.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Annual Consumption"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Units"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.HeaderText = "Units"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'NumericTextBoxHoursOnPerTimePeriod
        '
        Me.NumericTextBoxHoursOnPerTimePeriod.AllowDecimal = True
        Me.NumericTextBoxHoursOnPerTimePeriod.AllowNegative = False
        Me.NumericTextBoxHoursOnPerTimePeriod.FormatString = ""
        Me.NumericTextBoxHoursOnPerTimePeriod.Location = New System.Drawing.Point(168, 31)
        Me.NumericTextBoxHoursOnPerTimePeriod.Name = "NumericTextBoxHoursOnPerTimePeriod"
        Me.NumericTextBoxHoursOnPerTimePeriod.Size = New System.Drawing.Size(111, 22)
        Me.NumericTextBoxHoursOnPerTimePeriod.TabIndex = 3
        Me.NumericTextBoxHoursOnPerTimePeriod.Text = "0"
        Me.NumericTextBoxHoursOnPerTimePeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHoursOnPerTimePeriod.Value = 0
        '
        'LabelHoursOnPerTimePeriod
        '
        Me.LabelHoursOnPerTimePeriod.AutoSize = True
        Me.LabelHoursOnPerTimePeriod.Location = New System.Drawing.Point(3, 34)
        Me.LabelHoursOnPerTimePeriod.Name = "LabelHoursOnPerTimePeriod"
        Me.LabelHoursOnPerTimePeriod.Size = New System.Drawing.Size(159, 14)
        Me.LabelHoursOnPerTimePeriod.TabIndex = 2
        Me.LabelHoursOnPerTimePeriod.Text = "Hours 'On' Per Time Period:"
        '
        'LightOrApplianceConsumptionByRateInputsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelHoursOnPerTimePeriod)
        Me.Controls.Add(Me.NumericTextBoxHoursOnPerTimePeriod)
        Me.Controls.Add(Me.ComboBoxTimePeriod)
        Me.Controls.Add(Me.LabelTimePeriod)
        Me.Controls.Add(Me.DataGridViewConsumptionDetails)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "LightOrApplianceConsumptionByRateInputsControl"
        Me.Size = New System.Drawing.Size(408, 242)
        CType(Me.DataGridViewConsumptionDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToLightOrApplianceConsumption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewConsumptionDetails As System.Windows.Forms.DataGridView
    Friend WithEvents BindingToLightOrApplianceConsumption As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnConsumption As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelTimePeriod As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTimePeriod As System.Windows.Forms.ComboBox
    Friend WithEvents NumericTextBoxHoursOnPerTimePeriod As AkWarmUI.NumericTextBox
    Friend WithEvents LabelHoursOnPerTimePeriod As System.Windows.Forms.Label
    Friend WithEvents ColumnCommodity As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColumnConsumptionPerTimePeriod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnConsumptionWhenOff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnUnits As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
