<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleSeasonControl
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
        Me.PanelDates = New System.Windows.Forms.Panel()
        Me.DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelToDate = New System.Windows.Forms.Label()
        Me.LabelFromDate = New System.Windows.Forms.Label()
        Me.BindingSourceSeason = New System.Windows.Forms.BindingSource(Me.components)
        Me.FlowLayoutPanelDays = New System.Windows.Forms.FlowLayoutPanel()
        Me.CheckBoxSelector = New System.Windows.Forms.CheckBox()
        Me.LabelRemainderSeason = New System.Windows.Forms.Label()
        Me.PanelDates.SuspendLayout()
        CType(Me.BindingSourceSeason, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelDates
        '
        Me.PanelDates.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelDates.Controls.Add(Me.DateTimePickerTo)
        Me.PanelDates.Controls.Add(Me.DateTimePickerFrom)
        Me.PanelDates.Controls.Add(Me.LabelToDate)
        Me.PanelDates.Controls.Add(Me.LabelFromDate)
        Me.PanelDates.Location = New System.Drawing.Point(18, 3)
        Me.PanelDates.Name = "PanelDates"
        Me.PanelDates.Size = New System.Drawing.Size(313, 25)
        Me.PanelDates.TabIndex = 1
        '
        'DateTimePickerTo
        '
        Me.DateTimePickerTo.CustomFormat = "MMMM d"
        Me.DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTo.Location = New System.Drawing.Point(190, 2)
        Me.DateTimePickerTo.Name = "DateTimePickerTo"
        Me.DateTimePickerTo.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePickerTo.TabIndex = 3
        '
        'DateTimePickerFrom
        '
        Me.DateTimePickerFrom.CustomFormat = "MMMM d"
        Me.DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFrom.Location = New System.Drawing.Point(40, 2)
        Me.DateTimePickerFrom.Name = "DateTimePickerFrom"
        Me.DateTimePickerFrom.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePickerFrom.TabIndex = 2
        '
        'LabelToDate
        '
        Me.LabelToDate.AutoSize = True
        Me.LabelToDate.Location = New System.Drawing.Point(166, 6)
        Me.LabelToDate.Name = "LabelToDate"
        Me.LabelToDate.Size = New System.Drawing.Size(20, 13)
        Me.LabelToDate.TabIndex = 1
        Me.LabelToDate.Text = "To"
        '
        'LabelFromDate
        '
        Me.LabelFromDate.AutoSize = True
        Me.LabelFromDate.Location = New System.Drawing.Point(4, 6)
        Me.LabelFromDate.Name = "LabelFromDate"
        Me.LabelFromDate.Size = New System.Drawing.Size(30, 13)
        Me.LabelFromDate.TabIndex = 0
        Me.LabelFromDate.Text = "From"
        '
        'BindingSourceSeason
        '
        '
        'FlowLayoutPanelDays
        '
        Me.FlowLayoutPanelDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelDays.AutoScroll = True
        Me.FlowLayoutPanelDays.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanelDays.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelDays.Location = New System.Drawing.Point(18, 32)
        Me.FlowLayoutPanelDays.MinimumSize = New System.Drawing.Size(300, 20)
        Me.FlowLayoutPanelDays.Name = "FlowLayoutPanelDays"
        Me.FlowLayoutPanelDays.Size = New System.Drawing.Size(315, 22)
        Me.FlowLayoutPanelDays.TabIndex = 2
        Me.FlowLayoutPanelDays.WrapContents = False
        '
        'CheckBoxSelector
        '
        Me.CheckBoxSelector.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.CheckBoxSelector.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.CheckBoxSelector.Location = New System.Drawing.Point(0, 0)
        Me.CheckBoxSelector.Name = "CheckBoxSelector"
        Me.CheckBoxSelector.Size = New System.Drawing.Size(15, 57)
        Me.CheckBoxSelector.TabIndex = 12
        Me.CheckBoxSelector.TabStop = False
        Me.CheckBoxSelector.Text = ">"
        Me.CheckBoxSelector.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSelector.UseVisualStyleBackColor = True
        '
        'LabelRemainderSeason
        '
        Me.LabelRemainderSeason.AutoSize = True
        Me.LabelRemainderSeason.Location = New System.Drawing.Point(25, 10)
        Me.LabelRemainderSeason.Name = "LabelRemainderSeason"
        Me.LabelRemainderSeason.Size = New System.Drawing.Size(186, 13)
        Me.LabelRemainderSeason.TabIndex = 13
        Me.LabelRemainderSeason.Text = "All dates not defined by other seasons"
        '
        'ScheduleSeasonControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.CheckBoxSelector)
        Me.Controls.Add(Me.PanelDates)
        Me.Controls.Add(Me.LabelRemainderSeason)
        Me.Controls.Add(Me.FlowLayoutPanelDays)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Name = "ScheduleSeasonControl"
        Me.Size = New System.Drawing.Size(336, 57)
        Me.PanelDates.ResumeLayout(False)
        Me.PanelDates.PerformLayout()
        CType(Me.BindingSourceSeason, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelDates As System.Windows.Forms.Panel
    Friend WithEvents DateTimePickerTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelToDate As System.Windows.Forms.Label
    Friend WithEvents LabelFromDate As System.Windows.Forms.Label
    Friend WithEvents BindingSourceSeason As System.Windows.Forms.BindingSource
    Friend WithEvents FlowLayoutPanelDays As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CheckBoxSelector As System.Windows.Forms.CheckBox
    Friend WithEvents LabelRemainderSeason As System.Windows.Forms.Label

End Class
