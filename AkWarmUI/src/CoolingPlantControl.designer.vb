<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoolingPlantControl
    Inherits AkWarmUI.BaseUserControl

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
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.HeatTransferMediumLabel = New System.Windows.Forms.Label()
        Me.InputRatingLabel = New System.Windows.Forms.Label()
        Me.LabelSeasonalEfficiency = New System.Windows.Forms.Label()
        Me.LabelSeasonalEfficiencyColon = New System.Windows.Forms.Label()
        Me.LabelSeasonalEfficiencyFraction = New System.Windows.Forms.Label()
        Me.LabelYearManufactured = New System.Windows.Forms.Label()
        Me.InputRatingUnitsLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.CoolPlantBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TransferMediumComboBox = New System.Windows.Forms.ComboBox()
        Me.CoolEfficTypeCombo = New System.Windows.Forms.ComboBox()
        Me.NotesText = New System.Windows.Forms.TextBox()
        Me.NameplateText = New System.Windows.Forms.TextBox()
        Me.NotesLabel = New System.Windows.Forms.Label()
        Me.NameplateLabel = New System.Windows.Forms.Label()
        Me.YearManufacturedNumeric = New AkWarmUI.NumericTextBox()
        Me.CoolingEfficiencyNumeric = New AkWarmUI.NumericTextBox()
        Me.InputRatingBtuNumeric = New AkWarmUI.NumericTextBox()
        CType(Me.CoolPlantBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(3, 12)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(71, 14)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = "Description:"
        '
        'HeatTransferMediumLabel
        '
        Me.HeatTransferMediumLabel.AutoSize = True
        Me.HeatTransferMediumLabel.Location = New System.Drawing.Point(3, 40)
        Me.HeatTransferMediumLabel.Name = "HeatTransferMediumLabel"
        Me.HeatTransferMediumLabel.Size = New System.Drawing.Size(132, 14)
        Me.HeatTransferMediumLabel.TabIndex = 5
        Me.HeatTransferMediumLabel.Text = "Heat Transfer Medium:"
        '
        'InputRatingLabel
        '
        Me.InputRatingLabel.AutoSize = True
        Me.InputRatingLabel.Location = New System.Drawing.Point(3, 70)
        Me.InputRatingLabel.Name = "InputRatingLabel"
        Me.InputRatingLabel.Size = New System.Drawing.Size(99, 14)
        Me.InputRatingLabel.TabIndex = 7
        Me.InputRatingLabel.Text = "Cooling Capacity:"
        '
        'LabelSeasonalEfficiency
        '
        Me.LabelSeasonalEfficiency.AutoSize = True
        Me.LabelSeasonalEfficiency.Location = New System.Drawing.Point(3, 102)
        Me.LabelSeasonalEfficiency.Name = "LabelSeasonalEfficiency"
        Me.LabelSeasonalEfficiency.Size = New System.Drawing.Size(109, 14)
        Me.LabelSeasonalEfficiency.TabIndex = 12
        Me.LabelSeasonalEfficiency.Text = "Seasonal Efficiency"
        '
        'LabelSeasonalEfficiencyColon
        '
        Me.LabelSeasonalEfficiencyColon.AutoSize = True
        Me.LabelSeasonalEfficiencyColon.Location = New System.Drawing.Point(232, 101)
        Me.LabelSeasonalEfficiencyColon.Name = "LabelSeasonalEfficiencyColon"
        Me.LabelSeasonalEfficiencyColon.Size = New System.Drawing.Size(11, 14)
        Me.LabelSeasonalEfficiencyColon.TabIndex = 14
        Me.LabelSeasonalEfficiencyColon.Text = ":"
        '
        'LabelSeasonalEfficiencyFraction
        '
        Me.LabelSeasonalEfficiencyFraction.AutoSize = True
        Me.LabelSeasonalEfficiencyFraction.Location = New System.Drawing.Point(285, 101)
        Me.LabelSeasonalEfficiencyFraction.Name = "LabelSeasonalEfficiencyFraction"
        Me.LabelSeasonalEfficiencyFraction.Size = New System.Drawing.Size(132, 14)
        Me.LabelSeasonalEfficiencyFraction.TabIndex = 15
        Me.LabelSeasonalEfficiencyFraction.Text = "(fraction, not percent)"
        '
        'LabelYearManufactured
        '
        Me.LabelYearManufactured.AutoSize = True
        Me.LabelYearManufactured.Location = New System.Drawing.Point(3, 131)
        Me.LabelYearManufactured.Name = "LabelYearManufactured"
        Me.LabelYearManufactured.Size = New System.Drawing.Size(115, 14)
        Me.LabelYearManufactured.TabIndex = 16
        Me.LabelYearManufactured.Text = "Year Manufactured:"
        '
        'InputRatingUnitsLabel
        '
        Me.InputRatingUnitsLabel.AutoSize = True
        Me.InputRatingUnitsLabel.Location = New System.Drawing.Point(184, 72)
        Me.InputRatingUnitsLabel.Name = "InputRatingUnitsLabel"
        Me.InputRatingUnitsLabel.Size = New System.Drawing.Size(176, 14)
        Me.InputRatingUnitsLabel.TabIndex = 10
        Me.InputRatingUnitsLabel.Text = "Tons (1 Ton = 12,000 Btu/hr)"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CoolPlantBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(92, 9)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(333, 22)
        Me.DescriptionTextBox.TabIndex = 1
        Me.ToolTipHints.SetToolTip(Me.DescriptionTextBox, "Enter a Short Description or Name for the Cooling Plant.")
        '
        'CoolPlantBindingSource
        '
        Me.CoolPlantBindingSource.DataSource = GetType(AkWarmCalc.CoolingPlant)
        '
        'TransferMediumComboBox
        '
        Me.TransferMediumComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CoolPlantBindingSource, "TransferMedium", True))
        Me.TransferMediumComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TransferMediumComboBox.FormattingEnabled = True
        Me.TransferMediumComboBox.Location = New System.Drawing.Point(157, 37)
        Me.TransferMediumComboBox.Name = "TransferMediumComboBox"
        Me.TransferMediumComboBox.Size = New System.Drawing.Size(94, 22)
        Me.TransferMediumComboBox.TabIndex = 6
        Me.ToolTipHints.SetToolTip(Me.TransferMediumComboBox, "Select the the Method use to transfer cooling from the Plant, either Air or Water" & _
        ".")
        '
        'CoolEfficTypeCombo
        '
        Me.CoolEfficTypeCombo.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CoolPlantBindingSource, "CoolEfficType", True))
        Me.CoolEfficTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoolEfficTypeCombo.FormattingEnabled = True
        Me.CoolEfficTypeCombo.Location = New System.Drawing.Point(122, 98)
        Me.CoolEfficTypeCombo.Name = "CoolEfficTypeCombo"
        Me.CoolEfficTypeCombo.Size = New System.Drawing.Size(104, 22)
        Me.CoolEfficTypeCombo.TabIndex = 11
        Me.ToolTipHints.SetToolTip(Me.CoolEfficTypeCombo, "Choose the Method you will use to enter the Seasonal Efficiency.")
        '
        'NotesText
        '
        Me.NotesText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CoolPlantBindingSource, "Notes", True))
        Me.NotesText.Location = New System.Drawing.Point(6, 238)
        Me.NotesText.Multiline = True
        Me.NotesText.Name = "NotesText"
        Me.NotesText.Size = New System.Drawing.Size(417, 38)
        Me.NotesText.TabIndex = 21
        Me.ToolTipHints.SetToolTip(Me.NotesText, "Enter any general notes about the Cooling Plant.")
        '
        'NameplateText
        '
        Me.NameplateText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameplateText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CoolPlantBindingSource, "NameplateInfo", True))
        Me.NameplateText.Location = New System.Drawing.Point(6, 174)
        Me.NameplateText.Multiline = True
        Me.NameplateText.Name = "NameplateText"
        Me.NameplateText.Size = New System.Drawing.Size(417, 38)
        Me.NameplateText.TabIndex = 19
        Me.ToolTipHints.SetToolTip(Me.NameplateText, "Enter Manufacturer, Model #, and other Nameplate information.")
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSize = True
        Me.NotesLabel.Location = New System.Drawing.Point(3, 221)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(151, 14)
        Me.NotesLabel.TabIndex = 20
        Me.NotesLabel.Text = "General Notes about Plant"
        '
        'NameplateLabel
        '
        Me.NameplateLabel.AutoSize = True
        Me.NameplateLabel.Location = New System.Drawing.Point(7, 157)
        Me.NameplateLabel.Name = "NameplateLabel"
        Me.NameplateLabel.Size = New System.Drawing.Size(297, 14)
        Me.NameplateLabel.TabIndex = 18
        Me.NameplateLabel.Text = "Nameplate Information (e.g. Manufacturer, Model #)"
        '
        'YearManufacturedNumeric
        '
        Me.YearManufacturedNumeric.AllowDecimal = True
        Me.YearManufacturedNumeric.AllowNegative = True
        Me.YearManufacturedNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CoolPlantBindingSource, "YearManufactured", True))
        Me.YearManufacturedNumeric.FormatString = "0"
        Me.YearManufacturedNumeric.Location = New System.Drawing.Point(122, 128)
        Me.YearManufacturedNumeric.Name = "YearManufacturedNumeric"
        Me.YearManufacturedNumeric.Size = New System.Drawing.Size(61, 22)
        Me.YearManufacturedNumeric.TabIndex = 17
        Me.YearManufacturedNumeric.Text = "0"
        Me.YearManufacturedNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.YearManufacturedNumeric, "Enter the Year that the Cooling Plant was manufactured.  Estimate if necessary.")
        Me.YearManufacturedNumeric.Value = 0
        '
        'CoolingEfficiencyNumeric
        '
        Me.CoolingEfficiencyNumeric.AllowDecimal = True
        Me.CoolingEfficiencyNumeric.AllowNegative = True
        Me.CoolingEfficiencyNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CoolPlantBindingSource, "CoolingEfficiency", True))
        Me.CoolingEfficiencyNumeric.FormatString = "0.00"
        Me.CoolingEfficiencyNumeric.Location = New System.Drawing.Point(243, 98)
        Me.CoolingEfficiencyNumeric.Name = "CoolingEfficiencyNumeric"
        Me.CoolingEfficiencyNumeric.Size = New System.Drawing.Size(42, 22)
        Me.CoolingEfficiencyNumeric.TabIndex = 13
        Me.CoolingEfficiencyNumeric.Text = "0.00"
        Me.CoolingEfficiencyNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.CoolingEfficiencyNumeric, "Enter the Cooling Efficiency as a decimal fraction, not percent (e.g. enter 2.45 n" & _
        "ot 245%).")
        Me.CoolingEfficiencyNumeric.Value = 0
        '
        'InputRatingBtuNumeric
        '
        Me.InputRatingBtuNumeric.AllowDecimal = True
        Me.InputRatingBtuNumeric.AllowNegative = True
        Me.InputRatingBtuNumeric.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CoolPlantBindingSource, "CoolingTons", True))
        Me.InputRatingBtuNumeric.FormatString = "0.0"
        Me.InputRatingBtuNumeric.Location = New System.Drawing.Point(123, 68)
        Me.InputRatingBtuNumeric.Name = "InputRatingBtuNumeric"
        Me.InputRatingBtuNumeric.Size = New System.Drawing.Size(59, 22)
        Me.InputRatingBtuNumeric.TabIndex = 8
        Me.InputRatingBtuNumeric.Text = "0.0"
        Me.InputRatingBtuNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipHints.SetToolTip(Me.InputRatingBtuNumeric, "Enter the maximum Cooling Capacity of the plant in Tons (1 Ton = 12,000 Btu/hour)" & _
        ".")
        Me.InputRatingBtuNumeric.Value = 0
        '
        'CoolingPlantControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.NotesText)
        Me.Controls.Add(Me.NameplateText)
        Me.Controls.Add(Me.NotesLabel)
        Me.Controls.Add(Me.NameplateLabel)
        Me.Controls.Add(Me.YearManufacturedNumeric)
        Me.Controls.Add(Me.LabelYearManufactured)
        Me.Controls.Add(Me.LabelSeasonalEfficiencyFraction)
        Me.Controls.Add(Me.LabelSeasonalEfficiencyColon)
        Me.Controls.Add(Me.CoolingEfficiencyNumeric)
        Me.Controls.Add(Me.LabelSeasonalEfficiency)
        Me.Controls.Add(Me.CoolEfficTypeCombo)
        Me.Controls.Add(Me.InputRatingBtuNumeric)
        Me.Controls.Add(Me.TransferMediumComboBox)
        Me.Controls.Add(Me.HeatTransferMediumLabel)
        Me.Controls.Add(Me.InputRatingUnitsLabel)
        Me.Controls.Add(Me.InputRatingLabel)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CoolingPlantControl"
        Me.Size = New System.Drawing.Size(426, 277)
        CType(Me.CoolPlantBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CoolPlantBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TransferMediumComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents InputRatingUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents InputRatingBtuNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents CoolEfficTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CoolingEfficiencyNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents YearManufacturedNumeric As AkWarmUI.NumericTextBox
    Friend WithEvents NotesText As System.Windows.Forms.TextBox
    Friend WithEvents NameplateText As System.Windows.Forms.TextBox
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents NameplateLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents InputRatingLabel As System.Windows.Forms.Label
    Friend WithEvents LabelSeasonalEfficiency As System.Windows.Forms.Label
    Friend WithEvents LabelSeasonalEfficiencyColon As System.Windows.Forms.Label
    Friend WithEvents LabelSeasonalEfficiencyFraction As System.Windows.Forms.Label
    Friend WithEvents LabelYearManufactured As System.Windows.Forms.Label
    Friend WithEvents HeatTransferMediumLabel As System.Windows.Forms.Label


End Class
