<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ValueWithSourceControl
    Inherits AkWarmUI.BaseUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.ValueSourceComboBox = New System.Windows.Forms.ComboBox()
        Me.ValueWithSourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValueNumericTextBox = New AkWarmUI.NumericTextBox()
        Me.UnitLabel = New System.Windows.Forms.Label()
        CType(Me.ValueWithSourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(0, 4)
        Me.DescriptionLabel.Margin = New System.Windows.Forms.Padding(0, 3, 2, 0)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(65, 14)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = "Desc Label"
        '
        'ValueSourceComboBox
        '
        Me.ValueSourceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ValueSourceComboBox.FormattingEnabled = True
        Me.ValueSourceComboBox.Location = New System.Drawing.Point(67, 0)
        Me.ValueSourceComboBox.Margin = New System.Windows.Forms.Padding(0)
        Me.ValueSourceComboBox.Name = "ValueSourceComboBox"
        Me.ValueSourceComboBox.Size = New System.Drawing.Size(102, 22)
        Me.ValueSourceComboBox.TabIndex = 1
        '
        'ValueWithSourceBindingSource
        '
        Me.ValueWithSourceBindingSource.DataSource = GetType(AkWarmCalc.ValueWithSource)
        '
        'ValueNumericTextBox
        '
        Me.ValueNumericTextBox.AllowDecimal = True
        Me.ValueNumericTextBox.AllowNegative = True
        Me.ValueNumericTextBox.FormatString = ""
        Me.ValueNumericTextBox.Location = New System.Drawing.Point(172, 1)
        Me.ValueNumericTextBox.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ValueNumericTextBox.Name = "ValueNumericTextBox"
        Me.ValueNumericTextBox.Size = New System.Drawing.Size(59, 22)
        Me.ValueNumericTextBox.TabIndex = 2
        Me.ValueNumericTextBox.Text = "0"
        Me.ValueNumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ValueNumericTextBox.Value = 0
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Location = New System.Drawing.Point(235, 4)
        Me.UnitLabel.Margin = New System.Windows.Forms.Padding(1, 3, 0, 0)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(61, 14)
        Me.UnitLabel.TabIndex = 3
        Me.UnitLabel.Text = "Unit Label"
        '
        'ValueWithSourceControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.ValueNumericTextBox)
        Me.Controls.Add(Me.ValueSourceComboBox)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ValueWithSourceControl"
        Me.Size = New System.Drawing.Size(296, 23)
        CType(Me.ValueWithSourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ValueWithSourceBindingSource As BindingSource
    Friend WithEvents UnitLabel As Label
    Friend WithEvents ValueSourceComboBox As ComboBox
    Friend WithEvents ValueNumericTextBox As NumericTextBox
    Friend WithEvents DescriptionLabel As Label
End Class
