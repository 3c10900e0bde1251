<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenewableHeatProducerControl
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
        Me.ButtonAttachments = New System.Windows.Forms.Button()
        Me.MonthArrayControlElectricConsumption = New AkWarmUI.MonthArrayControl()
        Me.MonthArrayControlSpaceHeat = New AkWarmUI.MonthArrayControl()
        Me.PanelHeatSource = New System.Windows.Forms.Panel()
        Me.ComboBoxStatus = New System.Windows.Forms.ComboBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.PanelCost = New System.Windows.Forms.Panel()
        Me.NumericTextBoxEstimatedCost = New AkWarmUI.NumericTextBox()
        Me.LabelEstimatedCost = New System.Windows.Forms.Label()
        Me.TextBoxSystemDescription = New System.Windows.Forms.TextBox()
        Me.RenewableHeatProducerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelSystemDescription = New System.Windows.Forms.Label()
        Me.LabelHeatSource = New System.Windows.Forms.Label()
        Me.ComboBoxHeatSource = New System.Windows.Forms.ComboBox()
        Me.GroupBoxModelInfo = New System.Windows.Forms.GroupBox()
        Me.ButtonModelNotesPopup = New System.Windows.Forms.Button()
        Me.TextBoxNotes = New System.Windows.Forms.TextBox()
        Me.LabelNotes = New System.Windows.Forms.Label()
        Me.ComboBoxSoftwareUsed = New System.Windows.Forms.ComboBox()
        Me.LabelSoftwareUsed = New System.Windows.Forms.Label()
        Me.MonthArrayControlDHWHeat = New AkWarmUI.MonthArrayControl()
        Me.PanelHeatSource.SuspendLayout()
        Me.PanelCost.SuspendLayout()
        CType(Me.RenewableHeatProducerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxModelInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonAttachments
        '
        Me.ButtonAttachments.AutoSize = True
        Me.ButtonAttachments.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonAttachments.Location = New System.Drawing.Point(332, 19)
        Me.ButtonAttachments.Name = "ButtonAttachments"
        Me.ButtonAttachments.Size = New System.Drawing.Size(134, 23)
        Me.ButtonAttachments.TabIndex = 2
        Me.ButtonAttachments.Tag = "ErrorProvider:SupportingDocuments"
        Me.ButtonAttachments.Text = "Supporting Documents..."
        Me.ButtonAttachments.UseVisualStyleBackColor = True
        '
        'MonthArrayControlElectricConsumption
        '
        Me.MonthArrayControlElectricConsumption.AllowDecimal = True
        Me.MonthArrayControlElectricConsumption.AllowNegative = False
        Me.MonthArrayControlElectricConsumption.AllowNull = False
        Me.MonthArrayControlElectricConsumption.Caption = "Electrical Consumption (kWh):"
        Me.MonthArrayControlElectricConsumption.CaptionWidth = 180
        Me.MonthArrayControlElectricConsumption.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthArrayControlElectricConsumption.FormatString = ""
        Me.MonthArrayControlElectricConsumption.Location = New System.Drawing.Point(0, 133)
        Me.MonthArrayControlElectricConsumption.MinimumSize = New System.Drawing.Size(475, 0)
        Me.MonthArrayControlElectricConsumption.Name = "MonthArrayControlElectricConsumption"
        Me.MonthArrayControlElectricConsumption.ShowMonthLabels = False
        Me.MonthArrayControlElectricConsumption.ShowTotalsColumn = True
        Me.MonthArrayControlElectricConsumption.Size = New System.Drawing.Size(846, 27)
        Me.MonthArrayControlElectricConsumption.TabIndex = 3
        '
        'MonthArrayControlSpaceHeat
        '
        Me.MonthArrayControlSpaceHeat.AllowDecimal = True
        Me.MonthArrayControlSpaceHeat.AllowNegative = False
        Me.MonthArrayControlSpaceHeat.AllowNull = False
        Me.MonthArrayControlSpaceHeat.Caption = "Usable Heat for Space (kWh):"
        Me.MonthArrayControlSpaceHeat.CaptionWidth = 180
        Me.MonthArrayControlSpaceHeat.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthArrayControlSpaceHeat.FormatString = ""
        Me.MonthArrayControlSpaceHeat.Location = New System.Drawing.Point(0, 56)
        Me.MonthArrayControlSpaceHeat.MinimumSize = New System.Drawing.Size(475, 0)
        Me.MonthArrayControlSpaceHeat.Name = "MonthArrayControlSpaceHeat"
        Me.MonthArrayControlSpaceHeat.ShowMonthLabels = True
        Me.MonthArrayControlSpaceHeat.ShowTotalsColumn = True
        Me.MonthArrayControlSpaceHeat.Size = New System.Drawing.Size(846, 50)
        Me.MonthArrayControlSpaceHeat.TabIndex = 1
        '
        'PanelHeatSource
        '
        Me.PanelHeatSource.AutoSize = True
        Me.PanelHeatSource.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelHeatSource.Controls.Add(Me.ComboBoxStatus)
        Me.PanelHeatSource.Controls.Add(Me.LabelStatus)
        Me.PanelHeatSource.Controls.Add(Me.PanelCost)
        Me.PanelHeatSource.Controls.Add(Me.TextBoxSystemDescription)
        Me.PanelHeatSource.Controls.Add(Me.LabelSystemDescription)
        Me.PanelHeatSource.Controls.Add(Me.LabelHeatSource)
        Me.PanelHeatSource.Controls.Add(Me.ComboBoxHeatSource)
        Me.PanelHeatSource.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeatSource.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeatSource.Name = "PanelHeatSource"
        Me.PanelHeatSource.Size = New System.Drawing.Size(846, 56)
        Me.PanelHeatSource.TabIndex = 0
        '
        'ComboBoxStatus
        '
        Me.ComboBoxStatus.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RenewableHeatProducerBindingSource, "Status", True))
        Me.ComboBoxStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStatus.FormattingEnabled = True
        Me.ComboBoxStatus.Location = New System.Drawing.Point(319, 6)
        Me.ComboBoxStatus.Name = "ComboBoxStatus"
        Me.ComboBoxStatus.Size = New System.Drawing.Size(147, 21)
        Me.ComboBoxStatus.TabIndex = 9
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(273, 9)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(40, 13)
        Me.LabelStatus.TabIndex = 8
        Me.LabelStatus.Text = "Status:"
        '
        'PanelCost
        '
        Me.PanelCost.AutoSize = True
        Me.PanelCost.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelCost.Controls.Add(Me.NumericTextBoxEstimatedCost)
        Me.PanelCost.Controls.Add(Me.LabelEstimatedCost)
        Me.PanelCost.Location = New System.Drawing.Point(474, 2)
        Me.PanelCost.Name = "PanelCost"
        Me.PanelCost.Size = New System.Drawing.Size(189, 27)
        Me.PanelCost.TabIndex = 10
        '
        'NumericTextBoxEstimatedCost
        '
        Me.NumericTextBoxEstimatedCost.AllowDecimal = True
        Me.NumericTextBoxEstimatedCost.AllowNegative = True
        Me.NumericTextBoxEstimatedCost.AllowNull = False
        Me.NumericTextBoxEstimatedCost.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.RenewableHeatProducerBindingSource, "EstimatedCost", True))
        Me.NumericTextBoxEstimatedCost.FormatString = "$#,##0"
        Me.NumericTextBoxEstimatedCost.Location = New System.Drawing.Point(89, 4)
        Me.NumericTextBoxEstimatedCost.Margin = New System.Windows.Forms.Padding(3, 3, 30, 3)
        Me.NumericTextBoxEstimatedCost.Name = "NumericTextBoxEstimatedCost"
        Me.NumericTextBoxEstimatedCost.Size = New System.Drawing.Size(70, 20)
        Me.NumericTextBoxEstimatedCost.TabIndex = 1
        Me.NumericTextBoxEstimatedCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxEstimatedCost.Value = Nothing
        '
        'LabelEstimatedCost
        '
        Me.LabelEstimatedCost.AutoSize = True
        Me.LabelEstimatedCost.Location = New System.Drawing.Point(3, 7)
        Me.LabelEstimatedCost.Name = "LabelEstimatedCost"
        Me.LabelEstimatedCost.Size = New System.Drawing.Size(80, 13)
        Me.LabelEstimatedCost.TabIndex = 0
        Me.LabelEstimatedCost.Text = "Estimated Cost:"
        '
        'TextBoxSystemDescription
        '
        Me.TextBoxSystemDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSystemDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RenewableHeatProducerBindingSource, "SystemDescription", True))
        Me.TextBoxSystemDescription.Location = New System.Drawing.Point(47, 33)
        Me.TextBoxSystemDescription.Name = "TextBoxSystemDescription"
        Me.TextBoxSystemDescription.Size = New System.Drawing.Size(777, 20)
        Me.TextBoxSystemDescription.TabIndex = 5
        '
        'RenewableHeatProducerBindingSource
        '
        Me.RenewableHeatProducerBindingSource.DataSource = GetType(AkWarmCalc.RenewableHeatProducer)
        '
        'LabelSystemDescription
        '
        Me.LabelSystemDescription.AutoSize = True
        Me.LabelSystemDescription.Location = New System.Drawing.Point(3, 36)
        Me.LabelSystemDescription.Name = "LabelSystemDescription"
        Me.LabelSystemDescription.Size = New System.Drawing.Size(38, 13)
        Me.LabelSystemDescription.TabIndex = 4
        Me.LabelSystemDescription.Text = "Name:"
        '
        'LabelHeatSource
        '
        Me.LabelHeatSource.AutoSize = True
        Me.LabelHeatSource.Location = New System.Drawing.Point(3, 9)
        Me.LabelHeatSource.Name = "LabelHeatSource"
        Me.LabelHeatSource.Size = New System.Drawing.Size(70, 13)
        Me.LabelHeatSource.TabIndex = 0
        Me.LabelHeatSource.Text = "Heat Source:"
        '
        'ComboBoxHeatSource
        '
        Me.ComboBoxHeatSource.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RenewableHeatProducerBindingSource, "ProducerType", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxHeatSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHeatSource.FormattingEnabled = True
        Me.ComboBoxHeatSource.Location = New System.Drawing.Point(79, 6)
        Me.ComboBoxHeatSource.Name = "ComboBoxHeatSource"
        Me.ComboBoxHeatSource.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxHeatSource.TabIndex = 1
        '
        'GroupBoxModelInfo
        '
        Me.GroupBoxModelInfo.Controls.Add(Me.ButtonModelNotesPopup)
        Me.GroupBoxModelInfo.Controls.Add(Me.TextBoxNotes)
        Me.GroupBoxModelInfo.Controls.Add(Me.LabelNotes)
        Me.GroupBoxModelInfo.Controls.Add(Me.ComboBoxSoftwareUsed)
        Me.GroupBoxModelInfo.Controls.Add(Me.LabelSoftwareUsed)
        Me.GroupBoxModelInfo.Controls.Add(Me.ButtonAttachments)
        Me.GroupBoxModelInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxModelInfo.Location = New System.Drawing.Point(0, 160)
        Me.GroupBoxModelInfo.Name = "GroupBoxModelInfo"
        Me.GroupBoxModelInfo.Size = New System.Drawing.Size(846, 78)
        Me.GroupBoxModelInfo.TabIndex = 4
        Me.GroupBoxModelInfo.TabStop = False
        Me.GroupBoxModelInfo.Text = "External Modeling Software"
        '
        'ButtonModelNotesPopup
        '
        Me.ButtonModelNotesPopup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonModelNotesPopup.AutoSize = True
        Me.ButtonModelNotesPopup.Location = New System.Drawing.Point(787, 46)
        Me.ButtonModelNotesPopup.Name = "ButtonModelNotesPopup"
        Me.ButtonModelNotesPopup.Size = New System.Drawing.Size(53, 23)
        Me.ButtonModelNotesPopup.TabIndex = 5
        Me.ButtonModelNotesPopup.Text = "More ..."
        Me.ButtonModelNotesPopup.UseVisualStyleBackColor = True
        '
        'TextBoxNotes
        '
        Me.TextBoxNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RenewableHeatProducerBindingSource, "ModelingNotes", True))
        Me.TextBoxNotes.Location = New System.Drawing.Point(50, 46)
        Me.TextBoxNotes.Name = "TextBoxNotes"
        Me.TextBoxNotes.Size = New System.Drawing.Size(731, 20)
        Me.TextBoxNotes.TabIndex = 4
        '
        'LabelNotes
        '
        Me.LabelNotes.AutoSize = True
        Me.LabelNotes.Location = New System.Drawing.Point(6, 49)
        Me.LabelNotes.Name = "LabelNotes"
        Me.LabelNotes.Size = New System.Drawing.Size(38, 13)
        Me.LabelNotes.TabIndex = 3
        Me.LabelNotes.Text = "Notes:"
        '
        'ComboBoxSoftwareUsed
        '
        Me.ComboBoxSoftwareUsed.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RenewableHeatProducerBindingSource, "SoftwareUsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxSoftwareUsed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSoftwareUsed.FormattingEnabled = True
        Me.ComboBoxSoftwareUsed.Location = New System.Drawing.Point(92, 19)
        Me.ComboBoxSoftwareUsed.Name = "ComboBoxSoftwareUsed"
        Me.ComboBoxSoftwareUsed.Size = New System.Drawing.Size(216, 21)
        Me.ComboBoxSoftwareUsed.TabIndex = 1
        '
        'LabelSoftwareUsed
        '
        Me.LabelSoftwareUsed.AutoSize = True
        Me.LabelSoftwareUsed.Location = New System.Drawing.Point(6, 22)
        Me.LabelSoftwareUsed.Name = "LabelSoftwareUsed"
        Me.LabelSoftwareUsed.Size = New System.Drawing.Size(80, 13)
        Me.LabelSoftwareUsed.TabIndex = 0
        Me.LabelSoftwareUsed.Text = "Software Used:"
        '
        'MonthArrayControlDHWHeat
        '
        Me.MonthArrayControlDHWHeat.AllowDecimal = True
        Me.MonthArrayControlDHWHeat.AllowNegative = False
        Me.MonthArrayControlDHWHeat.AllowNull = False
        Me.MonthArrayControlDHWHeat.Caption = "Usable Heat for DHW (kWh):"
        Me.MonthArrayControlDHWHeat.CaptionWidth = 180
        Me.MonthArrayControlDHWHeat.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthArrayControlDHWHeat.FormatString = ""
        Me.MonthArrayControlDHWHeat.Location = New System.Drawing.Point(0, 106)
        Me.MonthArrayControlDHWHeat.MinimumSize = New System.Drawing.Size(475, 0)
        Me.MonthArrayControlDHWHeat.Name = "MonthArrayControlDHWHeat"
        Me.MonthArrayControlDHWHeat.ShowMonthLabels = False
        Me.MonthArrayControlDHWHeat.ShowTotalsColumn = True
        Me.MonthArrayControlDHWHeat.Size = New System.Drawing.Size(846, 27)
        Me.MonthArrayControlDHWHeat.TabIndex = 2
        '
        'RenewableHeatProducerControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxModelInfo)
        Me.Controls.Add(Me.MonthArrayControlElectricConsumption)
        Me.Controls.Add(Me.MonthArrayControlDHWHeat)
        Me.Controls.Add(Me.MonthArrayControlSpaceHeat)
        Me.Controls.Add(Me.PanelHeatSource)
        Me.MaximumSize = New System.Drawing.Size(1000, 300)
        Me.MinimumSize = New System.Drawing.Size(500, 120)
        Me.Name = "RenewableHeatProducerControl"
        Me.Size = New System.Drawing.Size(846, 243)
        Me.PanelHeatSource.ResumeLayout(False)
        Me.PanelHeatSource.PerformLayout()
        Me.PanelCost.ResumeLayout(False)
        Me.PanelCost.PerformLayout()
        CType(Me.RenewableHeatProducerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxModelInfo.ResumeLayout(False)
        Me.GroupBoxModelInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MonthArrayControlSpaceHeat As MonthArrayControl
    Friend WithEvents MonthArrayControlElectricConsumption As MonthArrayControl
    Friend WithEvents ButtonAttachments As System.Windows.Forms.Button
    Friend WithEvents PanelHeatSource As System.Windows.Forms.Panel
    Friend WithEvents LabelHeatSource As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHeatSource As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSystemDescription As System.Windows.Forms.TextBox
    Friend WithEvents LabelSystemDescription As System.Windows.Forms.Label
    Friend WithEvents GroupBoxModelInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxNotes As System.Windows.Forms.TextBox
    Friend WithEvents LabelNotes As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSoftwareUsed As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSoftwareUsed As System.Windows.Forms.Label
    Friend WithEvents RenewableHeatProducerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ButtonModelNotesPopup As System.Windows.Forms.Button
    Friend WithEvents MonthArrayControlDHWHeat As AkWarmUI.MonthArrayControl
    Friend WithEvents ComboBoxStatus As ComboBox
    Friend WithEvents LabelStatus As Label
    Friend WithEvents PanelCost As Panel
    Friend WithEvents NumericTextBoxEstimatedCost As NumericTextBox
    Friend WithEvents LabelEstimatedCost As Label
End Class
