<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShellAboveGradeFloorControl
    Inherits ShellComponentControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShellAboveGradeFloorControl))
        Me.LabelExposure = New System.Windows.Forms.Label()
        Me.ComboBoxExposure = New System.Windows.Forms.ComboBox()
        Me.RadioGroupBoxFramingType = New AkWarmUI.RadioGroupBox()
        Me.RadioButtonFramingTJI = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFraming2x = New System.Windows.Forms.RadioButton()
        Me.LabelInsulatingSheathing = New System.Windows.Forms.Label()
        Me.LabelTopInsulationLayer = New System.Windows.Forms.Label()
        Me.LabelBottomInsulationLayer = New System.Windows.Forms.Label()
        Me.RadioGroupBoxQuality = New AkWarmUI.RadioGroupBox()
        Me.RadioButtonQualityVeryDamaged = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQualityDamaged = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQualityOK = New System.Windows.Forms.RadioButton()
        Me.InsulationInputControlSheathing = New AkWarmUI.InsulationInputControl()
        Me.InsulationInputControlTop = New AkWarmUI.InsulationInputControl()
        Me.InsulationInputControlBottom = New AkWarmUI.InsulationInputControl()
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadioGroupBoxFramingType.SuspendLayout()
        Me.RadioGroupBoxQuality.SuspendLayout()
        Me.SuspendLayout()
        '
        'ArithExpressionControlSize
        '
        Me.ArithExpressionControlSize.ButtonText = "Area Calculator..."
        Me.ArithExpressionControlSize.ShowButton = True
        '
        'LabelExposure
        '
        Me.LabelExposure.AutoSize = True
        Me.LabelExposure.Location = New System.Drawing.Point(3, 166)
        Me.LabelExposure.Name = "LabelExposure"
        Me.LabelExposure.Size = New System.Drawing.Size(61, 14)
        Me.LabelExposure.TabIndex = 7
        Me.LabelExposure.Text = "Exposure:"
        '
        'ComboBoxExposure
        '
        Me.ComboBoxExposure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxExposure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxExposure.FormattingEnabled = True
        Me.ComboBoxExposure.Location = New System.Drawing.Point(82, 163)
        Me.ComboBoxExposure.Name = "ComboBoxExposure"
        Me.ComboBoxExposure.Size = New System.Drawing.Size(397, 22)
        Me.ComboBoxExposure.TabIndex = 8
        '
        'RadioGroupBoxFramingType
        '
        Me.RadioGroupBoxFramingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroupBoxFramingType.Controls.Add(Me.RadioButtonFramingTJI)
        Me.RadioGroupBoxFramingType.Controls.Add(Me.RadioButtonFraming2x)
        Me.RadioGroupBoxFramingType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxFramingType.Location = New System.Drawing.Point(6, 195)
        Me.RadioGroupBoxFramingType.Name = "RadioGroupBoxFramingType"
        Me.RadioGroupBoxFramingType.Size = New System.Drawing.Size(491, 47)
        Me.RadioGroupBoxFramingType.TabIndex = 9
        Me.RadioGroupBoxFramingType.TabStop = False
        Me.RadioGroupBoxFramingType.Text = "Framing Type"
        Me.RadioGroupBoxFramingType.Value = "0"
        '
        'RadioButtonFramingTJI
        '
        Me.RadioButtonFramingTJI.AutoSize = True
        Me.RadioButtonFramingTJI.Location = New System.Drawing.Point(134, 19)
        Me.RadioButtonFramingTJI.Name = "RadioButtonFramingTJI"
        Me.RadioButtonFramingTJI.Size = New System.Drawing.Size(88, 18)
        Me.RadioButtonFramingTJI.TabIndex = 1
        Me.RadioButtonFramingTJI.Tag = "1"
        Me.RadioButtonFramingTJI.Text = "I-Joist (TJI)"
        Me.RadioButtonFramingTJI.UseVisualStyleBackColor = True
        '
        'RadioButtonFraming2x
        '
        Me.RadioButtonFraming2x.AutoSize = True
        Me.RadioButtonFraming2x.Checked = True
        Me.RadioButtonFraming2x.Location = New System.Drawing.Point(28, 19)
        Me.RadioButtonFraming2x.Name = "RadioButtonFraming2x"
        Me.RadioButtonFraming2x.Size = New System.Drawing.Size(87, 18)
        Me.RadioButtonFraming2x.TabIndex = 0
        Me.RadioButtonFraming2x.TabStop = True
        Me.RadioButtonFraming2x.Tag = "0"
        Me.RadioButtonFraming2x.Text = "2 x Lumber"
        Me.RadioButtonFraming2x.UseVisualStyleBackColor = True
        '
        'LabelInsulatingSheathing
        '
        Me.LabelInsulatingSheathing.AutoSize = True
        Me.LabelInsulatingSheathing.Location = New System.Drawing.Point(3, 245)
        Me.LabelInsulatingSheathing.Name = "LabelInsulatingSheathing"
        Me.LabelInsulatingSheathing.Size = New System.Drawing.Size(122, 14)
        Me.LabelInsulatingSheathing.TabIndex = 10
        Me.LabelInsulatingSheathing.Text = "Insulating Sheathing:"
        '
        'LabelTopInsulationLayer
        '
        Me.LabelTopInsulationLayer.AutoSize = True
        Me.LabelTopInsulationLayer.Location = New System.Drawing.Point(3, 297)
        Me.LabelTopInsulationLayer.Name = "LabelTopInsulationLayer"
        Me.LabelTopInsulationLayer.Size = New System.Drawing.Size(122, 14)
        Me.LabelTopInsulationLayer.TabIndex = 12
        Me.LabelTopInsulationLayer.Text = "Top Insulation Layer:"
        '
        'LabelBottomInsulationLayer
        '
        Me.LabelBottomInsulationLayer.AutoSize = True
        Me.LabelBottomInsulationLayer.Location = New System.Drawing.Point(3, 349)
        Me.LabelBottomInsulationLayer.Name = "LabelBottomInsulationLayer"
        Me.LabelBottomInsulationLayer.Size = New System.Drawing.Size(141, 14)
        Me.LabelBottomInsulationLayer.TabIndex = 14
        Me.LabelBottomInsulationLayer.Text = "Bottom Insulation Layer:"
        '
        'RadioGroupBoxQuality
        '
        Me.RadioGroupBoxQuality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityVeryDamaged)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityDamaged)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityOK)
        Me.RadioGroupBoxQuality.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxQuality.Location = New System.Drawing.Point(3, 404)
        Me.RadioGroupBoxQuality.Name = "RadioGroupBoxQuality"
        Me.RadioGroupBoxQuality.Size = New System.Drawing.Size(491, 47)
        Me.RadioGroupBoxQuality.TabIndex = 16
        Me.RadioGroupBoxQuality.TabStop = False
        Me.RadioGroupBoxQuality.Text = "Insulation Quality"
        Me.RadioGroupBoxQuality.Value = "0"
        '
        'RadioButtonQualityVeryDamaged
        '
        Me.RadioButtonQualityVeryDamaged.AutoSize = True
        Me.RadioButtonQualityVeryDamaged.Location = New System.Drawing.Point(182, 19)
        Me.RadioButtonQualityVeryDamaged.Name = "RadioButtonQualityVeryDamaged"
        Me.RadioButtonQualityVeryDamaged.Size = New System.Drawing.Size(105, 18)
        Me.RadioButtonQualityVeryDamaged.TabIndex = 2
        Me.RadioButtonQualityVeryDamaged.TabStop = True
        Me.RadioButtonQualityVeryDamaged.Tag = "2"
        Me.RadioButtonQualityVeryDamaged.Text = "Very Damaged"
        Me.RadioButtonQualityVeryDamaged.UseVisualStyleBackColor = True
        '
        'RadioButtonQualityDamaged
        '
        Me.RadioButtonQualityDamaged.AutoSize = True
        Me.RadioButtonQualityDamaged.Location = New System.Drawing.Point(90, 19)
        Me.RadioButtonQualityDamaged.Name = "RadioButtonQualityDamaged"
        Me.RadioButtonQualityDamaged.Size = New System.Drawing.Size(76, 18)
        Me.RadioButtonQualityDamaged.TabIndex = 1
        Me.RadioButtonQualityDamaged.TabStop = True
        Me.RadioButtonQualityDamaged.Tag = "1"
        Me.RadioButtonQualityDamaged.Text = "Damaged"
        Me.RadioButtonQualityDamaged.UseVisualStyleBackColor = True
        '
        'RadioButtonQualityOK
        '
        Me.RadioButtonQualityOK.AutoSize = True
        Me.RadioButtonQualityOK.Checked = True
        Me.RadioButtonQualityOK.Location = New System.Drawing.Point(28, 19)
        Me.RadioButtonQualityOK.Name = "RadioButtonQualityOK"
        Me.RadioButtonQualityOK.Size = New System.Drawing.Size(41, 18)
        Me.RadioButtonQualityOK.TabIndex = 0
        Me.RadioButtonQualityOK.TabStop = True
        Me.RadioButtonQualityOK.Tag = "0"
        Me.RadioButtonQualityOK.Text = "OK"
        Me.RadioButtonQualityOK.UseVisualStyleBackColor = True
        '
        'InsulationInputControlSheathing
        '
        Me.InsulationInputControlSheathing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsulationInputControlSheathing.AutoSize = True
        Me.InsulationInputControlSheathing.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.InsulationInputControlSheathing.CavityThickness = 0!
        Me.InsulationInputControlSheathing.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsulationInputControlSheathing.InsulTypeID = -99
        Me.InsulationInputControlSheathing.Location = New System.Drawing.Point(3, 267)
        Me.InsulationInputControlSheathing.Margin = New System.Windows.Forms.Padding(4)
        Me.InsulationInputControlSheathing.Name = "InsulationInputControlSheathing"
        Me.InsulationInputControlSheathing.Size = New System.Drawing.Size(476, 27)
        Me.InsulationInputControlSheathing.TabIndex = 11
        Me.InsulationInputControlSheathing.Thickness = 0!
        '
        'InsulationInputControlTop
        '
        Me.InsulationInputControlTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsulationInputControlTop.AutoSize = True
        Me.InsulationInputControlTop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.InsulationInputControlTop.CavityThickness = 0!
        Me.InsulationInputControlTop.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsulationInputControlTop.InsulTypeID = -99
        Me.InsulationInputControlTop.Location = New System.Drawing.Point(3, 319)
        Me.InsulationInputControlTop.Margin = New System.Windows.Forms.Padding(4)
        Me.InsulationInputControlTop.Name = "InsulationInputControlTop"
        Me.InsulationInputControlTop.Size = New System.Drawing.Size(476, 27)
        Me.InsulationInputControlTop.TabIndex = 13
        Me.InsulationInputControlTop.Thickness = 0!
        '
        'InsulationInputControlBottom
        '
        Me.InsulationInputControlBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsulationInputControlBottom.AutoSize = True
        Me.InsulationInputControlBottom.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.InsulationInputControlBottom.CavityThickness = 0!
        Me.InsulationInputControlBottom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsulationInputControlBottom.InsulTypeID = -99
        Me.InsulationInputControlBottom.Location = New System.Drawing.Point(3, 371)
        Me.InsulationInputControlBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.InsulationInputControlBottom.Name = "InsulationInputControlBottom"
        Me.InsulationInputControlBottom.Size = New System.Drawing.Size(476, 27)
        Me.InsulationInputControlBottom.TabIndex = 15
        Me.InsulationInputControlBottom.Thickness = 0!
        '
        'ShellAboveGradeFloorControl
        '
        Me.Controls.Add(Me.InsulationInputControlBottom)
        Me.Controls.Add(Me.InsulationInputControlTop)
        Me.Controls.Add(Me.ComboBoxExposure)
        Me.Controls.Add(Me.InsulationInputControlSheathing)
        Me.Controls.Add(Me.RadioGroupBoxQuality)
        Me.Controls.Add(Me.LabelExposure)
        Me.Controls.Add(Me.RadioGroupBoxFramingType)
        Me.Controls.Add(Me.LabelInsulatingSheathing)
        Me.Controls.Add(Me.LabelTopInsulationLayer)
        Me.Controls.Add(Me.LabelBottomInsulationLayer)
        Me.Name = "ShellAboveGradeFloorControl"
        Me.Size = New System.Drawing.Size(500, 456)
        Me.Tag = "0"
        Me.Controls.SetChildIndex(Me.LabelBottomInsulationLayer, 0)
        Me.Controls.SetChildIndex(Me.LabelTopInsulationLayer, 0)
        Me.Controls.SetChildIndex(Me.LabelInsulatingSheathing, 0)
        Me.Controls.SetChildIndex(Me.RadioGroupBoxFramingType, 0)
        Me.Controls.SetChildIndex(Me.LabelExposure, 0)
        Me.Controls.SetChildIndex(Me.RadioGroupBoxQuality, 0)
        Me.Controls.SetChildIndex(Me.InsulationInputControlSheathing, 0)
        Me.Controls.SetChildIndex(Me.ComboBoxExposure, 0)
        Me.Controls.SetChildIndex(Me.ArithExpressionControlSize, 0)
        Me.Controls.SetChildIndex(Me.InsulationInputControlTop, 0)
        Me.Controls.SetChildIndex(Me.InsulationInputControlBottom, 0)
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadioGroupBoxFramingType.ResumeLayout(False)
        Me.RadioGroupBoxFramingType.PerformLayout()
        Me.RadioGroupBoxQuality.ResumeLayout(False)
        Me.RadioGroupBoxQuality.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelExposure As System.Windows.Forms.Label
    Friend WithEvents ComboBoxExposure As System.Windows.Forms.ComboBox
    Friend WithEvents RadioGroupBoxFramingType As RadioGroupBox
    Friend WithEvents RadioButtonFramingTJI As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFraming2x As System.Windows.Forms.RadioButton
    Friend WithEvents LabelInsulatingSheathing As System.Windows.Forms.Label
    Friend WithEvents LabelTopInsulationLayer As System.Windows.Forms.Label
    Friend WithEvents LabelBottomInsulationLayer As System.Windows.Forms.Label
    Friend WithEvents RadioGroupBoxQuality As RadioGroupBox
    Friend WithEvents RadioButtonQualityVeryDamaged As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQualityDamaged As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQualityOK As System.Windows.Forms.RadioButton
    Friend WithEvents InsulationInputControlSheathing As InsulationInputControl
    Friend WithEvents InsulationInputControlTop As InsulationInputControl
    Friend WithEvents InsulationInputControlBottom As InsulationInputControl

End Class
