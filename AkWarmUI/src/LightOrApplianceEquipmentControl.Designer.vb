<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LightOrApplianceEquipmentControl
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
        Me.CheckBoxUseLibraryValues = New System.Windows.Forms.CheckBox()
        Me.BindingToLightOrAppliance = New System.Windows.Forms.BindingSource(Me.components)
        Me.LightOrApplianceConsumptionControl1 = New AkWarmUI.LightOrApplianceConsumptionControl()
        Me.NumericTextBoxQuantity = New AkWarmUI.NumericTextBox()
        Me.LabelQuantity = New System.Windows.Forms.Label()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.DropDownTreeControlItem = New AkWarmUI.DropDownTreeControl()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.LabelNotes = New System.Windows.Forms.Label()
        Me.RichTextBoxNotes = New System.Windows.Forms.RichTextBox()
        CType(Me.BindingToLightOrAppliance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxUseLibraryValues
        '
        Me.CheckBoxUseLibraryValues.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxUseLibraryValues.AutoSize = True
        Me.CheckBoxUseLibraryValues.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingToLightOrAppliance, "UseLibraryConsumption", True))
        Me.CheckBoxUseLibraryValues.Enabled = False
        Me.CheckBoxUseLibraryValues.Location = New System.Drawing.Point(220, 95)
        Me.CheckBoxUseLibraryValues.Name = "CheckBoxUseLibraryValues"
        Me.CheckBoxUseLibraryValues.Size = New System.Drawing.Size(124, 18)
        Me.CheckBoxUseLibraryValues.TabIndex = 6
        Me.CheckBoxUseLibraryValues.Text = "Use Library Values"
        Me.CheckBoxUseLibraryValues.UseVisualStyleBackColor = True
        '
        'BindingToLightOrAppliance
        '
        Me.BindingToLightOrAppliance.DataSource = GetType(AkWarmCalc.LightOrAppliance)
        '
        'LightOrApplianceConsumptionControl1
        '
        Me.LightOrApplianceConsumptionControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LightOrApplianceConsumptionControl1.AutoScroll = True
        Me.LightOrApplianceConsumptionControl1.DataSource = Nothing
        Me.LightOrApplianceConsumptionControl1.DefaultHelpTopic = ""
        Me.LightOrApplianceConsumptionControl1.Enabled = False
        Me.LightOrApplianceConsumptionControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightOrApplianceConsumptionControl1.Location = New System.Drawing.Point(6, 95)
        Me.LightOrApplianceConsumptionControl1.MinimumSize = New System.Drawing.Size(303, 180)
        Me.LightOrApplianceConsumptionControl1.Name = "LightOrApplianceConsumptionControl1"
        Me.LightOrApplianceConsumptionControl1.Size = New System.Drawing.Size(348, 200)
        Me.LightOrApplianceConsumptionControl1.TabIndex = 7
        '
        'NumericTextBoxQuantity
        '
        Me.NumericTextBoxQuantity.AllowDecimal = False
        Me.NumericTextBoxQuantity.AllowNegative = False
        Me.NumericTextBoxQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BindingToLightOrAppliance, "Quantity", True))
        Me.NumericTextBoxQuantity.Enabled = False
        Me.NumericTextBoxQuantity.FormatString = ""
        Me.NumericTextBoxQuantity.Location = New System.Drawing.Point(67, 59)
        Me.NumericTextBoxQuantity.Name = "NumericTextBoxQuantity"
        Me.NumericTextBoxQuantity.Size = New System.Drawing.Size(78, 22)
        Me.NumericTextBoxQuantity.TabIndex = 5
        Me.NumericTextBoxQuantity.Text = "0"
        Me.NumericTextBoxQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxQuantity.Value = 0
        '
        'LabelQuantity
        '
        Me.LabelQuantity.AutoSize = True
        Me.LabelQuantity.Enabled = False
        Me.LabelQuantity.Location = New System.Drawing.Point(3, 62)
        Me.LabelQuantity.Name = "LabelQuantity"
        Me.LabelQuantity.Size = New System.Drawing.Size(58, 14)
        Me.LabelQuantity.TabIndex = 4
        Me.LabelQuantity.Text = "Quantity:"
        '
        'LabelDescription
        '
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.Enabled = False
        Me.LabelDescription.Location = New System.Drawing.Point(3, 34)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(71, 14)
        Me.LabelDescription.TabIndex = 2
        Me.LabelDescription.Text = "Description:"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingToLightOrAppliance, "UserDescription", True))
        Me.TextBoxDescription.Enabled = False
        Me.TextBoxDescription.Location = New System.Drawing.Point(80, 31)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(274, 22)
        Me.TextBoxDescription.TabIndex = 3
        '
        'DropDownTreeControlItem
        '
        Me.DropDownTreeControlItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DropDownTreeControlItem.BackColor = System.Drawing.Color.White
        Me.DropDownTreeControlItem.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BindingToLightOrAppliance, "LibraryItem", True))
        Me.DropDownTreeControlItem.DockSide = AkWarmUI.DropDownControl.eDockSide.Left
        Me.DropDownTreeControlItem.Location = New System.Drawing.Point(46, 3)
        Me.DropDownTreeControlItem.Name = "DropDownTreeControlItem"
        Me.DropDownTreeControlItem.Size = New System.Drawing.Size(308, 22)
        Me.DropDownTreeControlItem.TabIndex = 1
        Me.DropDownTreeControlItem.Value = Nothing
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Location = New System.Drawing.Point(3, 6)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(37, 14)
        Me.LabelItem.TabIndex = 0
        Me.LabelItem.Text = "Item:"
        '
        'LabelNotes
        '
        Me.LabelNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelNotes.AutoSize = True
        Me.LabelNotes.Location = New System.Drawing.Point(3, 298)
        Me.LabelNotes.Name = "LabelNotes"
        Me.LabelNotes.Size = New System.Drawing.Size(43, 14)
        Me.LabelNotes.TabIndex = 8
        Me.LabelNotes.Text = "Notes:"
        '
        'RichTextBoxNotes
        '
        Me.RichTextBoxNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingToLightOrAppliance, "Notes", True))
        Me.RichTextBoxNotes.Location = New System.Drawing.Point(6, 315)
        Me.RichTextBoxNotes.Name = "RichTextBoxNotes"
        Me.RichTextBoxNotes.Size = New System.Drawing.Size(348, 76)
        Me.RichTextBoxNotes.TabIndex = 9
        Me.RichTextBoxNotes.Text = ""
        '
        'LightOrApplianceEquipmentControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.RichTextBoxNotes)
        Me.Controls.Add(Me.LabelNotes)
        Me.Controls.Add(Me.CheckBoxUseLibraryValues)
        Me.Controls.Add(Me.LightOrApplianceConsumptionControl1)
        Me.Controls.Add(Me.NumericTextBoxQuantity)
        Me.Controls.Add(Me.LabelQuantity)
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.DropDownTreeControlItem)
        Me.Controls.Add(Me.LabelItem)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(357, 370)
        Me.Name = "LightOrApplianceEquipmentControl"
        Me.Size = New System.Drawing.Size(357, 394)
        CType(Me.BindingToLightOrAppliance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBoxUseLibraryValues As CheckBox
    Friend WithEvents LightOrApplianceConsumptionControl1 As LightOrApplianceConsumptionControl
    Friend WithEvents NumericTextBoxQuantity As AkWarmUI.NumericTextBox
    Friend WithEvents LabelQuantity As System.Windows.Forms.Label
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents DropDownTreeControlItem As DropDownTreeControl
    Friend WithEvents LabelItem As Label
    Friend WithEvents BindingToLightOrAppliance As BindingSource
    Friend WithEvents LabelNotes As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxNotes As System.Windows.Forms.RichTextBox
End Class
