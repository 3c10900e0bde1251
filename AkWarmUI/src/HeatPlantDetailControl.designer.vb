<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class HeatPlantDetailControl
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
            Me.NameplateLabel = New System.Windows.Forms.Label()
            Me.NameplateText = New System.Windows.Forms.TextBox()
            Me.HeatPlantBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.NotesLabel = New System.Windows.Forms.Label()
            Me.NotesText = New System.Windows.Forms.TextBox()
            Me.CombustEfficLabel = New System.Windows.Forms.Label()
            Me.PctLabel1 = New System.Windows.Forms.Label()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.LabelYearManufactured = New System.Windows.Forms.Label()
            Me.CondensingCheckbox = New System.Windows.Forms.CheckBox()
            Me.OutsideAirCheckbox = New System.Windows.Forms.CheckBox()
            Me.BoilerDetailsPanel = New System.Windows.Forms.Panel()
            Me.BoilerSetpointNotesTextBox = New System.Windows.Forms.TextBox()
            Me.DHWtypeCheckbox = New System.Windows.Forms.CheckBox()
            Me.ColdBoilerCombobox = New System.Windows.Forms.ComboBox()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.ColdBoilerLabel = New System.Windows.Forms.Label()
            Me.ModulatingTempCheckbox = New System.Windows.Forms.CheckBox()
            Me.StandingPilotCheckbox = New System.Windows.Forms.CheckBox()
            Me.DraftTypeRadioGroupBox = New AkWarmUI.RadioGroupBox()
            Me.optForced = New System.Windows.Forms.RadioButton()
            Me.optNatural = New System.Windows.Forms.RadioButton()
            Me.YearManufacturedNumeric = New AkWarmUI.NumericTextBox()
            Me.CombustEfficNumeric = New AkWarmUI.NumericTextBox()
            Me.ModulatingCheckBox = New System.Windows.Forms.CheckBox()
            CType(Me.HeatPlantBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.BoilerDetailsPanel.SuspendLayout()
            Me.DraftTypeRadioGroupBox.SuspendLayout()
            Me.SuspendLayout()
            '
            'NameplateLabel
            '
            Me.NameplateLabel.AutoSize = True
            Me.NameplateLabel.Location = New System.Drawing.Point(1, 3)
            Me.NameplateLabel.Name = "NameplateLabel"
            Me.NameplateLabel.Size = New System.Drawing.Size(297, 14)
            Me.NameplateLabel.TabIndex = 0
            Me.NameplateLabel.Text = "Nameplate Information (e.g. Manufacturer, Model #)"
            '
            'NameplateText
            '
            Me.NameplateText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.NameplateText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HeatPlantBindingSource, "NameplateInfo", True))
            Me.NameplateText.Location = New System.Drawing.Point(0, 20)
            Me.NameplateText.Multiline = True
            Me.NameplateText.Name = "NameplateText"
            Me.NameplateText.Size = New System.Drawing.Size(364, 38)
            Me.NameplateText.TabIndex = 1
            Me.ToolTipHints.SetToolTip(Me.NameplateText, "Enter Make, Model and other Nameplate Information from the Heating Plant.")
            '
            'HeatPlantBindingSource
            '
            Me.HeatPlantBindingSource.DataSource = GetType(AkWarmCalc.HeatPlant)
            '
            'NotesLabel
            '
            Me.NotesLabel.AutoSize = True
            Me.NotesLabel.Location = New System.Drawing.Point(-3, 67)
            Me.NotesLabel.Name = "NotesLabel"
            Me.NotesLabel.Size = New System.Drawing.Size(151, 14)
            Me.NotesLabel.TabIndex = 2
            Me.NotesLabel.Text = "General Notes about Plant"
            '
            'NotesText
            '
            Me.NotesText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.NotesText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HeatPlantBindingSource, "Notes", True))
            Me.NotesText.Location = New System.Drawing.Point(0, 84)
            Me.NotesText.Multiline = True
            Me.NotesText.Name = "NotesText"
            Me.NotesText.Size = New System.Drawing.Size(364, 38)
            Me.NotesText.TabIndex = 3
            Me.ToolTipHints.SetToolTip(Me.NotesText, "Enter Notes about the Heating Plant.")
            '
            'CombustEfficLabel
            '
            Me.CombustEfficLabel.AutoSize = True
            Me.CombustEfficLabel.Location = New System.Drawing.Point(1, 132)
            Me.CombustEfficLabel.Name = "CombustEfficLabel"
            Me.CombustEfficLabel.Size = New System.Drawing.Size(196, 14)
            Me.CombustEfficLabel.TabIndex = 4
            Me.CombustEfficLabel.Text = "Combustion Efficiency Test Result:"
            '
            'PctLabel1
            '
            Me.PctLabel1.AutoSize = True
            Me.PctLabel1.Location = New System.Drawing.Point(260, 132)
            Me.PctLabel1.Name = "PctLabel1"
            Me.PctLabel1.Size = New System.Drawing.Size(19, 14)
            Me.PctLabel1.TabIndex = 6
            Me.PctLabel1.Text = "%"
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.Location = New System.Drawing.Point(3, 161)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(115, 14)
            Me.Label2.TabIndex = 0
            Me.Label2.Text = "Year Manufactured:"
            '
            'LabelYearManufactured
            '
            Me.LabelYearManufactured.AutoSize = True
            Me.LabelYearManufactured.Location = New System.Drawing.Point(2, 161)
            Me.LabelYearManufactured.Name = "LabelYearManufactured"
            Me.LabelYearManufactured.Size = New System.Drawing.Size(115, 14)
            Me.LabelYearManufactured.TabIndex = 7
            Me.LabelYearManufactured.Text = "Year Manufactured:"
            '
            'CondensingCheckbox
            '
            Me.CondensingCheckbox.AutoSize = True
            Me.CondensingCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.HeatPlantBindingSource, "CondensingSystem", True))
            Me.CondensingCheckbox.Location = New System.Drawing.Point(6, 230)
            Me.CondensingCheckbox.Name = "CondensingCheckbox"
            Me.CondensingCheckbox.Size = New System.Drawing.Size(216, 18)
            Me.CondensingCheckbox.TabIndex = 11
            Me.CondensingCheckbox.Text = "High-Efficiency Condensing System"
            Me.ToolTipHints.SetToolTip(Me.CondensingCheckbox, "Check if the Plant is a High Efficiency Condensing System.")
            Me.CondensingCheckbox.UseVisualStyleBackColor = True
            '
            'OutsideAirCheckbox
            '
            Me.OutsideAirCheckbox.AutoSize = True
            Me.OutsideAirCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.HeatPlantBindingSource, "OutsideCombustionAir", True))
            Me.OutsideAirCheckbox.Location = New System.Drawing.Point(6, 299)
            Me.OutsideAirCheckbox.Name = "OutsideAirCheckbox"
            Me.OutsideAirCheckbox.Size = New System.Drawing.Size(221, 18)
            Me.OutsideAirCheckbox.TabIndex = 14
            Me.OutsideAirCheckbox.Text = "Has Ducted Outside Combustion Air"
            Me.ToolTipHints.SetToolTip(Me.OutsideAirCheckbox, "Check if the Plant as Outside Combusion Air ducted directly to the Plant.")
            Me.OutsideAirCheckbox.UseVisualStyleBackColor = True
            '
            'BoilerDetailsPanel
            '
            Me.BoilerDetailsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.BoilerDetailsPanel.AutoSize = True
            Me.BoilerDetailsPanel.Controls.Add(Me.BoilerSetpointNotesTextBox)
            Me.BoilerDetailsPanel.Controls.Add(Me.DHWtypeCheckbox)
            Me.BoilerDetailsPanel.Controls.Add(Me.ColdBoilerCombobox)
            Me.BoilerDetailsPanel.Controls.Add(Me.Label4)
            Me.BoilerDetailsPanel.Controls.Add(Me.ColdBoilerLabel)
            Me.BoilerDetailsPanel.Controls.Add(Me.ModulatingTempCheckbox)
            Me.BoilerDetailsPanel.Location = New System.Drawing.Point(0, 319)
            Me.BoilerDetailsPanel.Name = "BoilerDetailsPanel"
            Me.BoilerDetailsPanel.Size = New System.Drawing.Size(366, 143)
            Me.BoilerDetailsPanel.TabIndex = 15
            '
            'BoilerSetpointNotesTextBox
            '
            Me.BoilerSetpointNotesTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.BoilerSetpointNotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.HeatPlantBindingSource, "BoilerSetpointNotes", True))
            Me.BoilerSetpointNotesTextBox.Location = New System.Drawing.Point(0, 101)
            Me.BoilerSetpointNotesTextBox.Multiline = True
            Me.BoilerSetpointNotesTextBox.Name = "BoilerSetpointNotesTextBox"
            Me.BoilerSetpointNotesTextBox.Size = New System.Drawing.Size(363, 39)
            Me.BoilerSetpointNotesTextBox.TabIndex = 5
            Me.ToolTipHints.SetToolTip(Me.BoilerSetpointNotesTextBox, "Enter any Notes about Boiler Temperature Setpoints and How those might Change Se" & _
        "asonally.")
            '
            'DHWtypeCheckbox
            '
            Me.DHWtypeCheckbox.AutoSize = True
            Me.DHWtypeCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.HeatPlantBindingSource, "DHWtype", True))
            Me.DHWtypeCheckbox.Location = New System.Drawing.Point(7, 60)
            Me.DHWtypeCheckbox.Name = "DHWtypeCheckbox"
            Me.DHWtypeCheckbox.Size = New System.Drawing.Size(223, 18)
            Me.DHWtypeCheckbox.TabIndex = 3
            Me.DHWtypeCheckbox.Text = "Manufactured Primarily for DHW Use"
            Me.ToolTipHints.SetToolTip(Me.DHWtypeCheckbox, "Check if this Plant was Manufactured Primarily to Heat Domestic Hot Water.")
            Me.DHWtypeCheckbox.UseVisualStyleBackColor = True
            '
            'ColdBoilerCombobox
            '
            Me.ColdBoilerCombobox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.HeatPlantBindingSource, "ColdBoilerControl", True))
            Me.ColdBoilerCombobox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ColdBoilerCombobox.FormattingEnabled = True
            Me.ColdBoilerCombobox.Location = New System.Drawing.Point(135, 30)
            Me.ColdBoilerCombobox.Name = "ColdBoilerCombobox"
            Me.ColdBoilerCombobox.Size = New System.Drawing.Size(170, 22)
            Me.ColdBoilerCombobox.TabIndex = 2
            Me.ToolTipHints.SetToolTip(Me.ColdBoilerCombobox, "Select the Type of Cold Boiler Control, if Any.")
            '
            'Label4
            '
            Me.Label4.AutoSize = True
            Me.Label4.Location = New System.Drawing.Point(1, 84)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(244, 14)
            Me.Label4.TabIndex = 4
            Me.Label4.Text = "Notes about Boiler Temperature Setpoints:"
            '
            'ColdBoilerLabel
            '
            Me.ColdBoilerLabel.AutoSize = True
            Me.ColdBoilerLabel.Location = New System.Drawing.Point(2, 34)
            Me.ColdBoilerLabel.Name = "ColdBoilerLabel"
            Me.ColdBoilerLabel.Size = New System.Drawing.Size(110, 14)
            Me.ColdBoilerLabel.TabIndex = 1
            Me.ColdBoilerLabel.Text = "Cold Boiler Control:"
            '
            'ModulatingTempCheckbox
            '
            Me.ModulatingTempCheckbox.AutoSize = True
            Me.ModulatingTempCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.HeatPlantBindingSource, "ModulatingTempControl", True))
            Me.ModulatingTempCheckbox.Location = New System.Drawing.Point(6, 7)
            Me.ModulatingTempCheckbox.Name = "ModulatingTempCheckbox"
            Me.ModulatingTempCheckbox.Size = New System.Drawing.Size(299, 18)
            Me.ModulatingTempCheckbox.TabIndex = 0
            Me.ModulatingTempCheckbox.Text = "Has Control to Vary Boiler Temperature with Load"
            Me.ToolTipHints.SetToolTip(Me.ModulatingTempCheckbox, "Check if the Boiler has a Control that Varies the Boiler Temperature with Load.")
            Me.ModulatingTempCheckbox.UseVisualStyleBackColor = True
            '
            'StandingPilotCheckbox
            '
            Me.StandingPilotCheckbox.AutoSize = True
            Me.StandingPilotCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.HeatPlantBindingSource, "StandingPilot", True))
            Me.StandingPilotCheckbox.Location = New System.Drawing.Point(6, 277)
            Me.StandingPilotCheckbox.Name = "StandingPilotCheckbox"
            Me.StandingPilotCheckbox.Size = New System.Drawing.Size(132, 18)
            Me.StandingPilotCheckbox.TabIndex = 13
            Me.StandingPilotCheckbox.Text = "Standing Pilot Light"
            Me.ToolTipHints.SetToolTip(Me.StandingPilotCheckbox, "Check if the Plant has a Standing Pilot Light.")
            Me.StandingPilotCheckbox.UseVisualStyleBackColor = True
            '
            'DraftTypeRadioGroupBox
            '
            Me.DraftTypeRadioGroupBox.Controls.Add(Me.optForced)
            Me.DraftTypeRadioGroupBox.Controls.Add(Me.optNatural)
            Me.DraftTypeRadioGroupBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "CombustionDraftType", True))
            Me.DraftTypeRadioGroupBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DraftTypeRadioGroupBox.Location = New System.Drawing.Point(5, 182)
            Me.DraftTypeRadioGroupBox.Name = "DraftTypeRadioGroupBox"
            Me.DraftTypeRadioGroupBox.Padding = New System.Windows.Forms.Padding(0)
            Me.DraftTypeRadioGroupBox.Size = New System.Drawing.Size(332, 40)
            Me.DraftTypeRadioGroupBox.TabIndex = 10
            Me.DraftTypeRadioGroupBox.TabStop = False
            Me.DraftTypeRadioGroupBox.Text = "Draft Type"
            Me.ToolTipHints.SetToolTip(Me.DraftTypeRadioGroupBox, "Select whether the Plant has Natural or Forced Draft.")
            Me.DraftTypeRadioGroupBox.Value = "0"
            '
            'optForced
            '
            Me.optForced.AutoSize = True
            Me.optForced.Location = New System.Drawing.Point(151, 15)
            Me.optForced.Name = "optForced"
            Me.optForced.Size = New System.Drawing.Size(143, 18)
            Me.optForced.TabIndex = 1
            Me.optForced.Tag = "1"
            Me.optForced.Text = "Forced/Induced Draft"
            Me.ToolTipHints.SetToolTip(Me.optForced, "Select whether the Plant has Natural or Forced Draft.")
            Me.optForced.UseVisualStyleBackColor = True
            '
            'optNatural
            '
            Me.optNatural.AutoSize = True
            Me.optNatural.Checked = True
            Me.optNatural.Location = New System.Drawing.Point(11, 15)
            Me.optNatural.Name = "optNatural"
            Me.optNatural.Size = New System.Drawing.Size(94, 18)
            Me.optNatural.TabIndex = 0
            Me.optNatural.TabStop = True
            Me.optNatural.Tag = "0"
            Me.optNatural.Text = "Natural Draft"
            Me.ToolTipHints.SetToolTip(Me.optNatural, "Select whether the Plant has Natural or Forced Draft.")
            Me.optNatural.UseVisualStyleBackColor = True
            '
            'YearManufacturedNumeric
            '
            Me.YearManufacturedNumeric.AllowDecimal = True
            Me.YearManufacturedNumeric.AllowNegative = True
            Me.YearManufacturedNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "YearManufactured", True))
            Me.YearManufacturedNumeric.FormatString = "0"
            Me.YearManufacturedNumeric.Location = New System.Drawing.Point(134, 158)
            Me.YearManufacturedNumeric.Name = "YearManufacturedNumeric"
            Me.YearManufacturedNumeric.Size = New System.Drawing.Size(50, 22)
            Me.YearManufacturedNumeric.TabIndex = 8
            Me.YearManufacturedNumeric.Text = "0"
            Me.YearManufacturedNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.ToolTipHints.SetToolTip(Me.YearManufacturedNumeric, "Enter the Year that the Heating Plant was Manufactured, or an estimate of that ye" & _
        "ar.")
            Me.YearManufacturedNumeric.Value = 0
            '
            'CombustEfficNumeric
            '
            Me.CombustEfficNumeric.AllowDecimal = True
            Me.CombustEfficNumeric.AllowNegative = True
            Me.CombustEfficNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.HeatPlantBindingSource, "CombustionEfficiencyTestResult", True))
            Me.CombustEfficNumeric.FormatString = "0.0"
            Me.CombustEfficNumeric.Location = New System.Drawing.Point(211, 129)
            Me.CombustEfficNumeric.Name = "CombustEfficNumeric"
            Me.CombustEfficNumeric.Size = New System.Drawing.Size(46, 22)
            Me.CombustEfficNumeric.TabIndex = 5
            Me.CombustEfficNumeric.Text = "0.0"
            Me.CombustEfficNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.ToolTipHints.SetToolTip(Me.CombustEfficNumeric, "If performed, Enter the Result of the Heating Plant Combustion Efficiency Test.")
            Me.CombustEfficNumeric.Value = 0
            '
            'ModulatingCheckBox
            '
            Me.ModulatingCheckBox.AutoSize = True
            Me.ModulatingCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.HeatPlantBindingSource, "ModulatingBurner", True))
            Me.ModulatingCheckBox.Location = New System.Drawing.Point(6, 254)
            Me.ModulatingCheckBox.Name = "ModulatingCheckBox"
            Me.ModulatingCheckBox.Size = New System.Drawing.Size(146, 18)
            Me.ModulatingCheckBox.TabIndex = 12
            Me.ModulatingCheckBox.Text = "Modulating Firing Rate"
            Me.ToolTipHints.SetToolTip(Me.ModulatingCheckBox, "Check if the Plant has a Variable, Modulating Firing Rate.")
            Me.ModulatingCheckBox.UseVisualStyleBackColor = True
            '
            'HeatPlantDetailControl
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.ModulatingCheckBox)
            Me.Controls.Add(Me.DraftTypeRadioGroupBox)
            Me.Controls.Add(Me.BoilerDetailsPanel)
            Me.Controls.Add(Me.OutsideAirCheckbox)
            Me.Controls.Add(Me.StandingPilotCheckbox)
            Me.Controls.Add(Me.CondensingCheckbox)
            Me.Controls.Add(Me.YearManufacturedNumeric)
            Me.Controls.Add(Me.CombustEfficNumeric)
            Me.Controls.Add(Me.NotesText)
            Me.Controls.Add(Me.NameplateText)
            Me.Controls.Add(Me.PctLabel1)
            Me.Controls.Add(Me.CombustEfficLabel)
            Me.Controls.Add(Me.LabelYearManufactured)
            Me.Controls.Add(Me.Label2)
            Me.Controls.Add(Me.NotesLabel)
            Me.Controls.Add(Me.NameplateLabel)
            Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
            Me.Name = "HeatPlantDetailControl"
            Me.Size = New System.Drawing.Size(366, 473)
            CType(Me.HeatPlantBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            Me.BoilerDetailsPanel.ResumeLayout(False)
            Me.BoilerDetailsPanel.PerformLayout()
            Me.DraftTypeRadioGroupBox.ResumeLayout(False)
            Me.DraftTypeRadioGroupBox.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents NameplateLabel As System.Windows.Forms.Label
        Friend WithEvents NameplateText As System.Windows.Forms.TextBox
        Friend WithEvents NotesLabel As System.Windows.Forms.Label
        Friend WithEvents NotesText As System.Windows.Forms.TextBox
        Friend WithEvents CombustEfficLabel As System.Windows.Forms.Label
        Friend WithEvents PctLabel1 As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents LabelYearManufactured As System.Windows.Forms.Label
        Friend WithEvents CombustEfficNumeric As AkWarmUI.NumericTextBox
        Friend WithEvents YearManufacturedNumeric As AkWarmUI.NumericTextBox
        Friend WithEvents CondensingCheckbox As System.Windows.Forms.CheckBox
        Friend WithEvents OutsideAirCheckbox As System.Windows.Forms.CheckBox
        Friend WithEvents BoilerDetailsPanel As System.Windows.Forms.Panel
        Friend WithEvents ColdBoilerCombobox As System.Windows.Forms.ComboBox
        Friend WithEvents ColdBoilerLabel As System.Windows.Forms.Label
        Friend WithEvents ModulatingTempCheckbox As System.Windows.Forms.CheckBox
        Friend WithEvents DHWtypeCheckbox As System.Windows.Forms.CheckBox
        Friend WithEvents HeatPlantBindingSource As System.Windows.Forms.BindingSource
        Friend WithEvents StandingPilotCheckbox As System.Windows.Forms.CheckBox
        Friend WithEvents DraftTypeRadioGroupBox As AkWarmUI.RadioGroupBox
        Friend WithEvents optForced As System.Windows.Forms.RadioButton
        Friend WithEvents optNatural As System.Windows.Forms.RadioButton
        Friend WithEvents BoilerSetpointNotesTextBox As System.Windows.Forms.TextBox
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents ModulatingCheckBox As System.Windows.Forms.CheckBox

    End Class
