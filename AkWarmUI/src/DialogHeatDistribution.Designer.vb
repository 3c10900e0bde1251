<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogHeatDistribution
    Inherits System.Windows.Forms.Form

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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.LabelSubtractiveLeakageTest = New System.Windows.Forms.Label()
        Me.LabelCFM = New System.Windows.Forms.Label()
        Me.PanelAdditionalDuctInputs = New System.Windows.Forms.Panel()
        Me.NumericTextBoxLeakageTestResults = New NumericTextBox()
        Me.CheckBoxMeetsIECCReducedLeakage = New System.Windows.Forms.CheckBox()
        Me.ComboBoxDuctConstructionQuality = New System.Windows.Forms.ComboBox()
        Me.LabelDuctConstructionQuality = New System.Windows.Forms.Label()
        Me.LabelUnconditionedSpace = New System.Windows.Forms.Label()
        Me.LabelPercent = New System.Windows.Forms.Label()
        Me.LabelInsulated = New System.Windows.Forms.Label()
        Me.NumericUpDownUnconditionedPct = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxUnconditionedInsulation = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSemiConditionedInsulation = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownSemiConditionedPct = New System.Windows.Forms.NumericUpDown()
        Me.LabelSemiConditionedSpace = New System.Windows.Forms.Label()
        Me.LabelConditionedSpace = New System.Windows.Forms.Label()
        Me.NumericUpDownConditionedPct = New System.Windows.Forms.NumericUpDown()
        Me.LabelSpaceType = New System.Windows.Forms.Label()
        Me.CheckBoxDuctworkInGarage = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout
        Me.PanelAdditionalDuctInputs.SuspendLayout
        CType(Me.NumericUpDownUnconditionedPct,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.NumericUpDownSemiConditionedPct,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.NumericUpDownConditionedPct,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(213, 276)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 42)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.AutoSize = true
        Me.OK_Button.Location = New System.Drawing.Point(3, 6)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 30)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.AutoSize = true
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 6)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 30)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'LabelSubtractiveLeakageTest
        '
        Me.LabelSubtractiveLeakageTest.AutoSize = true
        Me.LabelSubtractiveLeakageTest.Location = New System.Drawing.Point(3, 61)
        Me.LabelSubtractiveLeakageTest.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelSubtractiveLeakageTest.Name = "LabelSubtractiveLeakageTest"
        Me.LabelSubtractiveLeakageTest.Size = New System.Drawing.Size(141, 28)
        Me.LabelSubtractiveLeakageTest.TabIndex = 1
        Me.LabelSubtractiveLeakageTest.Text = "Duct Leakage"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Test Result (if available):"
        '
        'LabelCFM
        '
        Me.LabelCFM.AutoSize = true
        Me.LabelCFM.Location = New System.Drawing.Point(254, 75)
        Me.LabelCFM.Name = "LabelCFM"
        Me.LabelCFM.Size = New System.Drawing.Size(27, 14)
        Me.LabelCFM.TabIndex = 3
        Me.LabelCFM.Text = "cfm"
        '
        'PanelAdditionalDuctInputs
        '
        Me.PanelAdditionalDuctInputs.Controls.Add(Me.CheckBoxDuctworkInGarage)
        Me.PanelAdditionalDuctInputs.Controls.Add(Me.NumericTextBoxLeakageTestResults)
        Me.PanelAdditionalDuctInputs.Controls.Add(Me.CheckBoxMeetsIECCReducedLeakage)
        Me.PanelAdditionalDuctInputs.Controls.Add(Me.ComboBoxDuctConstructionQuality)
        Me.PanelAdditionalDuctInputs.Controls.Add(Me.LabelDuctConstructionQuality)
        Me.PanelAdditionalDuctInputs.Controls.Add(Me.LabelCFM)
        Me.PanelAdditionalDuctInputs.Controls.Add(Me.LabelSubtractiveLeakageTest)
        Me.PanelAdditionalDuctInputs.Location = New System.Drawing.Point(12, 142)
        Me.PanelAdditionalDuctInputs.Name = "PanelAdditionalDuctInputs"
        Me.PanelAdditionalDuctInputs.Size = New System.Drawing.Size(347, 128)
        Me.PanelAdditionalDuctInputs.TabIndex = 5
        '
        'NumericTextBoxLeakageTestResults
        '
        Me.NumericTextBoxLeakageTestResults.AllowDecimal = true
        Me.NumericTextBoxLeakageTestResults.AllowNegative = false
        Me.NumericTextBoxLeakageTestResults.AllowNull = false
        Me.NumericTextBoxLeakageTestResults.FormatString = "###.#;;#"
        Me.NumericTextBoxLeakageTestResults.Location = New System.Drawing.Point(204, 72)
        Me.NumericTextBoxLeakageTestResults.Name = "NumericTextBoxLeakageTestResults"
        Me.NumericTextBoxLeakageTestResults.Size = New System.Drawing.Size(44, 22)
        Me.NumericTextBoxLeakageTestResults.TabIndex = 2
        Me.NumericTextBoxLeakageTestResults.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLeakageTestResults.Value = 0
        '
        'CheckBoxMeetsIECCReducedLeakage
        '
        Me.CheckBoxMeetsIECCReducedLeakage.AutoSize = true
        Me.CheckBoxMeetsIECCReducedLeakage.Location = New System.Drawing.Point(6, 100)
        Me.CheckBoxMeetsIECCReducedLeakage.Name = "CheckBoxMeetsIECCReducedLeakage"
        Me.CheckBoxMeetsIECCReducedLeakage.Size = New System.Drawing.Size(224, 18)
        Me.CheckBoxMeetsIECCReducedLeakage.TabIndex = 4
        Me.CheckBoxMeetsIECCReducedLeakage.Text = "Meets IECC Reduced Leakage Spec "
        Me.CheckBoxMeetsIECCReducedLeakage.UseVisualStyleBackColor = true
        '
        'ComboBoxDuctConstructionQuality
        '
        Me.ComboBoxDuctConstructionQuality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuctConstructionQuality.FormattingEnabled = true
        Me.ComboBoxDuctConstructionQuality.Location = New System.Drawing.Point(204, 33)
        Me.ComboBoxDuctConstructionQuality.Name = "ComboBoxDuctConstructionQuality"
        Me.ComboBoxDuctConstructionQuality.Size = New System.Drawing.Size(139, 22)
        Me.ComboBoxDuctConstructionQuality.TabIndex = 0
        '
        'LabelDuctConstructionQuality
        '
        Me.LabelDuctConstructionQuality.AutoSize = true
        Me.LabelDuctConstructionQuality.Location = New System.Drawing.Point(3, 36)
        Me.LabelDuctConstructionQuality.Name = "LabelDuctConstructionQuality"
        Me.LabelDuctConstructionQuality.Size = New System.Drawing.Size(166, 14)
        Me.LabelDuctConstructionQuality.TabIndex = 17
        Me.LabelDuctConstructionQuality.Text = "Quality of Duct Construction:"
        '
        'LabelUnconditionedSpace
        '
        Me.LabelUnconditionedSpace.AutoSize = true
        Me.LabelUnconditionedSpace.Location = New System.Drawing.Point(12, 53)
        Me.LabelUnconditionedSpace.Name = "LabelUnconditionedSpace"
        Me.LabelUnconditionedSpace.Size = New System.Drawing.Size(90, 14)
        Me.LabelUnconditionedSpace.TabIndex = 6
        Me.LabelUnconditionedSpace.Text = "Unconditioned:"
        '
        'LabelPercent
        '
        Me.LabelPercent.AutoSize = true
        Me.LabelPercent.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelPercent.Location = New System.Drawing.Point(135, 7)
        Me.LabelPercent.Name = "LabelPercent"
        Me.LabelPercent.Size = New System.Drawing.Size(102, 28)
        Me.LabelPercent.TabIndex = 7
        Me.LabelPercent.Text = "% of Ductwork"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"In this Space"
        Me.LabelPercent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelInsulated
        '
        Me.LabelInsulated.AutoSize = true
        Me.LabelInsulated.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelInsulated.Location = New System.Drawing.Point(262, 7)
        Me.LabelInsulated.Name = "LabelInsulated"
        Me.LabelInsulated.Size = New System.Drawing.Size(65, 28)
        Me.LabelInsulated.TabIndex = 8
        Me.LabelInsulated.Text = "Insulated"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"to R-19"
        Me.LabelInsulated.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'NumericUpDownUnconditionedPct
        '
        Me.NumericUpDownUnconditionedPct.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownUnconditionedPct.Location = New System.Drawing.Point(163, 51)
        Me.NumericUpDownUnconditionedPct.Name = "NumericUpDownUnconditionedPct"
        Me.NumericUpDownUnconditionedPct.Size = New System.Drawing.Size(49, 22)
        Me.NumericUpDownUnconditionedPct.TabIndex = 0
        Me.NumericUpDownUnconditionedPct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxUnconditionedInsulation
        '
        Me.CheckBoxUnconditionedInsulation.AutoSize = true
        Me.CheckBoxUnconditionedInsulation.Location = New System.Drawing.Point(280, 54)
        Me.CheckBoxUnconditionedInsulation.Name = "CheckBoxUnconditionedInsulation"
        Me.CheckBoxUnconditionedInsulation.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxUnconditionedInsulation.TabIndex = 1
        Me.CheckBoxUnconditionedInsulation.UseVisualStyleBackColor = true
        '
        'CheckBoxSemiConditionedInsulation
        '
        Me.CheckBoxSemiConditionedInsulation.AutoSize = true
        Me.CheckBoxSemiConditionedInsulation.Location = New System.Drawing.Point(280, 86)
        Me.CheckBoxSemiConditionedInsulation.Name = "CheckBoxSemiConditionedInsulation"
        Me.CheckBoxSemiConditionedInsulation.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSemiConditionedInsulation.TabIndex = 3
        Me.CheckBoxSemiConditionedInsulation.UseVisualStyleBackColor = true
        '
        'NumericUpDownSemiConditionedPct
        '
        Me.NumericUpDownSemiConditionedPct.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownSemiConditionedPct.Location = New System.Drawing.Point(163, 82)
        Me.NumericUpDownSemiConditionedPct.Name = "NumericUpDownSemiConditionedPct"
        Me.NumericUpDownSemiConditionedPct.Size = New System.Drawing.Size(49, 22)
        Me.NumericUpDownSemiConditionedPct.TabIndex = 2
        Me.NumericUpDownSemiConditionedPct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelSemiConditionedSpace
        '
        Me.LabelSemiConditionedSpace.AutoSize = true
        Me.LabelSemiConditionedSpace.Location = New System.Drawing.Point(12, 84)
        Me.LabelSemiConditionedSpace.Name = "LabelSemiConditionedSpace"
        Me.LabelSemiConditionedSpace.Size = New System.Drawing.Size(105, 14)
        Me.LabelSemiConditionedSpace.TabIndex = 11
        Me.LabelSemiConditionedSpace.Text = "Semi-conditioned:"
        '
        'LabelConditionedSpace
        '
        Me.LabelConditionedSpace.AutoSize = true
        Me.LabelConditionedSpace.Location = New System.Drawing.Point(12, 116)
        Me.LabelConditionedSpace.Name = "LabelConditionedSpace"
        Me.LabelConditionedSpace.Size = New System.Drawing.Size(76, 14)
        Me.LabelConditionedSpace.TabIndex = 14
        Me.LabelConditionedSpace.Text = "Conditioned:"
        '
        'NumericUpDownConditionedPct
        '
        Me.NumericUpDownConditionedPct.Enabled = false
        Me.NumericUpDownConditionedPct.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownConditionedPct.Location = New System.Drawing.Point(163, 114)
        Me.NumericUpDownConditionedPct.Name = "NumericUpDownConditionedPct"
        Me.NumericUpDownConditionedPct.ReadOnly = true
        Me.NumericUpDownConditionedPct.Size = New System.Drawing.Size(49, 22)
        Me.NumericUpDownConditionedPct.TabIndex = 4
        Me.NumericUpDownConditionedPct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownConditionedPct.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'LabelSpaceType
        '
        Me.LabelSpaceType.AutoSize = true
        Me.LabelSpaceType.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelSpaceType.Location = New System.Drawing.Point(12, 14)
        Me.LabelSpaceType.Name = "LabelSpaceType"
        Me.LabelSpaceType.Size = New System.Drawing.Size(93, 14)
        Me.LabelSpaceType.TabIndex = 16
        Me.LabelSpaceType.Text = "Type of Space"
        '
        'CheckBoxDuctworkInGarage
        '
        Me.CheckBoxDuctworkInGarage.AutoSize = true
        Me.CheckBoxDuctworkInGarage.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxDuctworkInGarage.Name = "CheckBoxDuctworkInGarage"
        Me.CheckBoxDuctworkInGarage.Size = New System.Drawing.Size(231, 18)
        Me.CheckBoxDuctworkInGarage.TabIndex = 17
        Me.CheckBoxDuctworkInGarage.Text = "Is there any ductwork in the garage?"
        Me.CheckBoxDuctworkInGarage.UseVisualStyleBackColor = true
        '
        'DialogHeatDistribution
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 14!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(371, 329)
        Me.Controls.Add(Me.LabelSpaceType)
        Me.Controls.Add(Me.NumericUpDownConditionedPct)
        Me.Controls.Add(Me.LabelConditionedSpace)
        Me.Controls.Add(Me.CheckBoxSemiConditionedInsulation)
        Me.Controls.Add(Me.NumericUpDownSemiConditionedPct)
        Me.Controls.Add(Me.LabelSemiConditionedSpace)
        Me.Controls.Add(Me.CheckBoxUnconditionedInsulation)
        Me.Controls.Add(Me.NumericUpDownUnconditionedPct)
        Me.Controls.Add(Me.LabelInsulated)
        Me.Controls.Add(Me.LabelPercent)
        Me.Controls.Add(Me.LabelUnconditionedSpace)
        Me.Controls.Add(Me.PanelAdditionalDuctInputs)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "DialogHeatDistribution"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Heat Distribution"
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        Me.PanelAdditionalDuctInputs.ResumeLayout(false)
        Me.PanelAdditionalDuctInputs.PerformLayout
        CType(Me.NumericUpDownUnconditionedPct,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.NumericUpDownSemiConditionedPct,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.NumericUpDownConditionedPct,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents LabelSubtractiveLeakageTest As System.Windows.Forms.Label
    Friend WithEvents LabelCFM As System.Windows.Forms.Label
    Friend WithEvents PanelAdditionalDuctInputs As System.Windows.Forms.Panel
    Friend WithEvents LabelUnconditionedSpace As System.Windows.Forms.Label
    Friend WithEvents LabelPercent As System.Windows.Forms.Label
    Friend WithEvents LabelInsulated As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownUnconditionedPct As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxUnconditionedInsulation As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSemiConditionedInsulation As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownSemiConditionedPct As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSemiConditionedSpace As System.Windows.Forms.Label
    Friend WithEvents LabelConditionedSpace As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownConditionedPct As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSpaceType As System.Windows.Forms.Label
    Friend WithEvents LabelDuctConstructionQuality As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDuctConstructionQuality As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxMeetsIECCReducedLeakage As System.Windows.Forms.CheckBox
    Friend WithEvents NumericTextBoxLeakageTestResults As NumericTextBox
    Friend WithEvents CheckBoxDuctworkInGarage As CheckBox
End Class
