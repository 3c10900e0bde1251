<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenericLoadHeatLoserControl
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
        Dim DescriptionLabel As System.Windows.Forms.Label
        Dim ExposedToLabel As System.Windows.Forms.Label
        Dim HeatLossLabel As System.Windows.Forms.Label
        Dim WhenOffLabel As System.Windows.Forms.Label
        Dim InternalTempLabel As System.Windows.Forms.Label
        Dim WhenOnLabel As System.Windows.Forms.Label
        Dim HeatLossUnitsLabel As System.Windows.Forms.Label
        Dim ExternalTempLabel As System.Windows.Forms.Label
        Me.HeatLoserBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.ExposedToComboBox = New System.Windows.Forms.ComboBox()
        Me.LabelDegF = New System.Windows.Forms.Label()
        Me.CheckBoxSelector = New System.Windows.Forms.CheckBox()
        Me.HeatLossWhenOnTextBox = New AkWarmUI.NumericTextBox()
        Me.HeatLossWhenOffTextBox = New AkWarmUI.NumericTextBox()
        Me.InternalTempWhenOnTextBox = New AkWarmUI.NumericTextBox()
        Me.InternalTempWhenOffTextBox = New AkWarmUI.NumericTextBox()
        Me.ExternalTempTextBox = New AkWarmUI.NumericTextBox()
        DescriptionLabel = New System.Windows.Forms.Label()
        ExposedToLabel = New System.Windows.Forms.Label()
        HeatLossLabel = New System.Windows.Forms.Label()
        WhenOffLabel = New System.Windows.Forms.Label()
        InternalTempLabel = New System.Windows.Forms.Label()
        WhenOnLabel = New System.Windows.Forms.Label()
        HeatLossUnitsLabel = New System.Windows.Forms.Label()
        ExternalTempLabel = New System.Windows.Forms.Label()
        CType(Me.HeatLoserBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DescriptionLabel
        '
        DescriptionLabel.AutoSize = True
        DescriptionLabel.Location = New System.Drawing.Point(18, 6)
        DescriptionLabel.Name = "DescriptionLabel"
        DescriptionLabel.Size = New System.Drawing.Size(71, 14)
        DescriptionLabel.TabIndex = 0
        DescriptionLabel.Text = "Description:"
        '
        'ExposedToLabel
        '
        ExposedToLabel.AutoSize = True
        ExposedToLabel.Location = New System.Drawing.Point(18, 34)
        ExposedToLabel.Name = "ExposedToLabel"
        ExposedToLabel.Size = New System.Drawing.Size(76, 14)
        ExposedToLabel.TabIndex = 2
        ExposedToLabel.Text = "Exposed To:"
        '
        'HeatLossLabel
        '
        HeatLossLabel.AutoSize = True
        HeatLossLabel.Location = New System.Drawing.Point(18, 85)
        HeatLossLabel.Name = "HeatLossLabel"
        HeatLossLabel.Size = New System.Drawing.Size(64, 14)
        HeatLossLabel.TabIndex = 8
        HeatLossLabel.Text = "Heat Loss:"
        '
        'WhenOffLabel
        '
        WhenOffLabel.AutoSize = True
        WhenOffLabel.Location = New System.Drawing.Point(242, 65)
        WhenOffLabel.Name = "WhenOffLabel"
        WhenOffLabel.Size = New System.Drawing.Size(61, 14)
        WhenOffLabel.TabIndex = 7
        WhenOffLabel.Text = "When Off"
        '
        'InternalTempLabel
        '
        InternalTempLabel.AutoSize = True
        InternalTempLabel.Location = New System.Drawing.Point(18, 113)
        InternalTempLabel.Name = "InternalTempLabel"
        InternalTempLabel.Size = New System.Drawing.Size(87, 14)
        InternalTempLabel.TabIndex = 12
        InternalTempLabel.Text = "Heated Temp:"
        '
        'WhenOnLabel
        '
        WhenOnLabel.AutoSize = True
        WhenOnLabel.Location = New System.Drawing.Point(137, 65)
        WhenOnLabel.Name = "WhenOnLabel"
        WhenOnLabel.Size = New System.Drawing.Size(60, 14)
        WhenOnLabel.TabIndex = 6
        WhenOnLabel.Text = "When On"
        '
        'HeatLossUnitsLabel
        '
        HeatLossUnitsLabel.AutoSize = True
        HeatLossUnitsLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HeatLoserBindingSource, "HeatLossUnits", True))
        HeatLossUnitsLabel.Location = New System.Drawing.Point(325, 85)
        HeatLossUnitsLabel.Name = "HeatLossUnitsLabel"
        HeatLossUnitsLabel.Size = New System.Drawing.Size(34, 14)
        HeatLossUnitsLabel.TabIndex = 11
        HeatLossUnitsLabel.Text = "Units"
        '
        'HeatLoserBindingSource
        '
        Me.HeatLoserBindingSource.AllowNew = False
        Me.HeatLoserBindingSource.DataSource = GetType(AkWarmCalc.HeatLoser)
        '
        'ExternalTempLabel
        '
        ExternalTempLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ExternalTempLabel.AutoSize = True
        ExternalTempLabel.Location = New System.Drawing.Point(277, 34)
        ExternalTempLabel.Name = "ExternalTempLabel"
        ExternalTempLabel.Size = New System.Drawing.Size(93, 14)
        ExternalTempLabel.TabIndex = 4
        ExternalTempLabel.Text = "Ambient Temp:"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HeatLoserBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(95, 3)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(373, 22)
        Me.DescriptionTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.DescriptionTextBox, "Description of this heat loss element")
        '
        'ExposedToComboBox
        '
        Me.ExposedToComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExposedToComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HeatLoserBindingSource, "ExposedTo", True))
        Me.ExposedToComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExposedToComboBox.FormattingEnabled = True
        Me.ExposedToComboBox.Location = New System.Drawing.Point(100, 31)
        Me.ExposedToComboBox.Name = "ExposedToComboBox"
        Me.ExposedToComboBox.Size = New System.Drawing.Size(171, 22)
        Me.ExposedToComboBox.TabIndex = 3
        Me.ToolTipHints.SetToolTip(Me.ExposedToComboBox, "What environment is this heat loss element exposed to?")
        '
        'LabelDegF
        '
        Me.LabelDegF.AutoSize = True
        Me.LabelDegF.Location = New System.Drawing.Point(325, 113)
        Me.LabelDegF.Name = "LabelDegF"
        Me.LabelDegF.Size = New System.Drawing.Size(19, 14)
        Me.LabelDegF.TabIndex = 15
        Me.LabelDegF.Text = "°F"
        '
        'CheckBoxSelector
        '
        Me.CheckBoxSelector.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.CheckBoxSelector.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.CheckBoxSelector.Location = New System.Drawing.Point(0, 0)
        Me.CheckBoxSelector.Name = "CheckBoxSelector"
        Me.CheckBoxSelector.Size = New System.Drawing.Size(15, 135)
        Me.CheckBoxSelector.TabIndex = 16
        Me.CheckBoxSelector.TabStop = False
        Me.CheckBoxSelector.Text = ">"
        Me.CheckBoxSelector.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSelector.UseVisualStyleBackColor = True
        '
        'HeatLossWhenOnTextBox
        '
        Me.HeatLossWhenOnTextBox.AllowDecimal = True
        Me.HeatLossWhenOnTextBox.AllowNegative = True
        Me.HeatLossWhenOnTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatLoserBindingSource, "HeatLossWhenOn", True))
        Me.HeatLossWhenOnTextBox.FormatString = "0"
        Me.HeatLossWhenOnTextBox.Location = New System.Drawing.Point(118, 82)
        Me.HeatLossWhenOnTextBox.Name = "HeatLossWhenOnTextBox"
        Me.HeatLossWhenOnTextBox.Size = New System.Drawing.Size(83, 22)
        Me.HeatLossWhenOnTextBox.TabIndex = 9
        Me.HeatLossWhenOnTextBox.Text = "0"
        Me.HeatLossWhenOnTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.HeatLossWhenOnTextBox, "Rate of heat loss during the ""on"" portion of the schedule.")
        Me.HeatLossWhenOnTextBox.Value = 0
        '
        'HeatLossWhenOffTextBox
        '
        Me.HeatLossWhenOffTextBox.AllowDecimal = True
        Me.HeatLossWhenOffTextBox.AllowNegative = True
        Me.HeatLossWhenOffTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatLoserBindingSource, "HeatLossWhenOff", True))
        Me.HeatLossWhenOffTextBox.FormatString = "0"
        Me.HeatLossWhenOffTextBox.Location = New System.Drawing.Point(224, 82)
        Me.HeatLossWhenOffTextBox.Name = "HeatLossWhenOffTextBox"
        Me.HeatLossWhenOffTextBox.Size = New System.Drawing.Size(83, 22)
        Me.HeatLossWhenOffTextBox.TabIndex = 10
        Me.HeatLossWhenOffTextBox.Text = "0"
        Me.HeatLossWhenOffTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.HeatLossWhenOffTextBox, "Rate of heat loss during the ""off"" portion of the schedule")
        Me.HeatLossWhenOffTextBox.Value = 0
        '
        'InternalTempWhenOnTextBox
        '
        Me.InternalTempWhenOnTextBox.AllowDecimal = True
        Me.InternalTempWhenOnTextBox.AllowNegative = True
        Me.InternalTempWhenOnTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatLoserBindingSource, "InternalTempWhenOn", True))
        Me.InternalTempWhenOnTextBox.FormatString = "0"
        Me.InternalTempWhenOnTextBox.Location = New System.Drawing.Point(118, 110)
        Me.InternalTempWhenOnTextBox.Name = "InternalTempWhenOnTextBox"
        Me.InternalTempWhenOnTextBox.Size = New System.Drawing.Size(83, 22)
        Me.InternalTempWhenOnTextBox.TabIndex = 13
        Me.InternalTempWhenOnTextBox.Text = "0"
        Me.InternalTempWhenOnTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.InternalTempWhenOnTextBox, "Temperature of the medium that is losing heat during the ""on"" portion of the sche" & _
        "dule.")
        Me.InternalTempWhenOnTextBox.Value = 0
        '
        'InternalTempWhenOffTextBox
        '
        Me.InternalTempWhenOffTextBox.AllowDecimal = True
        Me.InternalTempWhenOffTextBox.AllowNegative = True
        Me.InternalTempWhenOffTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatLoserBindingSource, "InternalTempWhenOff", True))
        Me.InternalTempWhenOffTextBox.FormatString = "0"
        Me.InternalTempWhenOffTextBox.Location = New System.Drawing.Point(224, 110)
        Me.InternalTempWhenOffTextBox.Name = "InternalTempWhenOffTextBox"
        Me.InternalTempWhenOffTextBox.Size = New System.Drawing.Size(83, 22)
        Me.InternalTempWhenOffTextBox.TabIndex = 14
        Me.InternalTempWhenOffTextBox.Text = "0"
        Me.InternalTempWhenOffTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.InternalTempWhenOffTextBox, "Temperaure of the medium that is losing heat during the ""off"" portion of the sche" & _
        "dule.")
        Me.InternalTempWhenOffTextBox.Value = 0
        '
        'ExternalTempTextBox
        '
        Me.ExternalTempTextBox.AllowDecimal = True
        Me.ExternalTempTextBox.AllowNegative = True
        Me.ExternalTempTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExternalTempTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatLoserBindingSource, "ExternalTemp", True))
        Me.ExternalTempTextBox.FormatString = "0"
        Me.ExternalTempTextBox.Location = New System.Drawing.Point(374, 31)
        Me.ExternalTempTextBox.Name = "ExternalTempTextBox"
        Me.ExternalTempTextBox.Size = New System.Drawing.Size(80, 22)
        Me.ExternalTempTextBox.TabIndex = 5
        Me.ExternalTempTextBox.Text = "0"
        Me.ExternalTempTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.ExternalTempTextBox, "Temperature of the external environment that heat is lost to")
        Me.ExternalTempTextBox.Value = 0
        '
        'GenericLoadHeatLoserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ExternalTempTextBox)
        Me.Controls.Add(Me.InternalTempWhenOffTextBox)
        Me.Controls.Add(Me.InternalTempWhenOnTextBox)
        Me.Controls.Add(Me.HeatLossWhenOffTextBox)
        Me.Controls.Add(Me.HeatLossWhenOnTextBox)
        Me.Controls.Add(Me.CheckBoxSelector)
        Me.Controls.Add(Me.LabelDegF)
        Me.Controls.Add(Me.ExposedToComboBox)
        Me.Controls.Add(HeatLossUnitsLabel)
        Me.Controls.Add(WhenOnLabel)
        Me.Controls.Add(InternalTempLabel)
        Me.Controls.Add(WhenOffLabel)
        Me.Controls.Add(HeatLossLabel)
        Me.Controls.Add(ExternalTempLabel)
        Me.Controls.Add(ExposedToLabel)
        Me.Controls.Add(DescriptionLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(400, 137)
        Me.Name = "GenericLoadHeatLoserControl"
        Me.Size = New System.Drawing.Size(471, 135)
        CType(Me.HeatLoserBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeatLoserBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExposedToComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDegF As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSelector As System.Windows.Forms.CheckBox
    Friend WithEvents HeatLossWhenOnTextBox As NumericTextBox
    Friend WithEvents HeatLossWhenOffTextBox As NumericTextBox
    Friend WithEvents InternalTempWhenOnTextBox As NumericTextBox
    Friend WithEvents InternalTempWhenOffTextBox As NumericTextBox
    Friend WithEvents ExternalTempTextBox As NumericTextBox


End Class
