<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlantLoadingsControl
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControlPlants = New System.Windows.Forms.TabControl
        Me.TabPageExisting = New System.Windows.Forms.TabPage
        Me.PanelPlantLoads = New System.Windows.Forms.Panel
        Me.LabelTotal = New System.Windows.Forms.Label
        Me.LabelLoadSum = New System.Windows.Forms.Label
        Me.PlantLoadsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PlantLoadsGridView = New System.Windows.Forms.DataGridView
        Me.PlantNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LoadPercentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPageRetrofit = New System.Windows.Forms.TabPage
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControlPlants.SuspendLayout()
        Me.TabPageExisting.SuspendLayout()
        Me.PanelPlantLoads.SuspendLayout()
        CType(Me.PlantLoadsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlantLoadsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlPlants
        '
        Me.TabControlPlants.Controls.Add(Me.TabPageExisting)
        Me.TabControlPlants.Controls.Add(Me.TabPageRetrofit)
        Me.TabControlPlants.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPlants.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPlants.Name = "TabControlPlants"
        Me.TabControlPlants.SelectedIndex = 0
        Me.TabControlPlants.Size = New System.Drawing.Size(324, 117)
        Me.TabControlPlants.TabIndex = 0
        '
        'TabPageExisting
        '
        Me.TabPageExisting.Controls.Add(Me.PanelPlantLoads)
        Me.TabPageExisting.Location = New System.Drawing.Point(4, 23)
        Me.TabPageExisting.Name = "TabPageExisting"
        Me.TabPageExisting.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExisting.Size = New System.Drawing.Size(316, 90)
        Me.TabPageExisting.TabIndex = 0
        Me.TabPageExisting.Text = "Existing Heating Plants"
        Me.TabPageExisting.UseVisualStyleBackColor = True
        '
        'PanelPlantLoads
        '
        Me.PanelPlantLoads.Controls.Add(Me.LabelTotal)
        Me.PanelPlantLoads.Controls.Add(Me.LabelLoadSum)
        Me.PanelPlantLoads.Controls.Add(Me.PlantLoadsGridView)
        Me.PanelPlantLoads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPlantLoads.Location = New System.Drawing.Point(3, 3)
        Me.PanelPlantLoads.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelPlantLoads.Name = "PanelPlantLoads"
        Me.PanelPlantLoads.Size = New System.Drawing.Size(310, 84)
        Me.PanelPlantLoads.TabIndex = 25
        '
        'LabelTotal
        '
        Me.LabelTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotal.AutoSize = True
        Me.LabelTotal.Location = New System.Drawing.Point(3, 69)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(35, 14)
        Me.LabelTotal.TabIndex = 24
        Me.LabelTotal.Text = "Total"
        '
        'LabelLoadSum
        '
        Me.LabelLoadSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLoadSum.AutoSize = True
        Me.LabelLoadSum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PlantLoadsBindingSource, "ExistingPlantLoadSum", True, System.Windows.Forms.DataSourceUpdateMode.Never, Nothing, "0\%"))
        Me.LabelLoadSum.Location = New System.Drawing.Point(267, 69)
        Me.LabelLoadSum.Name = "LabelLoadSum"
        Me.LabelLoadSum.Size = New System.Drawing.Size(40, 14)
        Me.LabelLoadSum.TabIndex = 23
        Me.LabelLoadSum.Text = "100%"
        Me.LabelLoadSum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PlantLoadsBindingSource
        '
        Me.PlantLoadsBindingSource.AllowNew = False
        Me.PlantLoadsBindingSource.DataSource = GetType(AkWarmCalc.PlantLoadings)
        '
        'PlantLoadsGridView
        '
        Me.PlantLoadsGridView.AllowUserToAddRows = False
        Me.PlantLoadsGridView.AllowUserToDeleteRows = False
        Me.PlantLoadsGridView.AllowUserToResizeColumns = False
        Me.PlantLoadsGridView.AllowUserToResizeRows = False
        Me.PlantLoadsGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlantLoadsGridView.AutoGenerateColumns = False
        Me.PlantLoadsGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.PlantLoadsGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PlantLoadsGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PlantNameDataGridViewTextBoxColumn, Me.LoadPercentDataGridViewTextBoxColumn})
        Me.PlantLoadsGridView.DataMember = "ExistingPlantLoads"
        Me.PlantLoadsGridView.DataSource = Me.PlantLoadsBindingSource
        Me.PlantLoadsGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.PlantLoadsGridView.Location = New System.Drawing.Point(3, 3)
        Me.PlantLoadsGridView.Name = "PlantLoadsGridView"
        Me.PlantLoadsGridView.RowHeadersVisible = False
        Me.PlantLoadsGridView.RowHeadersWidth = 25
        Me.PlantLoadsGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.PlantLoadsGridView.Size = New System.Drawing.Size(304, 63)
        Me.PlantLoadsGridView.TabIndex = 22
        '
        'PlantNameDataGridViewTextBoxColumn
        '
        Me.PlantNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PlantNameDataGridViewTextBoxColumn.DataPropertyName = "PlantName"
        Me.PlantNameDataGridViewTextBoxColumn.HeaderText = "Plant"
        Me.PlantNameDataGridViewTextBoxColumn.Name = "PlantNameDataGridViewTextBoxColumn"
        Me.PlantNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.PlantNameDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'LoadPercentDataGridViewTextBoxColumn
        '
        Me.LoadPercentDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LoadPercentDataGridViewTextBoxColumn.DataPropertyName = "LoadPercent"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "0\%"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.LoadPercentDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.LoadPercentDataGridViewTextBoxColumn.HeaderText = "% of Load"
        Me.LoadPercentDataGridViewTextBoxColumn.MaxInputLength = 6
        Me.LoadPercentDataGridViewTextBoxColumn.Name = "LoadPercentDataGridViewTextBoxColumn"
        Me.LoadPercentDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LoadPercentDataGridViewTextBoxColumn.ToolTipText = "Percentage of the load that is served by this plant."
        Me.LoadPercentDataGridViewTextBoxColumn.Width = 89
        '
        'TabPageRetrofit
        '
        Me.TabPageRetrofit.Location = New System.Drawing.Point(4, 23)
        Me.TabPageRetrofit.Name = "TabPageRetrofit"
        Me.TabPageRetrofit.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRetrofit.Size = New System.Drawing.Size(316, 90)
        Me.TabPageRetrofit.TabIndex = 1
        Me.TabPageRetrofit.Text = "Retrofit Heating Plants"
        Me.TabPageRetrofit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "PlantName"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Plant"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "LoadPercent"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "0\%"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "% of Load"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Percentage of the load that is served by this plant."
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "PlantName"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Plant"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "LoadPercent"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "0\%"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "% of Load"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Percentage of the load that is served by this plant."
        '
        'PlantLoadingsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControlPlants)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "PlantLoadingsControl"
        Me.Size = New System.Drawing.Size(324, 117)
        Me.TabControlPlants.ResumeLayout(False)
        Me.TabPageExisting.ResumeLayout(False)
        Me.PanelPlantLoads.ResumeLayout(False)
        Me.PanelPlantLoads.PerformLayout()
        CType(Me.PlantLoadsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlantLoadsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlPlants As System.Windows.Forms.TabControl
    Friend WithEvents TabPageExisting As System.Windows.Forms.TabPage
    Friend WithEvents LabelLoadSum As System.Windows.Forms.Label
    Friend WithEvents PlantLoadsGridView As System.Windows.Forms.DataGridView
    Friend WithEvents PlantLoadsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LabelTotal As System.Windows.Forms.Label
    Friend WithEvents PlantNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LoadPercentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageRetrofit As System.Windows.Forms.TabPage
    Friend WithEvents PanelPlantLoads As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
