<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenewableElectricityProducerControl
    Inherits BaseUserControl

    'Form overrides dispose to clean up the component list.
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
        Me.MonthArrayControlProduction = New AkWarmUI.MonthArrayControl()
        Me.PanelHeatSource = New System.Windows.Forms.Panel()
        Me.PanelCost = New System.Windows.Forms.Panel()
        Me.NumericTextBoxEstimatedCost = New AkWarmUI.NumericTextBox()
        Me.RenewableElectrictyProducerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelEstimatedCost = New System.Windows.Forms.Label()
        Me.ComboBoxStatus = New System.Windows.Forms.ComboBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.TextBoxSystemDescription = New System.Windows.Forms.TextBox()
        Me.LabelSystemDescription = New System.Windows.Forms.Label()
        Me.LabelSource = New System.Windows.Forms.Label()
        Me.ComboBoxPowerSource = New System.Windows.Forms.ComboBox()
        Me.GroupBoxModelInfo = New System.Windows.Forms.GroupBox()
        Me.ButtonModelNotesPopup = New System.Windows.Forms.Button()
        Me.TextBoxNotes = New System.Windows.Forms.TextBox()
        Me.LabelNotes = New System.Windows.Forms.Label()
        Me.ComboBoxSoftwareUsed = New System.Windows.Forms.ComboBox()
        Me.LabelSoftwareUsed = New System.Windows.Forms.Label()
        Me.ButtonAttachments = New System.Windows.Forms.Button()
        Me.PanelHeatSource.SuspendLayout()
        Me.PanelCost.SuspendLayout()
        CType(Me.RenewableElectrictyProducerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxModelInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'MonthArrayControlProduction
        '
        Me.MonthArrayControlProduction.AllowDecimal = True
        Me.MonthArrayControlProduction.AllowNegative = False
        Me.MonthArrayControlProduction.AllowNull = False
        Me.MonthArrayControlProduction.Caption = "Production (kWh):"
        Me.MonthArrayControlProduction.CaptionWidth = 180
        Me.MonthArrayControlProduction.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthArrayControlProduction.FormatString = ""
        Me.MonthArrayControlProduction.Location = New System.Drawing.Point(0, 56)
        Me.MonthArrayControlProduction.MinimumSize = New System.Drawing.Size(475, 0)
        Me.MonthArrayControlProduction.Name = "MonthArrayControlProduction"
        Me.MonthArrayControlProduction.ShowMonthLabels = True
        Me.MonthArrayControlProduction.ShowTotalsColumn = True
        Me.MonthArrayControlProduction.Size = New System.Drawing.Size(863, 50)
        Me.MonthArrayControlProduction.TabIndex = 1
        '
        'PanelHeatSource
        '
        Me.PanelHeatSource.AutoSize = True
        Me.PanelHeatSource.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelHeatSource.Controls.Add(Me.PanelCost)
        Me.PanelHeatSource.Controls.Add(Me.ComboBoxStatus)
        Me.PanelHeatSource.Controls.Add(Me.LabelStatus)
        Me.PanelHeatSource.Controls.Add(Me.TextBoxSystemDescription)
        Me.PanelHeatSource.Controls.Add(Me.LabelSystemDescription)
        Me.PanelHeatSource.Controls.Add(Me.LabelSource)
        Me.PanelHeatSource.Controls.Add(Me.ComboBoxPowerSource)
        Me.PanelHeatSource.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeatSource.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeatSource.Name = "PanelHeatSource"
        Me.PanelHeatSource.Size = New System.Drawing.Size(863, 56)
        Me.PanelHeatSource.TabIndex = 0
        '
        'PanelCost
        '
        Me.PanelCost.AutoSize = True
        Me.PanelCost.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelCost.Controls.Add(Me.NumericTextBoxEstimatedCost)
        Me.PanelCost.Controls.Add(Me.LabelEstimatedCost)
        Me.PanelCost.Location = New System.Drawing.Point(484, 2)
        Me.PanelCost.Name = "PanelCost"
        Me.PanelCost.Size = New System.Drawing.Size(189, 27)
        Me.PanelCost.TabIndex = 7
        '
        'NumericTextBoxEstimatedCost
        '
        Me.NumericTextBoxEstimatedCost.AllowDecimal = True
        Me.NumericTextBoxEstimatedCost.AllowNegative = True
        Me.NumericTextBoxEstimatedCost.AllowNull = False
        Me.NumericTextBoxEstimatedCost.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.RenewableElectrictyProducerBindingSource, "EstimatedCost", True))
        Me.NumericTextBoxEstimatedCost.FormatString = "$#,##0"
        Me.NumericTextBoxEstimatedCost.Location = New System.Drawing.Point(89, 4)
        Me.NumericTextBoxEstimatedCost.Margin = New System.Windows.Forms.Padding(3, 3, 30, 3)
        Me.NumericTextBoxEstimatedCost.Name = "NumericTextBoxEstimatedCost"
        Me.NumericTextBoxEstimatedCost.Size = New System.Drawing.Size(70, 20)
        Me.NumericTextBoxEstimatedCost.TabIndex = 1
        Me.NumericTextBoxEstimatedCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxEstimatedCost.Value = Nothing
        '
        'RenewableElectrictyProducerBindingSource
        '
        Me.RenewableElectrictyProducerBindingSource.AllowNew = False
        Me.RenewableElectrictyProducerBindingSource.DataSource = GetType(AkWarmCalc.RenewableElectrictyProducer)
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
        'ComboBoxStatus
        '
        Me.ComboBoxStatus.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RenewableElectrictyProducerBindingSource, "Status", True))
        Me.ComboBoxStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStatus.FormattingEnabled = True
        Me.ComboBoxStatus.Location = New System.Drawing.Point(329, 6)
        Me.ComboBoxStatus.Name = "ComboBoxStatus"
        Me.ComboBoxStatus.Size = New System.Drawing.Size(147, 21)
        Me.ComboBoxStatus.TabIndex = 6
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(283, 9)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(40, 13)
        Me.LabelStatus.TabIndex = 5
        Me.LabelStatus.Text = "Status:"
        '
        'TextBoxSystemDescription
        '
        Me.TextBoxSystemDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSystemDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RenewableElectrictyProducerBindingSource, "SystemDescription", True))
        Me.TextBoxSystemDescription.Location = New System.Drawing.Point(47, 33)
        Me.TextBoxSystemDescription.Name = "TextBoxSystemDescription"
        Me.TextBoxSystemDescription.Size = New System.Drawing.Size(795, 20)
        Me.TextBoxSystemDescription.TabIndex = 4
        '
        'LabelSystemDescription
        '
        Me.LabelSystemDescription.AutoSize = True
        Me.LabelSystemDescription.Location = New System.Drawing.Point(3, 36)
        Me.LabelSystemDescription.Name = "LabelSystemDescription"
        Me.LabelSystemDescription.Size = New System.Drawing.Size(38, 13)
        Me.LabelSystemDescription.TabIndex = 3
        Me.LabelSystemDescription.Text = "Name:"
        '
        'LabelSource
        '
        Me.LabelSource.AutoSize = True
        Me.LabelSource.Location = New System.Drawing.Point(3, 9)
        Me.LabelSource.Name = "LabelSource"
        Me.LabelSource.Size = New System.Drawing.Size(77, 13)
        Me.LabelSource.TabIndex = 0
        Me.LabelSource.Text = "Power Source:"
        '
        'ComboBoxPowerSource
        '
        Me.ComboBoxPowerSource.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RenewableElectrictyProducerBindingSource, "ProducerType", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxPowerSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPowerSource.FormattingEnabled = True
        Me.ComboBoxPowerSource.Location = New System.Drawing.Point(86, 6)
        Me.ComboBoxPowerSource.Name = "ComboBoxPowerSource"
        Me.ComboBoxPowerSource.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxPowerSource.TabIndex = 1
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
        Me.GroupBoxModelInfo.Location = New System.Drawing.Point(0, 106)
        Me.GroupBoxModelInfo.Name = "GroupBoxModelInfo"
        Me.GroupBoxModelInfo.Size = New System.Drawing.Size(863, 78)
        Me.GroupBoxModelInfo.TabIndex = 2
        Me.GroupBoxModelInfo.TabStop = False
        Me.GroupBoxModelInfo.Text = "External Modeling Software"
        '
        'ButtonModelNotesPopup
        '
        Me.ButtonModelNotesPopup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonModelNotesPopup.AutoSize = True
        Me.ButtonModelNotesPopup.Location = New System.Drawing.Point(804, 46)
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
        Me.TextBoxNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RenewableElectrictyProducerBindingSource, "ModelingNotes", True))
        Me.TextBoxNotes.Location = New System.Drawing.Point(50, 46)
        Me.TextBoxNotes.Name = "TextBoxNotes"
        Me.TextBoxNotes.Size = New System.Drawing.Size(748, 20)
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
        Me.ComboBoxSoftwareUsed.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RenewableElectrictyProducerBindingSource, "SoftwareUsed", True))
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
        'ButtonAttachments
        '
        Me.ButtonAttachments.AutoSize = True
        Me.ButtonAttachments.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonAttachments.Location = New System.Drawing.Point(341, 19)
        Me.ButtonAttachments.Name = "ButtonAttachments"
        Me.ButtonAttachments.Size = New System.Drawing.Size(134, 23)
        Me.ButtonAttachments.TabIndex = 2
        Me.ButtonAttachments.TabStop = False
        Me.ButtonAttachments.Tag = "ErrorProvider:SupportingDocuments"
        Me.ButtonAttachments.Text = "Supporting Documents..."
        Me.ButtonAttachments.UseVisualStyleBackColor = True
        '
        'RenewableElectricityProducerControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxModelInfo)
        Me.Controls.Add(Me.MonthArrayControlProduction)
        Me.Controls.Add(Me.PanelHeatSource)
        Me.MaximumSize = New System.Drawing.Size(1000, 300)
        Me.MinimumSize = New System.Drawing.Size(500, 120)
        Me.Name = "RenewableElectricityProducerControl"
        Me.Size = New System.Drawing.Size(863, 192)
        Me.PanelHeatSource.ResumeLayout(False)
        Me.PanelHeatSource.PerformLayout()
        Me.PanelCost.ResumeLayout(False)
        Me.PanelCost.PerformLayout()
        CType(Me.RenewableElectrictyProducerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxModelInfo.ResumeLayout(False)
        Me.GroupBoxModelInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MonthArrayControlProduction As MonthArrayControl
    Friend WithEvents PanelHeatSource As System.Windows.Forms.Panel
    Friend WithEvents TextBoxSystemDescription As System.Windows.Forms.TextBox
    Friend WithEvents LabelSystemDescription As System.Windows.Forms.Label
    Friend WithEvents LabelSource As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPowerSource As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxModelInfo As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonModelNotesPopup As System.Windows.Forms.Button
    Friend WithEvents TextBoxNotes As System.Windows.Forms.TextBox
    Friend WithEvents LabelNotes As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSoftwareUsed As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSoftwareUsed As System.Windows.Forms.Label
    Friend WithEvents ButtonAttachments As System.Windows.Forms.Button
    Friend WithEvents RenewableElectrictyProducerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ComboBoxStatus As System.Windows.Forms.ComboBox
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents PanelCost As System.Windows.Forms.Panel
    Friend WithEvents NumericTextBoxEstimatedCost As AkWarmUI.NumericTextBox
    Friend WithEvents LabelEstimatedCost As System.Windows.Forms.Label

End Class
