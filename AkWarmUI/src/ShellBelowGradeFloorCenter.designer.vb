<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShellBelowGradeFloorCenter
    Inherits AkWarmUI.ShellComponentControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShellBelowGradeFloorCenter))
        Me.RadioButtonOnGrade = New System.Windows.Forms.RadioButton()
        Me.GroupBoxFloorLocation = New System.Windows.Forms.GroupBox()
        Me.PanelDistBelowGrade = New System.Windows.Forms.Panel()
        Me.NumericTextBoxDistBelowGrade = New AkWarmUI.NumericTextBox()
        Me.LabelDistBelowGrade = New System.Windows.Forms.Label()
        Me.RadioButtonBelowGrade = New System.Windows.Forms.RadioButton()
        Me.LabelCenterInsulation = New System.Windows.Forms.Label()
        Me.RadioGroupBoxQuality = New AkWarmUI.RadioGroupBox()
        Me.RadioButtonQualityVeryDamaged = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQualityDamaged = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQualityOK = New System.Windows.Forms.RadioButton()
        Me.InsulationInputControlCenter = New AkWarmUI.InsulationInputControl()
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFloorLocation.SuspendLayout()
        Me.PanelDistBelowGrade.SuspendLayout()
        Me.RadioGroupBoxQuality.SuspendLayout()
        Me.SuspendLayout()
        '
        'ArithExpressionControlSize
        '
        Me.ArithExpressionControlSize.ButtonText = "Area Calculator..."
        Me.ArithExpressionControlSize.ShowButton = True
        '
        'RadioButtonOnGrade
        '
        Me.RadioButtonOnGrade.AutoSize = True
        Me.RadioButtonOnGrade.Location = New System.Drawing.Point(53, 25)
        Me.RadioButtonOnGrade.Name = "RadioButtonOnGrade"
        Me.RadioButtonOnGrade.Size = New System.Drawing.Size(92, 22)
        Me.RadioButtonOnGrade.TabIndex = 0
        Me.RadioButtonOnGrade.Text = "On Grade"
        Me.RadioButtonOnGrade.UseVisualStyleBackColor = True
        '
        'GroupBoxFloorLocation
        '
        Me.GroupBoxFloorLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFloorLocation.Controls.Add(Me.PanelDistBelowGrade)
        Me.GroupBoxFloorLocation.Controls.Add(Me.RadioButtonBelowGrade)
        Me.GroupBoxFloorLocation.Controls.Add(Me.RadioButtonOnGrade)
        Me.GroupBoxFloorLocation.Location = New System.Drawing.Point(3, 163)
        Me.GroupBoxFloorLocation.Name = "GroupBoxFloorLocation"
        Me.GroupBoxFloorLocation.Size = New System.Drawing.Size(494, 90)
        Me.GroupBoxFloorLocation.TabIndex = 8
        Me.GroupBoxFloorLocation.TabStop = False
        Me.GroupBoxFloorLocation.Text = "Floor &Location"
        '
        'PanelDistBelowGrade
        '
        Me.PanelDistBelowGrade.AutoSize = True
        Me.PanelDistBelowGrade.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelDistBelowGrade.Controls.Add(Me.NumericTextBoxDistBelowGrade)
        Me.PanelDistBelowGrade.Controls.Add(Me.LabelDistBelowGrade)
        Me.PanelDistBelowGrade.Location = New System.Drawing.Point(6, 53)
        Me.PanelDistBelowGrade.Name = "PanelDistBelowGrade"
        Me.PanelDistBelowGrade.Size = New System.Drawing.Size(324, 32)
        Me.PanelDistBelowGrade.TabIndex = 4
        '
        'NumericTextBoxDistBelowGrade
        '
        Me.NumericTextBoxDistBelowGrade.AllowDecimal = True
        Me.NumericTextBoxDistBelowGrade.AllowNegative = False
        Me.NumericTextBoxDistBelowGrade.FormatString = ""
        Me.NumericTextBoxDistBelowGrade.Location = New System.Drawing.Point(266, 3)
        Me.NumericTextBoxDistBelowGrade.Name = "NumericTextBoxDistBelowGrade"
        Me.NumericTextBoxDistBelowGrade.Size = New System.Drawing.Size(55, 26)
        Me.NumericTextBoxDistBelowGrade.TabIndex = 4
        Me.NumericTextBoxDistBelowGrade.Text = "0"
        Me.NumericTextBoxDistBelowGrade.Value = 0
        '
        'LabelDistBelowGrade
        '
        Me.LabelDistBelowGrade.AutoSize = True
        Me.LabelDistBelowGrade.Location = New System.Drawing.Point(11, 6)
        Me.LabelDistBelowGrade.Name = "LabelDistBelowGrade"
        Me.LabelDistBelowGrade.Size = New System.Drawing.Size(249, 18)
        Me.LabelDistBelowGrade.TabIndex = 2
        Me.LabelDistBelowGrade.Text = "Average Distance Below Grade, feet:"
        '
        'RadioButtonBelowGrade
        '
        Me.RadioButtonBelowGrade.AutoSize = True
        Me.RadioButtonBelowGrade.Checked = True
        Me.RadioButtonBelowGrade.Location = New System.Drawing.Point(170, 25)
        Me.RadioButtonBelowGrade.Name = "RadioButtonBelowGrade"
        Me.RadioButtonBelowGrade.Size = New System.Drawing.Size(110, 22)
        Me.RadioButtonBelowGrade.TabIndex = 1
        Me.RadioButtonBelowGrade.TabStop = True
        Me.RadioButtonBelowGrade.Text = "Below Grade"
        Me.RadioButtonBelowGrade.UseVisualStyleBackColor = True
        '
        'LabelCenterInsulation
        '
        Me.LabelCenterInsulation.AutoSize = True
        Me.LabelCenterInsulation.Location = New System.Drawing.Point(3, 256)
        Me.LabelCenterInsulation.Name = "LabelCenterInsulation"
        Me.LabelCenterInsulation.Size = New System.Drawing.Size(123, 18)
        Me.LabelCenterInsulation.TabIndex = 9
        Me.LabelCenterInsulation.Text = "Center Insulation:"
        '
        'RadioGroupBoxQuality
        '
        Me.RadioGroupBoxQuality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityVeryDamaged)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityDamaged)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityOK)
        Me.RadioGroupBoxQuality.Location = New System.Drawing.Point(3, 311)
        Me.RadioGroupBoxQuality.Name = "RadioGroupBoxQuality"
        Me.RadioGroupBoxQuality.Size = New System.Drawing.Size(491, 55)
        Me.RadioGroupBoxQuality.TabIndex = 11
        Me.RadioGroupBoxQuality.TabStop = False
        Me.RadioGroupBoxQuality.Text = "Insulation Quality"
        Me.RadioGroupBoxQuality.Value = "0"
        '
        'RadioButtonQualityVeryDamaged
        '
        Me.RadioButtonQualityVeryDamaged.AutoSize = True
        Me.RadioButtonQualityVeryDamaged.Location = New System.Drawing.Point(225, 25)
        Me.RadioButtonQualityVeryDamaged.Name = "RadioButtonQualityVeryDamaged"
        Me.RadioButtonQualityVeryDamaged.Size = New System.Drawing.Size(180, 22)
        Me.RadioButtonQualityVeryDamaged.TabIndex = 2
        Me.RadioButtonQualityVeryDamaged.TabStop = True
        Me.RadioButtonQualityVeryDamaged.Tag = "2"
        Me.RadioButtonQualityVeryDamaged.Text = "Very Damaged (-33%)"
        Me.RadioButtonQualityVeryDamaged.UseVisualStyleBackColor = True
        '
        'RadioButtonQualityDamaged
        '
        Me.RadioButtonQualityDamaged.AutoSize = True
        Me.RadioButtonQualityDamaged.Location = New System.Drawing.Point(82, 25)
        Me.RadioButtonQualityDamaged.Name = "RadioButtonQualityDamaged"
        Me.RadioButtonQualityDamaged.Size = New System.Drawing.Size(137, 22)
        Me.RadioButtonQualityDamaged.TabIndex = 1
        Me.RadioButtonQualityDamaged.TabStop = True
        Me.RadioButtonQualityDamaged.Tag = "1"
        Me.RadioButtonQualityDamaged.Text = "Damaged (-5%)"
        Me.RadioButtonQualityDamaged.UseVisualStyleBackColor = True
        '
        'RadioButtonQualityOK
        '
        Me.RadioButtonQualityOK.AutoSize = True
        Me.RadioButtonQualityOK.Checked = True
        Me.RadioButtonQualityOK.Location = New System.Drawing.Point(27, 25)
        Me.RadioButtonQualityOK.Name = "RadioButtonQualityOK"
        Me.RadioButtonQualityOK.Size = New System.Drawing.Size(49, 22)
        Me.RadioButtonQualityOK.TabIndex = 0
        Me.RadioButtonQualityOK.TabStop = True
        Me.RadioButtonQualityOK.Tag = "0"
        Me.RadioButtonQualityOK.Text = "OK"
        Me.RadioButtonQualityOK.UseVisualStyleBackColor = True
        '
        'InsulationInputControlCenter
        '
        Me.InsulationInputControlCenter.AutoSize = True
        Me.InsulationInputControlCenter.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.InsulationInputControlCenter.CavityThickness = 0!
        Me.InsulationInputControlCenter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsulationInputControlCenter.InsulTypeID = -99
        Me.InsulationInputControlCenter.Location = New System.Drawing.Point(4, 278)
        Me.InsulationInputControlCenter.Margin = New System.Windows.Forms.Padding(4)
        Me.InsulationInputControlCenter.Name = "InsulationInputControlCenter"
        Me.InsulationInputControlCenter.Size = New System.Drawing.Size(475, 26)
        Me.InsulationInputControlCenter.TabIndex = 10
        Me.InsulationInputControlCenter.Thickness = 0!
        '
        'ShellBelowGradeFloorCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.Controls.Add(Me.InsulationInputControlCenter)
        Me.Controls.Add(Me.RadioGroupBoxQuality)
        Me.Controls.Add(Me.GroupBoxFloorLocation)
        Me.Controls.Add(Me.LabelCenterInsulation)
        Me.Name = "ShellBelowGradeFloorCenter"
        Me.Size = New System.Drawing.Size(500, 372)
        Me.Controls.SetChildIndex(Me.LabelCenterInsulation, 0)
        Me.Controls.SetChildIndex(Me.GroupBoxFloorLocation, 0)
        Me.Controls.SetChildIndex(Me.ArithExpressionControlSize, 0)
        Me.Controls.SetChildIndex(Me.RadioGroupBoxQuality, 0)
        Me.Controls.SetChildIndex(Me.InsulationInputControlCenter, 0)
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFloorLocation.ResumeLayout(False)
        Me.GroupBoxFloorLocation.PerformLayout()
        Me.PanelDistBelowGrade.ResumeLayout(False)
        Me.PanelDistBelowGrade.PerformLayout()
        Me.RadioGroupBoxQuality.ResumeLayout(False)
        Me.RadioGroupBoxQuality.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButtonOnGrade As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxFloorLocation As System.Windows.Forms.GroupBox
    Friend WithEvents LabelDistBelowGrade As System.Windows.Forms.Label
    Friend WithEvents RadioButtonBelowGrade As System.Windows.Forms.RadioButton
    Friend WithEvents LabelCenterInsulation As System.Windows.Forms.Label
    Friend WithEvents PanelDistBelowGrade As System.Windows.Forms.Panel
    Friend WithEvents RadioGroupBoxQuality As AkWarmUI.RadioGroupBox
    Friend WithEvents RadioButtonQualityVeryDamaged As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQualityDamaged As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQualityOK As System.Windows.Forms.RadioButton
    Friend WithEvents InsulationInputControlCenter As AkWarmUI.InsulationInputControl
    Friend WithEvents NumericTextBoxDistBelowGrade As AkWarmUI.NumericTextBox

End Class
