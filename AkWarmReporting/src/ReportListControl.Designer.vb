<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportListControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportListControl))
        Me.ButtonPreviewReport = New System.Windows.Forms.Button()
        Me.PanelReports = New System.Windows.Forms.Panel()
        Me.AkWarmReportSectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HelpProviderReportList = New System.Windows.Forms.HelpProvider()
        CType(Me.AkWarmReportSectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonPreviewReport
        '
        Me.ButtonPreviewReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPreviewReport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPreviewReport.Image = CType(resources.GetObject("ButtonPreviewReport.Image"), System.Drawing.Image)
        Me.ButtonPreviewReport.Location = New System.Drawing.Point(382, 447)
        Me.ButtonPreviewReport.Name = "ButtonPreviewReport"
        Me.ButtonPreviewReport.Size = New System.Drawing.Size(221, 54)
        Me.ButtonPreviewReport.TabIndex = 5
        Me.ButtonPreviewReport.Text = "Print Report...   "
        Me.ButtonPreviewReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonPreviewReport.UseVisualStyleBackColor = True
        '
        'PanelReports
        '
        Me.PanelReports.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelReports.AutoScroll = True
        Me.PanelReports.Location = New System.Drawing.Point(0, 0)
        Me.PanelReports.Name = "PanelReports"
        Me.PanelReports.Size = New System.Drawing.Size(869, 441)
        Me.PanelReports.TabIndex = 6
        '
        'AkWarmReportSectionBindingSource
        '
        Me.AkWarmReportSectionBindingSource.DataSource = GetType(AkWarmReportSection)
        '
        'HelpProviderReportList
        '
        Me.HelpProviderReportList.HelpNamespace = "https://helpdocs.example/documentation/"
        '
        'ReportListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelReports)
        Me.Controls.Add(Me.ButtonPreviewReport)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ReportListControl"
        Me.Size = New System.Drawing.Size(869, 504)
        CType(Me.AkWarmReportSectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonPreviewReport As System.Windows.Forms.Button
    Friend WithEvents AkWarmReportSectionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PanelReports As System.Windows.Forms.Panel
    Friend WithEvents HelpProviderReportList As System.Windows.Forms.HelpProvider
End Class
