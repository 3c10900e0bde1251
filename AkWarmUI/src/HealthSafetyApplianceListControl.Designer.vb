<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HealthSafetyApplianceListControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HealthSafetyApplianceListControl))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.HealthSafetyApplianceToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FlowLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.DataGridViewRequiredTests = New System.Windows.Forms.DataGridView()
        Me.LabelRequiredTests = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnComplete = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HealthSafetyApplianceToolStrip.SuspendLayout()
        CType(Me.DataGridViewRequiredTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HealthSafetyApplianceToolStrip
        '
        Me.HealthSafetyApplianceToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.ToolStripSeparator1})
        Me.HealthSafetyApplianceToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.HealthSafetyApplianceToolStrip.Name = "HealthSafetyApplianceToolStrip"
        Me.HealthSafetyApplianceToolStrip.Size = New System.Drawing.Size(1079, 25)
        Me.HealthSafetyApplianceToolStrip.TabIndex = 2
        Me.HealthSafetyApplianceToolStrip.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel1.Text = "Appliances"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(105, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add Appliance"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(116, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete Appliance"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'FlowLayoutPanel
        '
        Me.FlowLayoutPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel.AutoScroll = True
        Me.FlowLayoutPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel.Location = New System.Drawing.Point(0, 27)
        Me.FlowLayoutPanel.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.FlowLayoutPanel.Name = "FlowLayoutPanel"
        Me.FlowLayoutPanel.Size = New System.Drawing.Size(504, 410)
        Me.FlowLayoutPanel.TabIndex = 3
        Me.FlowLayoutPanel.WrapContents = False
        '
        'DataGridViewRequiredTests
        '
        Me.DataGridViewRequiredTests.AllowUserToAddRows = False
        Me.DataGridViewRequiredTests.AllowUserToDeleteRows = False
        Me.DataGridViewRequiredTests.AllowUserToOrderColumns = True
        Me.DataGridViewRequiredTests.AllowUserToResizeColumns = False
        Me.DataGridViewRequiredTests.AllowUserToResizeRows = False
        Me.DataGridViewRequiredTests.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewRequiredTests.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewRequiredTests.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewRequiredTests.ColumnHeadersVisible = False
        Me.DataGridViewRequiredTests.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnComplete, Me.ColumnName})
        Me.DataGridViewRequiredTests.Location = New System.Drawing.Point(512, 42)
        Me.DataGridViewRequiredTests.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DataGridViewRequiredTests.Name = "DataGridViewRequiredTests"
        Me.DataGridViewRequiredTests.ReadOnly = True
        Me.DataGridViewRequiredTests.RowHeadersVisible = False
        Me.DataGridViewRequiredTests.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewRequiredTests.Size = New System.Drawing.Size(563, 395)
        Me.DataGridViewRequiredTests.TabIndex = 4
        '
        'LabelRequiredTests
        '
        Me.LabelRequiredTests.AutoSize = True
        Me.LabelRequiredTests.Location = New System.Drawing.Point(512, 25)
        Me.LabelRequiredTests.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRequiredTests.Name = "LabelRequiredTests"
        Me.LabelRequiredTests.Size = New System.Drawing.Size(117, 14)
        Me.LabelRequiredTests.TabIndex = 5
        Me.LabelRequiredTests.Text = "Required Testing:"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ColumnComplete
        '
        Me.ColumnComplete.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ColumnComplete.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColumnComplete.HeaderText = "X"
        Me.ColumnComplete.Name = "ColumnComplete"
        Me.ColumnComplete.ReadOnly = True
        Me.ColumnComplete.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnComplete.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnComplete.Width = 5
        '
        'ColumnName
        '
        Me.ColumnName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnName.HeaderText = "Name"
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        '
        'HealthSafetyApplianceListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelRequiredTests)
        Me.Controls.Add(Me.DataGridViewRequiredTests)
        Me.Controls.Add(Me.FlowLayoutPanel)
        Me.Controls.Add(Me.HealthSafetyApplianceToolStrip)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "HealthSafetyApplianceListControl"
        Me.Size = New System.Drawing.Size(1079, 440)
        Me.HealthSafetyApplianceToolStrip.ResumeLayout(False)
        Me.HealthSafetyApplianceToolStrip.PerformLayout()
        CType(Me.DataGridViewRequiredTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HealthSafetyApplianceToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FlowLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DataGridViewRequiredTests As System.Windows.Forms.DataGridView
    Friend WithEvents LabelRequiredTests As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnComplete As DataGridViewTextBoxColumn
    Friend WithEvents ColumnName As DataGridViewTextBoxColumn
End Class
