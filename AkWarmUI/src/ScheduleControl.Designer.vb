<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleControl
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
        Me.TextBoxScheduleName = New System.Windows.Forms.TextBox()
        Me.LabelScheduleName = New System.Windows.Forms.Label()
        Me.FlowLayoutPanelSeasons = New System.Windows.Forms.FlowLayoutPanel()
        Me.ErrorProviderSchedule = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ButtonAddNewSeason = New System.Windows.Forms.Button()
        CType(Me.ErrorProviderSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxScheduleName
        '
        Me.TextBoxScheduleName.Location = New System.Drawing.Point(105, 5)
        Me.TextBoxScheduleName.MinimumSize = New System.Drawing.Size(200, 10)
        Me.TextBoxScheduleName.Name = "TextBoxScheduleName"
        Me.TextBoxScheduleName.Size = New System.Drawing.Size(313, 22)
        Me.TextBoxScheduleName.TabIndex = 3
        Me.TextBoxScheduleName.Text = "Schedule 1"
        Me.TextBoxScheduleName.WordWrap = False
        '
        'LabelScheduleName
        '
        Me.LabelScheduleName.AutoSize = True
        Me.LabelScheduleName.Location = New System.Drawing.Point(3, 8)
        Me.LabelScheduleName.Name = "LabelScheduleName"
        Me.LabelScheduleName.Size = New System.Drawing.Size(96, 14)
        Me.LabelScheduleName.TabIndex = 8
        Me.LabelScheduleName.Text = "Schedule Name:"
        '
        'FlowLayoutPanelSeasons
        '
        Me.FlowLayoutPanelSeasons.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSeasons.AutoScroll = True
        Me.FlowLayoutPanelSeasons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanelSeasons.Location = New System.Drawing.Point(6, 31)
        Me.FlowLayoutPanelSeasons.MinimumSize = New System.Drawing.Size(200, 200)
        Me.FlowLayoutPanelSeasons.Name = "FlowLayoutPanelSeasons"
        Me.FlowLayoutPanelSeasons.Size = New System.Drawing.Size(616, 427)
        Me.FlowLayoutPanelSeasons.TabIndex = 19
        Me.FlowLayoutPanelSeasons.WrapContents = False
        '
        'ErrorProviderSchedule
        '
        Me.ErrorProviderSchedule.ContainerControl = Me
        '
        'ButtonAddNewSeason
        '
        Me.ButtonAddNewSeason.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddNewSeason.AutoSize = True
        Me.ButtonAddNewSeason.Location = New System.Drawing.Point(442, 3)
        Me.ButtonAddNewSeason.Name = "ButtonAddNewSeason"
        Me.ButtonAddNewSeason.Size = New System.Drawing.Size(180, 24)
        Me.ButtonAddNewSeason.TabIndex = 20
        Me.ButtonAddNewSeason.Text = "Add A Season"
        Me.ButtonAddNewSeason.UseVisualStyleBackColor = True
        '
        'ScheduleControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonAddNewSeason)
        Me.Controls.Add(Me.FlowLayoutPanelSeasons)
        Me.Controls.Add(Me.LabelScheduleName)
        Me.Controls.Add(Me.TextBoxScheduleName)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(625, 0)
        Me.Name = "ScheduleControl"
        Me.Size = New System.Drawing.Size(625, 461)
        CType(Me.ErrorProviderSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxScheduleName As System.Windows.Forms.TextBox
    Friend WithEvents LabelScheduleName As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanelSeasons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ErrorProviderSchedule As System.Windows.Forms.ErrorProvider
    Friend WithEvents ButtonAddNewSeason As System.Windows.Forms.Button

End Class
