<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShellCeilingAtticControl
    Inherits ShellComponentControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShellCeilingAtticControl))
        Me.RadioGroupBoxFramingSpacing = New AkWarmUI.RadioGroupBox()
        Me.RadioButton24Inch = New System.Windows.Forms.RadioButton()
        Me.RadioButton16Inch = New System.Windows.Forms.RadioButton()
        Me.RadioGroupBoxQuality = New AkWarmUI.RadioGroupBox()
        Me.RadioButtonQualityVeryDamaged = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQualityDamaged = New System.Windows.Forms.RadioButton()
        Me.RadioButtonQualityOK = New System.Windows.Forms.RadioButton()
        Me.RadioGroupBoxFramingType = New AkWarmUI.RadioGroupBox()
        Me.RadioButtonFramingAdvanced = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFramingStandard = New System.Windows.Forms.RadioButton()
        Me.GroupBoxInsulatingSheathing = New System.Windows.Forms.GroupBox()
        Me.InsulationInputControlSheathing = New AkWarmUI.InsulationInputControl()
        Me.GroupBoxBottomInsulationLayer = New System.Windows.Forms.GroupBox()
        Me.InsulationInputControlBottom = New AkWarmUI.InsulationInputControl()
        Me.GroupBoxTopInsulationLayer = New System.Windows.Forms.GroupBox()
        Me.InsulationInputControlTop = New AkWarmUI.InsulationInputControl()
        Me.ButtonConvertFlatToSloped = New System.Windows.Forms.Button()
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadioGroupBoxFramingSpacing.SuspendLayout()
        Me.RadioGroupBoxQuality.SuspendLayout()
        Me.RadioGroupBoxFramingType.SuspendLayout()
        Me.GroupBoxInsulatingSheathing.SuspendLayout()
        Me.GroupBoxBottomInsulationLayer.SuspendLayout()
        Me.GroupBoxTopInsulationLayer.SuspendLayout()
        Me.SuspendLayout()
        '
        'ArithExpressionControlSize
        '
        Me.ArithExpressionControlSize.ButtonText = "Area Calculator..."
        Me.ArithExpressionControlSize.ShowButton = True
        '
        'RadioGroupBoxFramingSpacing
        '
        Me.RadioGroupBoxFramingSpacing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroupBoxFramingSpacing.Controls.Add(Me.RadioButton24Inch)
        Me.RadioGroupBoxFramingSpacing.Controls.Add(Me.RadioButton16Inch)
        Me.RadioGroupBoxFramingSpacing.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxFramingSpacing.Location = New System.Drawing.Point(289, 163)
        Me.RadioGroupBoxFramingSpacing.Name = "RadioGroupBoxFramingSpacing"
        Me.RadioGroupBoxFramingSpacing.Size = New System.Drawing.Size(208, 57)
        Me.RadioGroupBoxFramingSpacing.TabIndex = 8
        Me.RadioGroupBoxFramingSpacing.TabStop = False
        Me.RadioGroupBoxFramingSpacing.Text = "Framing Spacing"
        Me.RadioGroupBoxFramingSpacing.Value = 0
        '
        'RadioButton24Inch
        '
        Me.RadioButton24Inch.AutoSize = True
        Me.RadioButton24Inch.Location = New System.Drawing.Point(98, 25)
        Me.RadioButton24Inch.Name = "RadioButton24Inch"
        Me.RadioButton24Inch.Size = New System.Drawing.Size(72, 18)
        Me.RadioButton24Inch.TabIndex = 1
        Me.RadioButton24Inch.TabStop = True
        Me.RadioButton24Inch.Tag = "24"
        Me.RadioButton24Inch.Text = "24"" O.C."
        Me.RadioButton24Inch.UseVisualStyleBackColor = True
        '
        'RadioButton16Inch
        '
        Me.RadioButton16Inch.AutoSize = True
        Me.RadioButton16Inch.Location = New System.Drawing.Point(6, 25)
        Me.RadioButton16Inch.Name = "RadioButton16Inch"
        Me.RadioButton16Inch.Size = New System.Drawing.Size(72, 18)
        Me.RadioButton16Inch.TabIndex = 0
        Me.RadioButton16Inch.TabStop = True
        Me.RadioButton16Inch.Tag = "16"
        Me.RadioButton16Inch.Text = "16"" O.C."
        Me.RadioButton16Inch.UseVisualStyleBackColor = True
        '
        'RadioGroupBoxQuality
        '
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityVeryDamaged)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityDamaged)
        Me.RadioGroupBoxQuality.Controls.Add(Me.RadioButtonQualityOK)
        Me.RadioGroupBoxQuality.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxQuality.Location = New System.Drawing.Point(3, 424)
        Me.RadioGroupBoxQuality.Name = "RadioGroupBoxQuality"
        Me.RadioGroupBoxQuality.Size = New System.Drawing.Size(494, 52)
        Me.RadioGroupBoxQuality.TabIndex = 12
        Me.RadioGroupBoxQuality.TabStop = False
        Me.RadioGroupBoxQuality.Text = "Insulation Quality"
        Me.RadioGroupBoxQuality.Value = "0"
        '
        'RadioButtonQualityVeryDamaged
        '
        Me.RadioButtonQualityVeryDamaged.AutoSize = True
        Me.RadioButtonQualityVeryDamaged.Location = New System.Drawing.Point(176, 25)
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
        Me.RadioButtonQualityDamaged.Location = New System.Drawing.Point(78, 25)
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
        Me.RadioButtonQualityOK.Location = New System.Drawing.Point(23, 25)
        Me.RadioButtonQualityOK.Name = "RadioButtonQualityOK"
        Me.RadioButtonQualityOK.Size = New System.Drawing.Size(41, 18)
        Me.RadioButtonQualityOK.TabIndex = 0
        Me.RadioButtonQualityOK.TabStop = True
        Me.RadioButtonQualityOK.Tag = "0"
        Me.RadioButtonQualityOK.Text = "OK"
        Me.RadioButtonQualityOK.UseVisualStyleBackColor = True
        '
        'RadioGroupBoxFramingType
        '
        Me.RadioGroupBoxFramingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGroupBoxFramingType.Controls.Add(Me.RadioButtonFramingAdvanced)
        Me.RadioGroupBoxFramingType.Controls.Add(Me.RadioButtonFramingStandard)
        Me.RadioGroupBoxFramingType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxFramingType.Location = New System.Drawing.Point(3, 163)
        Me.RadioGroupBoxFramingType.Name = "RadioGroupBoxFramingType"
        Me.RadioGroupBoxFramingType.Size = New System.Drawing.Size(280, 57)
        Me.RadioGroupBoxFramingType.TabIndex = 7
        Me.RadioGroupBoxFramingType.TabStop = False
        Me.RadioGroupBoxFramingType.Text = "Framing Type"
        Me.RadioGroupBoxFramingType.Value = "0"
        '
        'RadioButtonFramingAdvanced
        '
        Me.RadioButtonFramingAdvanced.AutoSize = True
        Me.RadioButtonFramingAdvanced.Location = New System.Drawing.Point(99, 25)
        Me.RadioButtonFramingAdvanced.Name = "RadioButtonFramingAdvanced"
        Me.RadioButtonFramingAdvanced.Size = New System.Drawing.Size(96, 18)
        Me.RadioButtonFramingAdvanced.TabIndex = 1
        Me.RadioButtonFramingAdvanced.Tag = "1"
        Me.RadioButtonFramingAdvanced.Text = "Energy Truss"
        Me.RadioButtonFramingAdvanced.UseVisualStyleBackColor = True
        '
        'RadioButtonFramingStandard
        '
        Me.RadioButtonFramingStandard.AutoSize = True
        Me.RadioButtonFramingStandard.Checked = True
        Me.RadioButtonFramingStandard.Location = New System.Drawing.Point(6, 25)
        Me.RadioButtonFramingStandard.Name = "RadioButtonFramingStandard"
        Me.RadioButtonFramingStandard.Size = New System.Drawing.Size(74, 18)
        Me.RadioButtonFramingStandard.TabIndex = 0
        Me.RadioButtonFramingStandard.TabStop = True
        Me.RadioButtonFramingStandard.Tag = "0"
        Me.RadioButtonFramingStandard.Text = "Standard"
        Me.RadioButtonFramingStandard.UseVisualStyleBackColor = True
        '
        'GroupBoxInsulatingSheathing
        '
        Me.GroupBoxInsulatingSheathing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxInsulatingSheathing.Controls.Add(Me.InsulationInputControlSheathing)
        Me.GroupBoxInsulatingSheathing.Location = New System.Drawing.Point(3, 226)
        Me.GroupBoxInsulatingSheathing.Name = "GroupBoxInsulatingSheathing"
        Me.GroupBoxInsulatingSheathing.Size = New System.Drawing.Size(494, 60)
        Me.GroupBoxInsulatingSheathing.TabIndex = 9
        Me.GroupBoxInsulatingSheathing.TabStop = False
        Me.GroupBoxInsulatingSheathing.Text = "Insulating Sheathing"
        '
        'InsulationInputControlSheathing
        '
        Me.InsulationInputControlSheathing.AutoSize = True
        Me.InsulationInputControlSheathing.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.InsulationInputControlSheathing.CavityThickness = 0.0!
        Me.InsulationInputControlSheathing.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsulationInputControlSheathing.InsulTypeID = -99
        Me.InsulationInputControlSheathing.Location = New System.Drawing.Point(6, 26)
        Me.InsulationInputControlSheathing.Margin = New System.Windows.Forms.Padding(4)
        Me.InsulationInputControlSheathing.Name = "InsulationInputControlSheathing"
        Me.InsulationInputControlSheathing.Size = New System.Drawing.Size(470, 27)
        Me.InsulationInputControlSheathing.TabIndex = 0
        Me.InsulationInputControlSheathing.Thickness = 0.0!
        '
        'GroupBoxBottomInsulationLayer
        '
        Me.GroupBoxBottomInsulationLayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxBottomInsulationLayer.Controls.Add(Me.InsulationInputControlBottom)
        Me.GroupBoxBottomInsulationLayer.Location = New System.Drawing.Point(3, 292)
        Me.GroupBoxBottomInsulationLayer.Name = "GroupBoxBottomInsulationLayer"
        Me.GroupBoxBottomInsulationLayer.Size = New System.Drawing.Size(494, 60)
        Me.GroupBoxBottomInsulationLayer.TabIndex = 10
        Me.GroupBoxBottomInsulationLayer.TabStop = False
        Me.GroupBoxBottomInsulationLayer.Text = "Bottom Insulation Layer"
        '
        'InsulationInputControlBottom
        '
        Me.InsulationInputControlBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsulationInputControlBottom.AutoSize = True
        Me.InsulationInputControlBottom.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.InsulationInputControlBottom.CavityThickness = 0.0!
        Me.InsulationInputControlBottom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsulationInputControlBottom.InsulTypeID = -99
        Me.InsulationInputControlBottom.Location = New System.Drawing.Point(6, 26)
        Me.InsulationInputControlBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.InsulationInputControlBottom.Name = "InsulationInputControlBottom"
        Me.InsulationInputControlBottom.Size = New System.Drawing.Size(470, 27)
        Me.InsulationInputControlBottom.TabIndex = 0
        Me.InsulationInputControlBottom.Thickness = 0.0!
        '
        'GroupBoxTopInsulationLayer
        '
        Me.GroupBoxTopInsulationLayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxTopInsulationLayer.Controls.Add(Me.InsulationInputControlTop)
        Me.GroupBoxTopInsulationLayer.Location = New System.Drawing.Point(3, 358)
        Me.GroupBoxTopInsulationLayer.Name = "GroupBoxTopInsulationLayer"
        Me.GroupBoxTopInsulationLayer.Size = New System.Drawing.Size(494, 60)
        Me.GroupBoxTopInsulationLayer.TabIndex = 11
        Me.GroupBoxTopInsulationLayer.TabStop = False
        Me.GroupBoxTopInsulationLayer.Text = "Top Insulation Layer"
        '
        'InsulationInputControlTop
        '
        Me.InsulationInputControlTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsulationInputControlTop.AutoSize = True
        Me.InsulationInputControlTop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.InsulationInputControlTop.CavityThickness = 0.0!
        Me.InsulationInputControlTop.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsulationInputControlTop.InsulTypeID = -99
        Me.InsulationInputControlTop.Location = New System.Drawing.Point(6, 26)
        Me.InsulationInputControlTop.Margin = New System.Windows.Forms.Padding(4)
        Me.InsulationInputControlTop.Name = "InsulationInputControlTop"
        Me.InsulationInputControlTop.Size = New System.Drawing.Size(470, 27)
        Me.InsulationInputControlTop.TabIndex = 0
        Me.InsulationInputControlTop.Thickness = 0.0!
        '
        'ButtonConvertFlatToSloped
        '
        Me.ButtonConvertFlatToSloped.AutoSize = True
        Me.ButtonConvertFlatToSloped.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonConvertFlatToSloped.Location = New System.Drawing.Point(125, 133)
        Me.ButtonConvertFlatToSloped.Name = "ButtonConvertFlatToSloped"
        Me.ButtonConvertFlatToSloped.Size = New System.Drawing.Size(152, 24)
        Me.ButtonConvertFlatToSloped.TabIndex = 7
        Me.ButtonConvertFlatToSloped.Text = "Convert Flat to Sloped..."
        Me.ButtonConvertFlatToSloped.UseVisualStyleBackColor = True
        '
        'ShellCeilingAtticControl
        '
        Me.Controls.Add(Me.ButtonConvertFlatToSloped)
        Me.Controls.Add(Me.GroupBoxTopInsulationLayer)
        Me.Controls.Add(Me.GroupBoxBottomInsulationLayer)
        Me.Controls.Add(Me.GroupBoxInsulatingSheathing)
        Me.Controls.Add(Me.RadioGroupBoxFramingType)
        Me.Controls.Add(Me.RadioGroupBoxQuality)
        Me.Controls.Add(Me.RadioGroupBoxFramingSpacing)
        Me.Name = "ShellCeilingAtticControl"
        Me.Size = New System.Drawing.Size(500, 480)
        Me.Controls.SetChildIndex(Me.ArithExpressionControlSize, 0)
        Me.Controls.SetChildIndex(Me.RadioGroupBoxFramingSpacing, 0)
        Me.Controls.SetChildIndex(Me.RadioGroupBoxQuality, 0)
        Me.Controls.SetChildIndex(Me.RadioGroupBoxFramingType, 0)
        Me.Controls.SetChildIndex(Me.GroupBoxInsulatingSheathing, 0)
        Me.Controls.SetChildIndex(Me.GroupBoxBottomInsulationLayer, 0)
        Me.Controls.SetChildIndex(Me.GroupBoxTopInsulationLayer, 0)
        Me.Controls.SetChildIndex(Me.ButtonConvertFlatToSloped, 0)
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadioGroupBoxFramingSpacing.ResumeLayout(False)
        Me.RadioGroupBoxFramingSpacing.PerformLayout()
        Me.RadioGroupBoxQuality.ResumeLayout(False)
        Me.RadioGroupBoxQuality.PerformLayout()
        Me.RadioGroupBoxFramingType.ResumeLayout(False)
        Me.RadioGroupBoxFramingType.PerformLayout()
        Me.GroupBoxInsulatingSheathing.ResumeLayout(False)
        Me.GroupBoxInsulatingSheathing.PerformLayout()
        Me.GroupBoxBottomInsulationLayer.ResumeLayout(False)
        Me.GroupBoxBottomInsulationLayer.PerformLayout()
        Me.GroupBoxTopInsulationLayer.ResumeLayout(False)
        Me.GroupBoxTopInsulationLayer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioGroupBoxFramingSpacing As RadioGroupBox
    Friend WithEvents RadioButton24Inch As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16Inch As System.Windows.Forms.RadioButton
    Friend WithEvents RadioGroupBoxQuality As RadioGroupBox
    Friend WithEvents RadioButtonQualityVeryDamaged As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQualityDamaged As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonQualityOK As System.Windows.Forms.RadioButton
    Friend WithEvents RadioGroupBoxFramingType As RadioGroupBox
    Friend WithEvents RadioButtonFramingAdvanced As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFramingStandard As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxInsulatingSheathing As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxBottomInsulationLayer As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxTopInsulationLayer As System.Windows.Forms.GroupBox
    Friend WithEvents InsulationInputControlSheathing As InsulationInputControl
    Friend WithEvents InsulationInputControlBottom As InsulationInputControl
    Friend WithEvents InsulationInputControlTop As InsulationInputControl
    Friend WithEvents ButtonConvertFlatToSloped As System.Windows.Forms.Button
End Class
