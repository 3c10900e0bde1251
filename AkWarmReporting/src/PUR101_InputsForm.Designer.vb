<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PUR101_InputsForm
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
        Me.components = New System.ComponentModel.Container
        Me.LabelLegalDescription = New System.Windows.Forms.Label
        Me.TextBoxLegal1 = New System.Windows.Forms.TextBox
        Me.BindingSourceHomeInputs = New System.Windows.Forms.BindingSource(Me.components)
        Me.TextBoxLegal2 = New System.Windows.Forms.TextBox
        Me.LabelPropertyIs = New System.Windows.Forms.Label
        Me.ComboBoxPropertyIs = New System.Windows.Forms.ComboBox
        Me.LabelDateConstructionBegan = New System.Windows.Forms.Label
        Me.DateTimePickerDateConstructionBegan = New System.Windows.Forms.DateTimePicker
        Me.GroupBoxThermalComplianceCertifier = New System.Windows.Forms.GroupBox
        Me.ComboBoxThermalCertifierType = New System.Windows.Forms.ComboBox
        Me.LabelThermalCertifierType = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.LabelThermalCertExpiration = New System.Windows.Forms.Label
        Me.TextBoxThermalCertNumber = New System.Windows.Forms.TextBox
        Me.LabelThermalCertNumber = New System.Windows.Forms.Label
        Me.TextBoxThermalName = New System.Windows.Forms.TextBox
        Me.LabelThermalName = New System.Windows.Forms.Label
        Me.ButtonDone = New System.Windows.Forms.Button
        Me.TextBoxLegal3 = New System.Windows.Forms.TextBox
        CType(Me.BindingSourceHomeInputs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxThermalComplianceCertifier.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelLegalDescription
        '
        Me.LabelLegalDescription.AutoSize = True
        Me.LabelLegalDescription.Location = New System.Drawing.Point(12, 15)
        Me.LabelLegalDescription.Name = "LabelLegalDescription"
        Me.LabelLegalDescription.Size = New System.Drawing.Size(103, 14)
        Me.LabelLegalDescription.TabIndex = 0
        Me.LabelLegalDescription.Text = "Legal Description:"
        '
        'TextBoxLegal1
        '
        Me.TextBoxLegal1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLegal1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSourceHomeInputs, "LegalDescriptionLine1", True))
        Me.TextBoxLegal1.Location = New System.Drawing.Point(121, 12)
        Me.TextBoxLegal1.Name = "TextBoxLegal1"
        Me.TextBoxLegal1.Size = New System.Drawing.Size(428, 22)
        Me.TextBoxLegal1.TabIndex = 1
        '
        'BindingSourceHomeInputs
        '
        Me.BindingSourceHomeInputs.DataSource = GetType(AkWarmCalc.HomeInputs)
        '
        'TextBoxLegal2
        '
        Me.TextBoxLegal2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLegal2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSourceHomeInputs, "LegalDescriptionLine2", True))
        Me.TextBoxLegal2.Location = New System.Drawing.Point(15, 40)
        Me.TextBoxLegal2.Name = "TextBoxLegal2"
        Me.TextBoxLegal2.Size = New System.Drawing.Size(534, 22)
        Me.TextBoxLegal2.TabIndex = 2
        '
        'LabelPropertyIs
        '
        Me.LabelPropertyIs.AutoSize = True
        Me.LabelPropertyIs.Location = New System.Drawing.Point(12, 119)
        Me.LabelPropertyIs.Name = "LabelPropertyIs"
        Me.LabelPropertyIs.Size = New System.Drawing.Size(71, 14)
        Me.LabelPropertyIs.TabIndex = 3
        Me.LabelPropertyIs.Text = "Property Is:"
        '
        'ComboBoxPropertyIs
        '
        Me.ComboBoxPropertyIs.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.BindingSourceHomeInputs, "BEESConstructionType", True))
        Me.ComboBoxPropertyIs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPropertyIs.FormattingEnabled = True
        Me.ComboBoxPropertyIs.Location = New System.Drawing.Point(89, 116)
        Me.ComboBoxPropertyIs.Name = "ComboBoxPropertyIs"
        Me.ComboBoxPropertyIs.Size = New System.Drawing.Size(255, 22)
        Me.ComboBoxPropertyIs.TabIndex = 4
        '
        'LabelDateConstructionBegan
        '
        Me.LabelDateConstructionBegan.AutoSize = True
        Me.LabelDateConstructionBegan.Location = New System.Drawing.Point(12, 150)
        Me.LabelDateConstructionBegan.Name = "LabelDateConstructionBegan"
        Me.LabelDateConstructionBegan.Size = New System.Drawing.Size(148, 14)
        Me.LabelDateConstructionBegan.TabIndex = 5
        Me.LabelDateConstructionBegan.Text = "Date Construction Began:"
        '
        'DateTimePickerDateConstructionBegan
        '
        Me.DateTimePickerDateConstructionBegan.Checked = False
        Me.DateTimePickerDateConstructionBegan.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BindingSourceHomeInputs, "DateBeginConstruction", True))
        Me.DateTimePickerDateConstructionBegan.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerDateConstructionBegan.Location = New System.Drawing.Point(166, 144)
        Me.DateTimePickerDateConstructionBegan.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DateTimePickerDateConstructionBegan.Name = "DateTimePickerDateConstructionBegan"
        Me.DateTimePickerDateConstructionBegan.Size = New System.Drawing.Size(118, 22)
        Me.DateTimePickerDateConstructionBegan.TabIndex = 6
        '
        'GroupBoxThermalComplianceCertifier
        '
        Me.GroupBoxThermalComplianceCertifier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.ComboBoxThermalCertifierType)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.LabelThermalCertifierType)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.DateTimePicker1)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.LabelThermalCertExpiration)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.TextBoxThermalCertNumber)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.LabelThermalCertNumber)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.TextBoxThermalName)
        Me.GroupBoxThermalComplianceCertifier.Controls.Add(Me.LabelThermalName)
        Me.GroupBoxThermalComplianceCertifier.Location = New System.Drawing.Point(12, 212)
        Me.GroupBoxThermalComplianceCertifier.Name = "GroupBoxThermalComplianceCertifier"
        Me.GroupBoxThermalComplianceCertifier.Size = New System.Drawing.Size(537, 112)
        Me.GroupBoxThermalComplianceCertifier.TabIndex = 9
        Me.GroupBoxThermalComplianceCertifier.TabStop = False
        Me.GroupBoxThermalComplianceCertifier.Text = "Certifier"
        '
        'ComboBoxThermalCertifierType
        '
        Me.ComboBoxThermalCertifierType.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.BindingSourceHomeInputs, "BEESThermalComplianceCertifier.CertifierType", True))
        Me.ComboBoxThermalCertifierType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxThermalCertifierType.FormattingEnabled = True
        Me.ComboBoxThermalCertifierType.Location = New System.Drawing.Point(97, 77)
        Me.ComboBoxThermalCertifierType.Name = "ComboBoxThermalCertifierType"
        Me.ComboBoxThermalCertifierType.Size = New System.Drawing.Size(281, 22)
        Me.ComboBoxThermalCertifierType.TabIndex = 12
        '
        'LabelThermalCertifierType
        '
        Me.LabelThermalCertifierType.AutoSize = True
        Me.LabelThermalCertifierType.Location = New System.Drawing.Point(6, 80)
        Me.LabelThermalCertifierType.Name = "LabelThermalCertifierType"
        Me.LabelThermalCertifierType.Size = New System.Drawing.Size(85, 14)
        Me.LabelThermalCertifierType.TabIndex = 11
        Me.LabelThermalCertifierType.Text = "Certifier Type:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BindingSourceHomeInputs, "BEESThermalComplianceCertifier.BEESCertExpiration", True))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(390, 49)
        Me.DateTimePicker1.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(106, 22)
        Me.DateTimePicker1.TabIndex = 10
        '
        'LabelThermalCertExpiration
        '
        Me.LabelThermalCertExpiration.AutoSize = True
        Me.LabelThermalCertExpiration.Location = New System.Drawing.Point(290, 52)
        Me.LabelThermalCertExpiration.Name = "LabelThermalCertExpiration"
        Me.LabelThermalCertExpiration.Size = New System.Drawing.Size(94, 14)
        Me.LabelThermalCertExpiration.TabIndex = 4
        Me.LabelThermalCertExpiration.Text = "Expiration Date:"
        '
        'TextBoxThermalCertNumber
        '
        Me.TextBoxThermalCertNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSourceHomeInputs, "BEESThermalComplianceCertifier.BEESCertNumber", True))
        Me.TextBoxThermalCertNumber.Location = New System.Drawing.Point(132, 49)
        Me.TextBoxThermalCertNumber.Name = "TextBoxThermalCertNumber"
        Me.TextBoxThermalCertNumber.Size = New System.Drawing.Size(152, 22)
        Me.TextBoxThermalCertNumber.TabIndex = 3
        '
        'LabelThermalCertNumber
        '
        Me.LabelThermalCertNumber.AutoSize = True
        Me.LabelThermalCertNumber.Location = New System.Drawing.Point(6, 52)
        Me.LabelThermalCertNumber.Name = "LabelThermalCertNumber"
        Me.LabelThermalCertNumber.Size = New System.Drawing.Size(120, 14)
        Me.LabelThermalCertNumber.TabIndex = 2
        Me.LabelThermalCertNumber.Text = "BEES Certification #:"
        '
        'TextBoxThermalName
        '
        Me.TextBoxThermalName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSourceHomeInputs, "BEESThermalComplianceCertifier.Name", True))
        Me.TextBoxThermalName.Location = New System.Drawing.Point(54, 21)
        Me.TextBoxThermalName.Name = "TextBoxThermalName"
        Me.TextBoxThermalName.Size = New System.Drawing.Size(278, 22)
        Me.TextBoxThermalName.TabIndex = 1
        '
        'LabelThermalName
        '
        Me.LabelThermalName.AutoSize = True
        Me.LabelThermalName.Location = New System.Drawing.Point(6, 24)
        Me.LabelThermalName.Name = "LabelThermalName"
        Me.LabelThermalName.Size = New System.Drawing.Size(42, 14)
        Me.LabelThermalName.TabIndex = 0
        Me.LabelThermalName.Text = "Name:"
        '
        'ButtonDone
        '
        Me.ButtonDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDone.AutoSize = True
        Me.ButtonDone.Location = New System.Drawing.Point(198, 331)
        Me.ButtonDone.Name = "ButtonDone"
        Me.ButtonDone.Size = New System.Drawing.Size(127, 24)
        Me.ButtonDone.TabIndex = 14
        Me.ButtonDone.Text = "Done"
        Me.ButtonDone.UseVisualStyleBackColor = True
        '
        'TextBoxLegal3
        '
        Me.TextBoxLegal3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLegal3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSourceHomeInputs, "LegalDescriptionLine3", True))
        Me.TextBoxLegal3.Location = New System.Drawing.Point(15, 68)
        Me.TextBoxLegal3.Name = "TextBoxLegal3"
        Me.TextBoxLegal3.Size = New System.Drawing.Size(534, 22)
        Me.TextBoxLegal3.TabIndex = 15
        '
        'PUR101_InputsForm
        '
        Me.AcceptButton = Me.ButtonDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(545, 359)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxLegal3)
        Me.Controls.Add(Me.ButtonDone)
        Me.Controls.Add(Me.GroupBoxThermalComplianceCertifier)
        Me.Controls.Add(Me.DateTimePickerDateConstructionBegan)
        Me.Controls.Add(Me.LabelDateConstructionBegan)
        Me.Controls.Add(Me.ComboBoxPropertyIs)
        Me.Controls.Add(Me.LabelPropertyIs)
        Me.Controls.Add(Me.TextBoxLegal2)
        Me.Controls.Add(Me.TextBoxLegal1)
        Me.Controls.Add(Me.LabelLegalDescription)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PUR101_InputsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Additional PUR-101 Inputs"
        CType(Me.BindingSourceHomeInputs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxThermalComplianceCertifier.ResumeLayout(False)
        Me.GroupBoxThermalComplianceCertifier.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelLegalDescription As System.Windows.Forms.Label
    Friend WithEvents TextBoxLegal1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLegal2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelPropertyIs As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPropertyIs As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDateConstructionBegan As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateConstructionBegan As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBoxThermalComplianceCertifier As System.Windows.Forms.GroupBox
    Friend WithEvents LabelThermalName As System.Windows.Forms.Label
    Friend WithEvents ComboBoxThermalCertifierType As System.Windows.Forms.ComboBox
    Friend WithEvents LabelThermalCertifierType As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelThermalCertExpiration As System.Windows.Forms.Label
    Friend WithEvents TextBoxThermalCertNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelThermalCertNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxThermalName As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDone As System.Windows.Forms.Button
    Friend WithEvents BindingSourceHomeInputs As System.Windows.Forms.BindingSource
    Friend WithEvents TextBoxLegal3 As System.Windows.Forms.TextBox
End Class
