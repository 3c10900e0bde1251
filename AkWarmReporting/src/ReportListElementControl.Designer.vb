<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportListElementControl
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
        Me.DataGridViewReportSections = New System.Windows.Forms.DataGridView()
        Me.AkWarmReportSectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelReportDescription = New System.Windows.Forms.Label()
        Me.LabelReportTitle = New System.Windows.Forms.Label()
        Me.IncludedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TitleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewReportSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AkWarmReportSectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewReportSections
        '
        Me.DataGridViewReportSections.AllowUserToAddRows = False
        Me.DataGridViewReportSections.AllowUserToDeleteRows = False
        Me.DataGridViewReportSections.AllowUserToResizeColumns = False
        Me.DataGridViewReportSections.AllowUserToResizeRows = False
        Me.DataGridViewReportSections.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewReportSections.AutoGenerateColumns = False
        Me.DataGridViewReportSections.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewReportSections.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewReportSections.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewReportSections.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridViewReportSections.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewReportSections.ColumnHeadersVisible = False
        Me.DataGridViewReportSections.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IncludedDataGridViewCheckBoxColumn, Me.TitleDataGridViewTextBoxColumn})
        Me.DataGridViewReportSections.DataSource = Me.AkWarmReportSectionBindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewReportSections.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewReportSections.Location = New System.Drawing.Point(23, 39)
        Me.DataGridViewReportSections.Name = "DataGridViewReportSections"
        Me.DataGridViewReportSections.RowHeadersVisible = False
        Me.DataGridViewReportSections.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridViewReportSections.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewReportSections.ShowEditingIcon = False
        Me.DataGridViewReportSections.Size = New System.Drawing.Size(334, 35)
        Me.DataGridViewReportSections.TabIndex = 6
        '
        'AkWarmReportSectionBindingSource
        '
        Me.AkWarmReportSectionBindingSource.DataSource = GetType(AkWarmReportSection)
        '
        'LabelReportDescription
        '
        Me.LabelReportDescription.AutoSize = True
        Me.LabelReportDescription.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReportDescription.Location = New System.Drawing.Point(20, 19)
        Me.LabelReportDescription.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelReportDescription.Name = "LabelReportDescription"
        Me.LabelReportDescription.Size = New System.Drawing.Size(67, 14)
        Me.LabelReportDescription.TabIndex = 5
        Me.LabelReportDescription.Text = "Description"
        '
        'LabelReportTitle
        '
        Me.LabelReportTitle.AutoSize = True
        Me.LabelReportTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReportTitle.Location = New System.Drawing.Point(3, 0)
        Me.LabelReportTitle.Name = "LabelReportTitle"
        Me.LabelReportTitle.Size = New System.Drawing.Size(84, 16)
        Me.LabelReportTitle.TabIndex = 4
        Me.LabelReportTitle.Text = "Report Title"
        '
        'IncludedDataGridViewCheckBoxColumn
        '
        Me.IncludedDataGridViewCheckBoxColumn.DataPropertyName = "Included"
        Me.IncludedDataGridViewCheckBoxColumn.HeaderText = "Included"
        Me.IncludedDataGridViewCheckBoxColumn.Name = "IncludedDataGridViewCheckBoxColumn"
        Me.IncludedDataGridViewCheckBoxColumn.Width = 5
        '
        'TitleDataGridViewTextBoxColumn
        '
        Me.TitleDataGridViewTextBoxColumn.DataPropertyName = "Title"
        Me.TitleDataGridViewTextBoxColumn.HeaderText = "Title"
        Me.TitleDataGridViewTextBoxColumn.Name = "TitleDataGridViewTextBoxColumn"
        Me.TitleDataGridViewTextBoxColumn.ReadOnly = True
        Me.TitleDataGridViewTextBoxColumn.Width = 5
        '
        'ReportListElementControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.DataGridViewReportSections)
        Me.Controls.Add(Me.LabelReportDescription)
        Me.Controls.Add(Me.LabelReportTitle)
        Me.Name = "ReportListElementControl"
        Me.Size = New System.Drawing.Size(360, 77)
        CType(Me.DataGridViewReportSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AkWarmReportSectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewReportSections As System.Windows.Forms.DataGridView
    Friend WithEvents LabelReportDescription As System.Windows.Forms.Label
    Friend WithEvents LabelReportTitle As System.Windows.Forms.Label
    Friend WithEvents AkWarmReportSectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IncludedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TitleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
