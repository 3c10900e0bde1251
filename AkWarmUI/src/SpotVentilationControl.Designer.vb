<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpotVentilationControl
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewSpotVentilation = New System.Windows.Forms.DataGridView()
        Me.BindingSourceSpot = New System.Windows.Forms.BindingSource(Me.components)
        Me.LocationDataGridViewColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.HasFanDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Use = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TestedCFM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalculatedACH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewSpotVentilation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceSpot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewSpotVentilation
        '
        Me.DataGridViewSpotVentilation.AllowUserToResizeRows = False
        Me.DataGridViewSpotVentilation.AutoGenerateColumns = False
        Me.DataGridViewSpotVentilation.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewSpotVentilation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewSpotVentilation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSpotVentilation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LocationDataGridViewColumn, Me.HasFanDataGridViewCheckBoxColumn, Me.Use, Me.TestedCFM, Me.CalculatedACH, Me.NotesDataGridViewTextBoxColumn})
        Me.DataGridViewSpotVentilation.DataSource = Me.BindingSourceSpot
        Me.DataGridViewSpotVentilation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewSpotVentilation.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewSpotVentilation.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewSpotVentilation.Name = "DataGridViewSpotVentilation"
        Me.DataGridViewSpotVentilation.RowHeadersWidth = 25
        Me.DataGridViewSpotVentilation.Size = New System.Drawing.Size(464, 153)
        Me.DataGridViewSpotVentilation.TabIndex = 0
        '
        'BindingSourceSpot
        '
        Me.BindingSourceSpot.DataSource = GetType(AkWarmCalc.SpotVentilationList)
        '
        'LocationDataGridViewColumn
        '
        Me.LocationDataGridViewColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LocationDataGridViewColumn.DataPropertyName = "Location"
        Me.LocationDataGridViewColumn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LocationDataGridViewColumn.HeaderText = "Location"
        Me.LocationDataGridViewColumn.Name = "LocationDataGridViewColumn"
        Me.LocationDataGridViewColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationDataGridViewColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.LocationDataGridViewColumn.Width = 78
        '
        'HasFanDataGridViewCheckBoxColumn
        '
        Me.HasFanDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.HasFanDataGridViewCheckBoxColumn.DataPropertyName = "HasFan"
        Me.HasFanDataGridViewCheckBoxColumn.HeaderText = "Has Fan?"
        Me.HasFanDataGridViewCheckBoxColumn.Name = "HasFanDataGridViewCheckBoxColumn"
        Me.HasFanDataGridViewCheckBoxColumn.ToolTipText = "Does this space have a fan?"
        Me.HasFanDataGridViewCheckBoxColumn.Visible = False
        Me.HasFanDataGridViewCheckBoxColumn.Width = 61
        '
        'Use
        '
        Me.Use.DataPropertyName = "Use"
        Me.Use.HeaderText = "Use"
        Me.Use.Name = "Use"
        Me.Use.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Use.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Use.ToolTipText = "Intermittent or Continuous Use?"
        '
        'TestedCFM
        '
        Me.TestedCFM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.TestedCFM.DataPropertyName = "TestedCFM"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TestedCFM.DefaultCellStyle = DataGridViewCellStyle7
        Me.TestedCFM.HeaderText = "Tested CFM"
        Me.TestedCFM.Name = "TestedCFM"
        Me.TestedCFM.ToolTipText = "Tested ventilation rate (cubic feet per minute)"
        Me.TestedCFM.Width = 97
        '
        'CalculatedACH
        '
        Me.CalculatedACH.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CalculatedACH.DataPropertyName = "CalculatedACH"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CalculatedACH.DefaultCellStyle = DataGridViewCellStyle8
        Me.CalculatedACH.HeaderText = "ACH"
        Me.CalculatedACH.Name = "CalculatedACH"
        Me.CalculatedACH.ToolTipText = "Calculated Air Changes per Hour (optional)"
        Me.CalculatedACH.Width = 55
        '
        'NotesDataGridViewTextBoxColumn
        '
        Me.NotesDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NotesDataGridViewTextBoxColumn.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn.MinimumWidth = 150
        Me.NotesDataGridViewTextBoxColumn.Name = "NotesDataGridViewTextBoxColumn"
        '
        'SpotVentilationControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DataGridViewSpotVentilation)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SpotVentilationControl"
        Me.Size = New System.Drawing.Size(464, 153)
        CType(Me.DataGridViewSpotVentilation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceSpot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BindingSourceSpot As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewSpotVentilation As System.Windows.Forms.DataGridView
    Friend WithEvents TestedCFMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationDataGridViewColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents HasFanDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Use As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TestedCFM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalculatedACH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
