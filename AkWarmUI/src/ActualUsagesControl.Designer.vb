<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActualUsagesControl
    Inherits System.Windows.Forms.UserControl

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBoxCommodity = New System.Windows.Forms.ComboBox()
        Me.Button_ImportData = New System.Windows.Forms.Button()
        Me.DataGridViewUsages = New System.Windows.Forms.DataGridView()
        Me.ReadDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsageQuantityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsEstimatedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IsInvalidDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NotesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActualUsagesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Button_ExportData = New System.Windows.Forms.Button()
        Me.ButtonTest = New System.Windows.Forms.Button()
        Me.LabelUOM = New System.Windows.Forms.Label()
        CType(Me.DataGridViewUsages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualUsagesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxCommodity
        '
        Me.ComboBoxCommodity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCommodity.FormattingEnabled = True
        Me.ComboBoxCommodity.Location = New System.Drawing.Point(3, 3)
        Me.ComboBoxCommodity.Name = "ComboBoxCommodity"
        Me.ComboBoxCommodity.Size = New System.Drawing.Size(202, 21)
        Me.ComboBoxCommodity.TabIndex = 0
        '
        'Button_ImportData
        '
        Me.Button_ImportData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ImportData.AutoSize = True
        Me.Button_ImportData.Location = New System.Drawing.Point(316, 2)
        Me.Button_ImportData.Name = "Button_ImportData"
        Me.Button_ImportData.Size = New System.Drawing.Size(82, 23)
        Me.Button_ImportData.TabIndex = 1
        Me.Button_ImportData.Text = "Import..."
        Me.Button_ImportData.UseVisualStyleBackColor = True
        '
        'DataGridViewUsages
        '
        Me.DataGridViewUsages.AutoGenerateColumns = False
        Me.DataGridViewUsages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewUsages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReadDateDataGridViewTextBoxColumn, Me.UsageQuantityDataGridViewTextBoxColumn, Me.CostDataGridViewTextBoxColumn, Me.IsEstimatedDataGridViewCheckBoxColumn, Me.IsInvalidDataGridViewCheckBoxColumn, Me.NotesDataGridViewTextBoxColumn})
        Me.DataGridViewUsages.DataSource = Me.ActualUsagesBindingSource
        Me.DataGridViewUsages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewUsages.Location = New System.Drawing.Point(0, 28)
        Me.DataGridViewUsages.Name = "DataGridViewUsages"
        Me.DataGridViewUsages.Size = New System.Drawing.Size(605, 400)
        Me.DataGridViewUsages.TabIndex = 2
        '
        'ReadDateDataGridViewTextBoxColumn
        '
        Me.ReadDateDataGridViewTextBoxColumn.DataPropertyName = "ReadDate"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.ReadDateDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.ReadDateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.ReadDateDataGridViewTextBoxColumn.Name = "ReadDateDataGridViewTextBoxColumn"
        Me.ReadDateDataGridViewTextBoxColumn.Width = 55
        '
        'UsageQuantityDataGridViewTextBoxColumn
        '
        Me.UsageQuantityDataGridViewTextBoxColumn.DataPropertyName = "UsageQuantity"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.UsageQuantityDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.UsageQuantityDataGridViewTextBoxColumn.HeaderText = "Quantity"
        Me.UsageQuantityDataGridViewTextBoxColumn.Name = "UsageQuantityDataGridViewTextBoxColumn"
        Me.UsageQuantityDataGridViewTextBoxColumn.Width = 71
        '
        'CostDataGridViewTextBoxColumn
        '
        Me.CostDataGridViewTextBoxColumn.DataPropertyName = "Cost"
        DataGridViewCellStyle3.Format = "C2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.CostDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.CostDataGridViewTextBoxColumn.HeaderText = "Cost"
        Me.CostDataGridViewTextBoxColumn.Name = "CostDataGridViewTextBoxColumn"
        Me.CostDataGridViewTextBoxColumn.Width = 53
        '
        'IsEstimatedDataGridViewCheckBoxColumn
        '
        Me.IsEstimatedDataGridViewCheckBoxColumn.DataPropertyName = "IsEstimated"
        Me.IsEstimatedDataGridViewCheckBoxColumn.HeaderText = "Estimated"
        Me.IsEstimatedDataGridViewCheckBoxColumn.Name = "IsEstimatedDataGridViewCheckBoxColumn"
        Me.IsEstimatedDataGridViewCheckBoxColumn.Width = 59
        '
        'IsInvalidDataGridViewCheckBoxColumn
        '
        Me.IsInvalidDataGridViewCheckBoxColumn.DataPropertyName = "IsInvalid"
        Me.IsInvalidDataGridViewCheckBoxColumn.HeaderText = "Invalid"
        Me.IsInvalidDataGridViewCheckBoxColumn.Name = "IsInvalidDataGridViewCheckBoxColumn"
        Me.IsInvalidDataGridViewCheckBoxColumn.Width = 44
        '
        'NotesDataGridViewTextBoxColumn
        '
        Me.NotesDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NotesDataGridViewTextBoxColumn.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn.Name = "NotesDataGridViewTextBoxColumn"
        '
        'ActualUsagesBindingSource
        '
        Me.ActualUsagesBindingSource.DataSource = GetType(AkWarmCalc.ActualUsages)
        '
        'PanelHeader
        '
        Me.PanelHeader.AutoSize = True
        Me.PanelHeader.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelHeader.Controls.Add(Me.Button_ExportData)
        Me.PanelHeader.Controls.Add(Me.ButtonTest)
        Me.PanelHeader.Controls.Add(Me.LabelUOM)
        Me.PanelHeader.Controls.Add(Me.ComboBoxCommodity)
        Me.PanelHeader.Controls.Add(Me.Button_ImportData)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(605, 28)
        Me.PanelHeader.TabIndex = 3
        '
        'Button_ExportData
        '
        Me.Button_ExportData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ExportData.AutoSize = True
        Me.Button_ExportData.Location = New System.Drawing.Point(520, 2)
        Me.Button_ExportData.Name = "Button_ExportData"
        Me.Button_ExportData.Size = New System.Drawing.Size(82, 23)
        Me.Button_ExportData.TabIndex = 4
        Me.Button_ExportData.Text = "Export..."
        Me.Button_ExportData.UseVisualStyleBackColor = True
        '
        'ButtonTest
        '
        Me.ButtonTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonTest.AutoSize = True
        Me.ButtonTest.Location = New System.Drawing.Point(404, 2)
        Me.ButtonTest.Name = "ButtonTest"
        Me.ButtonTest.Size = New System.Drawing.Size(110, 23)
        Me.ButtonTest.TabIndex = 3
        Me.ButtonTest.Text = "Test Regression..."
        Me.ButtonTest.UseVisualStyleBackColor = True
        '
        'LabelUOM
        '
        Me.LabelUOM.AutoSize = True
        Me.LabelUOM.Location = New System.Drawing.Point(211, 6)
        Me.LabelUOM.Name = "LabelUOM"
        Me.LabelUOM.Size = New System.Drawing.Size(31, 13)
        Me.LabelUOM.TabIndex = 2
        Me.LabelUOM.Text = "Units"
        '
        'ActualUsagesControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DataGridViewUsages)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "ActualUsagesControl"
        Me.Size = New System.Drawing.Size(605, 428)
        Me.DataGridViewUsages.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        CType(Me.DataGridViewUsages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualUsagesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxCommodity As System.Windows.Forms.ComboBox
    Friend WithEvents Button_ImportData As System.Windows.Forms.Button
    Friend WithEvents DataGridViewUsages As System.Windows.Forms.DataGridView
    Friend WithEvents ActualUsagesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ReadDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsageQuantityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsEstimatedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IsInvalidDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel

    Friend WithEvents ButtonTest As System.Windows.Forms.Button
    Friend WithEvents LabelUOM As System.Windows.Forms.Label
    Friend WithEvents Button_ExportData As System.Windows.Forms.Button

End Class
