<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShellGarageDoorControl
    Inherits ShellComponentControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CheckBoxInsulatingBlanket As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShellGarageDoorControl))
        Me.LabelDoorType = New System.Windows.Forms.Label()
        Me.CheckBoxInsulatingBlanket = New System.Windows.Forms.CheckBox()
        Me.DropDownTreeControlDoorType = New AkWarmUI.DropDownTreeControl()
        Me.NumericTextBoxCertifiedUValue = New AkWarmUI.NumericTextBox()
        Me.LabelCertifiedUValue = New System.Windows.Forms.Label()
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProviderShellComponent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDoorType
        '
        Me.LabelDoorType.AutoSize = True
        Me.LabelDoorType.Location = New System.Drawing.Point(3, 168)
        Me.LabelDoorType.Name = "LabelDoorType"
        Me.LabelDoorType.Size = New System.Drawing.Size(69, 14)
        Me.LabelDoorType.TabIndex = 9
        Me.LabelDoorType.Text = "Door Type:"
        '
        'CheckBoxInsulatingBlanket
        '
        Me.CheckBoxInsulatingBlanket.AutoSize = True
        Me.CheckBoxInsulatingBlanket.Location = New System.Drawing.Point(6, 221)
        Me.CheckBoxInsulatingBlanket.Name = "CheckBoxInsulatingBlanket"
        Me.CheckBoxInsulatingBlanket.Size = New System.Drawing.Size(207, 18)
        Me.CheckBoxInsulatingBlanket.TabIndex = 13
        Me.CheckBoxInsulatingBlanket.Text = "Is an Insulating Blanket Installed?"
        Me.CheckBoxInsulatingBlanket.UseVisualStyleBackColor = True
        '
        'DropDownTreeControlDoorType
        '
        Me.DropDownTreeControlDoorType.BackColor = System.Drawing.Color.White
        Me.DropDownTreeControlDoorType.DockSide = AkWarmUI.DropDownControl.eDockSide.Left
        Me.DropDownTreeControlDoorType.Location = New System.Drawing.Point(92, 165)
        Me.DropDownTreeControlDoorType.Name = "DropDownTreeControlDoorType"
        Me.DropDownTreeControlDoorType.Size = New System.Drawing.Size(229, 22)
        Me.DropDownTreeControlDoorType.TabIndex = 10
        Me.DropDownTreeControlDoorType.Value = Nothing
        '
        'NumericTextBoxCertifiedUValue
        '
        Me.NumericTextBoxCertifiedUValue.AllowDecimal = True
        Me.NumericTextBoxCertifiedUValue.AllowNegative = False
        Me.NumericTextBoxCertifiedUValue.FormatString = ""
        Me.NumericTextBoxCertifiedUValue.Location = New System.Drawing.Point(195, 193)
        Me.NumericTextBoxCertifiedUValue.Name = "NumericTextBoxCertifiedUValue"
        Me.NumericTextBoxCertifiedUValue.Size = New System.Drawing.Size(69, 22)
        Me.NumericTextBoxCertifiedUValue.TabIndex = 12
        Me.NumericTextBoxCertifiedUValue.Text = "0"
        Me.NumericTextBoxCertifiedUValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxCertifiedUValue.Value = 0
        '
        'LabelCertifiedUValue
        '
        Me.LabelCertifiedUValue.AutoSize = True
        Me.LabelCertifiedUValue.Location = New System.Drawing.Point(30, 196)
        Me.LabelCertifiedUValue.Name = "LabelCertifiedUValue"
        Me.LabelCertifiedUValue.Size = New System.Drawing.Size(159, 14)
        Me.LabelCertifiedUValue.TabIndex = 11
        Me.LabelCertifiedUValue.Text = "Certified U-Value (optional):"
        '
        'ShellGarageDoorControl
        '
        Me.Controls.Add(Me.NumericTextBoxCertifiedUValue)
        Me.Controls.Add(Me.LabelCertifiedUValue)
        Me.Controls.Add(Me.DropDownTreeControlDoorType)
        Me.Controls.Add(Me.CheckBoxInsulatingBlanket)
        Me.Controls.Add(Me.LabelDoorType)
        Me.Name = "ShellGarageDoorControl"
        Me.Size = New System.Drawing.Size(500, 255)
        Me.Controls.SetChildIndex(Me.ArithExpressionControlSize, 0)
        Me.Controls.SetChildIndex(Me.LabelDoorType, 0)
        Me.Controls.SetChildIndex(Me.CheckBoxInsulatingBlanket, 0)
        Me.Controls.SetChildIndex(Me.DropDownTreeControlDoorType, 0)
        Me.Controls.SetChildIndex(Me.LabelCertifiedUValue, 0)
        Me.Controls.SetChildIndex(Me.NumericTextBoxCertifiedUValue, 0)
        CType(Me.BindingToShellComponent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProviderShellComponent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents DropDownTreeControlDoorType As AkWarmUI.DropDownTreeControl
    Friend WithEvents LabelDoorType As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxCertifiedUValue As NumericTextBox
    Friend WithEvents LabelCertifiedUValue As Label
End Class
