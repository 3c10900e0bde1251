<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogHomeEnergyScore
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
        Me.TextBoxUsername = New System.Windows.Forms.TextBox()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.LabelUsername = New System.Windows.Forms.Label()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.LinkLabelHESadmin = New System.Windows.Forms.LinkLabel()
        Me.ButtonHES = New System.Windows.Forms.Button()
        Me.CheckBoxGenerateScore = New System.Windows.Forms.CheckBox()
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox()
        Me.HesApiStatusControlRetrieveResults = New HesApiStatusControl()
        Me.HesApiStatusControlGenerateLabel = New HesApiStatusControl()
        Me.HesApiStatusControlCalculatePackage = New HesApiStatusControl()
        Me.HesApiStatusControlCommit = New HesApiStatusControl()
        Me.HesApiStatusControlCalculateBase = New HesApiStatusControl()
        Me.HesApiStatusControlSubmitFile = New HesApiStatusControl()
        Me.HesApiStatusControlConnect = New HesApiStatusControl()
        Me.GroupBoxResults = New System.Windows.Forms.GroupBox()
        Me.ButtonDownloadCertificate = New System.Windows.Forms.Button()
        Me.TextBoxSourceEnergyTotal = New System.Windows.Forms.TextBox()
        Me.TextBoxPackageScore = New System.Windows.Forms.TextBox()
        Me.TextBoxBaseScore = New System.Windows.Forms.TextBox()
        Me.TextBoxBuildingID = New System.Windows.Forms.TextBox()
        Me.LabelCertificateURL = New System.Windows.Forms.Label()
        Me.LabelSourceEnergyTotal = New System.Windows.Forms.Label()
        Me.LabelPackageScore = New System.Windows.Forms.Label()
        Me.LabelBaseScore = New System.Windows.Forms.Label()
        Me.LabelBuildingID = New System.Windows.Forms.Label()
        Me.ComboBoxAssessmentType = New System.Windows.Forms.ComboBox()
        Me.LabelAssessmentType = New System.Windows.Forms.Label()
        Me.GroupBoxStatus.SuspendLayout()
        Me.GroupBoxResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxUsername
        '
        Me.TextBoxUsername.Location = New System.Drawing.Point(80, 15)
        Me.TextBoxUsername.Name = "TextBoxUsername"
        Me.TextBoxUsername.Size = New System.Drawing.Size(292, 22)
        Me.TextBoxUsername.TabIndex = 0
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Location = New System.Drawing.Point(80, 43)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(292, 22)
        Me.TextBoxPassword.TabIndex = 1
        '
        'LabelUsername
        '
        Me.LabelUsername.AutoSize = True
        Me.LabelUsername.Location = New System.Drawing.Point(9, 18)
        Me.LabelUsername.Name = "LabelUsername"
        Me.LabelUsername.Size = New System.Drawing.Size(65, 14)
        Me.LabelUsername.TabIndex = 2
        Me.LabelUsername.Text = "Username:"
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(12, 46)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(62, 14)
        Me.LabelPassword.TabIndex = 3
        Me.LabelPassword.Text = "Password:"
        '
        'LinkLabelHESadmin
        '
        Me.LinkLabelHESadmin.AutoSize = True
        Me.LinkLabelHESadmin.Location = New System.Drawing.Point(250, 18)
        Me.LinkLabelHESadmin.Name = "LinkLabelHESadmin"
        Me.LinkLabelHESadmin.Size = New System.Drawing.Size(104, 14)
        Me.LinkLabelHESadmin.TabIndex = 5
        Me.LinkLabelHESadmin.TabStop = True
        Me.LinkLabelHESadmin.Text = "HES Admin Site..."
        '
        'ButtonHES
        '
        Me.ButtonHES.AutoSize = True
        Me.ButtonHES.Location = New System.Drawing.Point(12, 83)
        Me.ButtonHES.Name = "ButtonHES"
        Me.ButtonHES.Size = New System.Drawing.Size(167, 28)
        Me.ButtonHES.TabIndex = 7
        Me.ButtonHES.Text = "Submit File"
        Me.ButtonHES.UseVisualStyleBackColor = True
        '
        'CheckBoxGenerateScore
        '
        Me.CheckBoxGenerateScore.AutoSize = True
        Me.CheckBoxGenerateScore.Checked = True
        Me.CheckBoxGenerateScore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGenerateScore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxGenerateScore.Location = New System.Drawing.Point(186, 101)
        Me.CheckBoxGenerateScore.Name = "CheckBoxGenerateScore"
        Me.CheckBoxGenerateScore.Size = New System.Drawing.Size(186, 18)
        Me.CheckBoxGenerateScore.TabIndex = 11
        Me.CheckBoxGenerateScore.Text = "Commit Results (if Accepted)"
        Me.CheckBoxGenerateScore.UseVisualStyleBackColor = True
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.HesApiStatusControlRetrieveResults)
        Me.GroupBoxStatus.Controls.Add(Me.HesApiStatusControlGenerateLabel)
        Me.GroupBoxStatus.Controls.Add(Me.HesApiStatusControlCalculatePackage)
        Me.GroupBoxStatus.Controls.Add(Me.HesApiStatusControlCommit)
        Me.GroupBoxStatus.Controls.Add(Me.HesApiStatusControlCalculateBase)
        Me.GroupBoxStatus.Controls.Add(Me.HesApiStatusControlSubmitFile)
        Me.GroupBoxStatus.Controls.Add(Me.HesApiStatusControlConnect)
        Me.GroupBoxStatus.Location = New System.Drawing.Point(12, 125)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(360, 195)
        Me.GroupBoxStatus.TabIndex = 12
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "Status"
        '
        'HesApiStatusControlRetrieveResults
        '
        Me.HesApiStatusControlRetrieveResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HesApiStatusControlRetrieveResults.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HesApiStatusControlRetrieveResults.LabelText = "Retrieve Results"
        Me.HesApiStatusControlRetrieveResults.Location = New System.Drawing.Point(6, 159)
        Me.HesApiStatusControlRetrieveResults.MaximumSize = New System.Drawing.Size(1000, 23)
        Me.HesApiStatusControlRetrieveResults.MinimumSize = New System.Drawing.Size(125, 23)
        Me.HesApiStatusControlRetrieveResults.Name = "HesApiStatusControlRetrieveResults"
        Me.HesApiStatusControlRetrieveResults.Size = New System.Drawing.Size(348, 23)
        Me.HesApiStatusControlRetrieveResults.TabIndex = 17
        '
        'HesApiStatusControlGenerateLabel
        '
        Me.HesApiStatusControlGenerateLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HesApiStatusControlGenerateLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HesApiStatusControlGenerateLabel.LabelText = "Generate Certificate"
        Me.HesApiStatusControlGenerateLabel.Location = New System.Drawing.Point(6, 136)
        Me.HesApiStatusControlGenerateLabel.MaximumSize = New System.Drawing.Size(1000, 23)
        Me.HesApiStatusControlGenerateLabel.MinimumSize = New System.Drawing.Size(125, 23)
        Me.HesApiStatusControlGenerateLabel.Name = "HesApiStatusControlGenerateLabel"
        Me.HesApiStatusControlGenerateLabel.Size = New System.Drawing.Size(348, 23)
        Me.HesApiStatusControlGenerateLabel.TabIndex = 16
        '
        'HesApiStatusControlCalculatePackage
        '
        Me.HesApiStatusControlCalculatePackage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HesApiStatusControlCalculatePackage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HesApiStatusControlCalculatePackage.LabelText = "Evaluate Improvements"
        Me.HesApiStatusControlCalculatePackage.Location = New System.Drawing.Point(6, 113)
        Me.HesApiStatusControlCalculatePackage.MaximumSize = New System.Drawing.Size(1000, 23)
        Me.HesApiStatusControlCalculatePackage.MinimumSize = New System.Drawing.Size(125, 23)
        Me.HesApiStatusControlCalculatePackage.Name = "HesApiStatusControlCalculatePackage"
        Me.HesApiStatusControlCalculatePackage.Size = New System.Drawing.Size(348, 23)
        Me.HesApiStatusControlCalculatePackage.TabIndex = 15
        '
        'HesApiStatusControlCommit
        '
        Me.HesApiStatusControlCommit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HesApiStatusControlCommit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HesApiStatusControlCommit.LabelText = "Commit"
        Me.HesApiStatusControlCommit.Location = New System.Drawing.Point(6, 90)
        Me.HesApiStatusControlCommit.MaximumSize = New System.Drawing.Size(1000, 23)
        Me.HesApiStatusControlCommit.MinimumSize = New System.Drawing.Size(125, 23)
        Me.HesApiStatusControlCommit.Name = "HesApiStatusControlCommit"
        Me.HesApiStatusControlCommit.Size = New System.Drawing.Size(348, 23)
        Me.HesApiStatusControlCommit.TabIndex = 14
        '
        'HesApiStatusControlCalculateBase
        '
        Me.HesApiStatusControlCalculateBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HesApiStatusControlCalculateBase.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HesApiStatusControlCalculateBase.LabelText = "Calculate"
        Me.HesApiStatusControlCalculateBase.Location = New System.Drawing.Point(6, 67)
        Me.HesApiStatusControlCalculateBase.MaximumSize = New System.Drawing.Size(1000, 23)
        Me.HesApiStatusControlCalculateBase.MinimumSize = New System.Drawing.Size(125, 23)
        Me.HesApiStatusControlCalculateBase.Name = "HesApiStatusControlCalculateBase"
        Me.HesApiStatusControlCalculateBase.Size = New System.Drawing.Size(348, 23)
        Me.HesApiStatusControlCalculateBase.TabIndex = 13
        '
        'HesApiStatusControlSubmitFile
        '
        Me.HesApiStatusControlSubmitFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HesApiStatusControlSubmitFile.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HesApiStatusControlSubmitFile.LabelText = "Submit File"
        Me.HesApiStatusControlSubmitFile.Location = New System.Drawing.Point(6, 44)
        Me.HesApiStatusControlSubmitFile.MaximumSize = New System.Drawing.Size(1000, 23)
        Me.HesApiStatusControlSubmitFile.MinimumSize = New System.Drawing.Size(125, 23)
        Me.HesApiStatusControlSubmitFile.Name = "HesApiStatusControlSubmitFile"
        Me.HesApiStatusControlSubmitFile.Size = New System.Drawing.Size(348, 23)
        Me.HesApiStatusControlSubmitFile.TabIndex = 12
        '
        'HesApiStatusControlConnect
        '
        Me.HesApiStatusControlConnect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HesApiStatusControlConnect.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HesApiStatusControlConnect.LabelText = "Establish Connection"
        Me.HesApiStatusControlConnect.Location = New System.Drawing.Point(6, 21)
        Me.HesApiStatusControlConnect.MaximumSize = New System.Drawing.Size(1000, 23)
        Me.HesApiStatusControlConnect.MinimumSize = New System.Drawing.Size(125, 23)
        Me.HesApiStatusControlConnect.Name = "HesApiStatusControlConnect"
        Me.HesApiStatusControlConnect.Size = New System.Drawing.Size(348, 23)
        Me.HesApiStatusControlConnect.TabIndex = 11
        '
        'GroupBoxResults
        '
        Me.GroupBoxResults.Controls.Add(Me.ButtonDownloadCertificate)
        Me.GroupBoxResults.Controls.Add(Me.TextBoxSourceEnergyTotal)
        Me.GroupBoxResults.Controls.Add(Me.TextBoxPackageScore)
        Me.GroupBoxResults.Controls.Add(Me.TextBoxBaseScore)
        Me.GroupBoxResults.Controls.Add(Me.TextBoxBuildingID)
        Me.GroupBoxResults.Controls.Add(Me.LabelCertificateURL)
        Me.GroupBoxResults.Controls.Add(Me.LabelSourceEnergyTotal)
        Me.GroupBoxResults.Controls.Add(Me.LabelPackageScore)
        Me.GroupBoxResults.Controls.Add(Me.LabelBaseScore)
        Me.GroupBoxResults.Controls.Add(Me.LabelBuildingID)
        Me.GroupBoxResults.Controls.Add(Me.LinkLabelHESadmin)
        Me.GroupBoxResults.Location = New System.Drawing.Point(12, 326)
        Me.GroupBoxResults.Name = "GroupBoxResults"
        Me.GroupBoxResults.Size = New System.Drawing.Size(360, 165)
        Me.GroupBoxResults.TabIndex = 13
        Me.GroupBoxResults.TabStop = False
        Me.GroupBoxResults.Text = "Results"
        '
        'ButtonDownloadCertificate
        '
        Me.ButtonDownloadCertificate.Enabled = False
        Me.ButtonDownloadCertificate.Location = New System.Drawing.Point(128, 127)
        Me.ButtonDownloadCertificate.Name = "ButtonDownloadCertificate"
        Me.ButtonDownloadCertificate.Size = New System.Drawing.Size(135, 24)
        Me.ButtonDownloadCertificate.TabIndex = 15
        Me.ButtonDownloadCertificate.Text = "View..."
        Me.ButtonDownloadCertificate.UseVisualStyleBackColor = True
        '
        'TextBoxSourceEnergyTotal
        '
        Me.TextBoxSourceEnergyTotal.Location = New System.Drawing.Point(135, 99)
        Me.TextBoxSourceEnergyTotal.Name = "TextBoxSourceEnergyTotal"
        Me.TextBoxSourceEnergyTotal.ReadOnly = True
        Me.TextBoxSourceEnergyTotal.Size = New System.Drawing.Size(81, 22)
        Me.TextBoxSourceEnergyTotal.TabIndex = 14
        Me.TextBoxSourceEnergyTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxPackageScore
        '
        Me.TextBoxPackageScore.Location = New System.Drawing.Point(165, 71)
        Me.TextBoxPackageScore.Name = "TextBoxPackageScore"
        Me.TextBoxPackageScore.ReadOnly = True
        Me.TextBoxPackageScore.Size = New System.Drawing.Size(30, 22)
        Me.TextBoxPackageScore.TabIndex = 13
        Me.TextBoxPackageScore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxBaseScore
        '
        Me.TextBoxBaseScore.Location = New System.Drawing.Point(165, 43)
        Me.TextBoxBaseScore.Name = "TextBoxBaseScore"
        Me.TextBoxBaseScore.ReadOnly = True
        Me.TextBoxBaseScore.Size = New System.Drawing.Size(30, 22)
        Me.TextBoxBaseScore.TabIndex = 12
        Me.TextBoxBaseScore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxBuildingID
        '
        Me.TextBoxBuildingID.Location = New System.Drawing.Point(130, 15)
        Me.TextBoxBuildingID.Name = "TextBoxBuildingID"
        Me.TextBoxBuildingID.ReadOnly = True
        Me.TextBoxBuildingID.Size = New System.Drawing.Size(86, 22)
        Me.TextBoxBuildingID.TabIndex = 11
        Me.TextBoxBuildingID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCertificateURL
        '
        Me.LabelCertificateURL.AutoSize = True
        Me.LabelCertificateURL.Location = New System.Drawing.Point(6, 132)
        Me.LabelCertificateURL.Name = "LabelCertificateURL"
        Me.LabelCertificateURL.Size = New System.Drawing.Size(116, 14)
        Me.LabelCertificateURL.TabIndex = 10
        Me.LabelCertificateURL.Text = "HEScore Certificate:"
        '
        'LabelSourceEnergyTotal
        '
        Me.LabelSourceEnergyTotal.AutoSize = True
        Me.LabelSourceEnergyTotal.Location = New System.Drawing.Point(6, 102)
        Me.LabelSourceEnergyTotal.Name = "LabelSourceEnergyTotal"
        Me.LabelSourceEnergyTotal.Size = New System.Drawing.Size(123, 14)
        Me.LabelSourceEnergyTotal.TabIndex = 9
        Me.LabelSourceEnergyTotal.Text = "Source Energy Total:"
        '
        'LabelPackageScore
        '
        Me.LabelPackageScore.AutoSize = True
        Me.LabelPackageScore.Location = New System.Drawing.Point(6, 74)
        Me.LabelPackageScore.Name = "LabelPackageScore"
        Me.LabelPackageScore.Size = New System.Drawing.Size(153, 14)
        Me.LabelPackageScore.TabIndex = 8
        Me.LabelPackageScore.Text = "Score with Improvements:"
        '
        'LabelBaseScore
        '
        Me.LabelBaseScore.AutoSize = True
        Me.LabelBaseScore.Location = New System.Drawing.Point(88, 46)
        Me.LabelBaseScore.Name = "LabelBaseScore"
        Me.LabelBaseScore.Size = New System.Drawing.Size(71, 14)
        Me.LabelBaseScore.TabIndex = 7
        Me.LabelBaseScore.Text = "Base Score:"
        '
        'LabelBuildingID
        '
        Me.LabelBuildingID.AutoSize = True
        Me.LabelBuildingID.Location = New System.Drawing.Point(6, 18)
        Me.LabelBuildingID.Name = "LabelBuildingID"
        Me.LabelBuildingID.Size = New System.Drawing.Size(118, 14)
        Me.LabelBuildingID.TabIndex = 6
        Me.LabelBuildingID.Text = "HEScore Building ID:"
        '
        'ComboBoxAssessmentType
        '
        Me.ComboBoxAssessmentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAssessmentType.FormattingEnabled = True
        Me.ComboBoxAssessmentType.Location = New System.Drawing.Point(264, 73)
        Me.ComboBoxAssessmentType.Name = "ComboBoxAssessmentType"
        Me.ComboBoxAssessmentType.Size = New System.Drawing.Size(102, 22)
        Me.ComboBoxAssessmentType.TabIndex = 14
        '
        'LabelAssessmentType
        '
        Me.LabelAssessmentType.AutoSize = True
        Me.LabelAssessmentType.Location = New System.Drawing.Point(183, 76)
        Me.LabelAssessmentType.Name = "LabelAssessmentType"
        Me.LabelAssessmentType.Size = New System.Drawing.Size(75, 14)
        Me.LabelAssessmentType.TabIndex = 15
        Me.LabelAssessmentType.Text = "Assessment:"
        '
        'DialogHomeEnergyScore
        '
        Me.AcceptButton = Me.ButtonHES
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(391, 500)
        Me.Controls.Add(Me.LabelAssessmentType)
        Me.Controls.Add(Me.ComboBoxAssessmentType)
        Me.Controls.Add(Me.CheckBoxGenerateScore)
        Me.Controls.Add(Me.GroupBoxResults)
        Me.Controls.Add(Me.GroupBoxStatus)
        Me.Controls.Add(Me.ButtonHES)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.LabelUsername)
        Me.Controls.Add(Me.TextBoxPassword)
        Me.Controls.Add(Me.TextBoxUsername)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogHomeEnergyScore"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Home Energy Score"
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxResults.ResumeLayout(False)
        Me.GroupBoxResults.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxUsername As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelUsername As System.Windows.Forms.Label
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents LinkLabelHESadmin As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonHES As System.Windows.Forms.Button
    Friend WithEvents CheckBoxGenerateScore As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxStatus As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxResults As System.Windows.Forms.GroupBox
    Friend WithEvents HesApiStatusControlSubmitFile As HesApiStatusControl
    Friend WithEvents HesApiStatusControlConnect As HesApiStatusControl
    Friend WithEvents HesApiStatusControlRetrieveResults As HesApiStatusControl
    Friend WithEvents HesApiStatusControlGenerateLabel As HesApiStatusControl
    Friend WithEvents HesApiStatusControlCalculatePackage As HesApiStatusControl
    Friend WithEvents HesApiStatusControlCommit As HesApiStatusControl
    Friend WithEvents HesApiStatusControlCalculateBase As HesApiStatusControl
    Friend WithEvents ButtonDownloadCertificate As System.Windows.Forms.Button
    Friend WithEvents TextBoxSourceEnergyTotal As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPackageScore As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBaseScore As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBuildingID As System.Windows.Forms.TextBox
    Friend WithEvents LabelCertificateURL As System.Windows.Forms.Label
    Friend WithEvents LabelSourceEnergyTotal As System.Windows.Forms.Label
    Friend WithEvents LabelPackageScore As System.Windows.Forms.Label
    Friend WithEvents LabelBaseScore As System.Windows.Forms.Label
    Friend WithEvents LabelBuildingID As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAssessmentType As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAssessmentType As System.Windows.Forms.Label
End Class
