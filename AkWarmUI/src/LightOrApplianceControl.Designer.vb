<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LightOrApplianceControl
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
        Me.components = New System.ComponentModel.Container
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.BindingToLightOrAppliancePrePost = New System.Windows.Forms.BindingSource(Me.components)
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox
        Me.LabelLocation = New System.Windows.Forms.Label
        Me.LabelName = New System.Windows.Forms.Label
        Me.LabelCategory = New System.Windows.Forms.Label
        Me.TabControlLoad = New System.Windows.Forms.TabControl
        Me.TabPageExistingLoad = New System.Windows.Forms.TabPage
        Me.LightOrApplianceEquipmentControlExisting = New AkWarmUI.LightOrApplianceEquipmentControl
        Me.TabPageRetrofitLoad = New System.Windows.Forms.TabPage
        Me.LightOrApplianceEquipmentControlRetrofit = New AkWarmUI.LightOrApplianceEquipmentControl
        Me.PanelRetrofitInputs = New System.Windows.Forms.Panel
        Me.NumericTextBoxRetrofitCost = New AkWarmUI.NumericTextBox
        Me.LabelRetrofitLifeYears = New System.Windows.Forms.Label
        Me.CheckBoxSameAsExisting = New System.Windows.Forms.CheckBox
        Me.NumericTextBoxRetrofitLife = New AkWarmUI.NumericTextBox
        Me.LabelRetrofitCost = New System.Windows.Forms.Label
        Me.LabelRetrofitLife = New System.Windows.Forms.Label
        Me.PanelGeneralInfo = New System.Windows.Forms.Panel
        CType(Me.BindingToLightOrAppliancePrePost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlLoad.SuspendLayout()
        Me.TabPageExistingLoad.SuspendLayout()
        Me.TabPageRetrofitLoad.SuspendLayout()
        Me.PanelRetrofitInputs.SuspendLayout()
        Me.PanelGeneralInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxName
        '
        Me.TextBoxName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingToLightOrAppliancePrePost, "Name", True))
        Me.TextBoxName.Location = New System.Drawing.Point(54, 38)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(419, 22)
        Me.TextBoxName.TabIndex = 2
        '
        'BindingToLightOrAppliancePrePost
        '
        Me.BindingToLightOrAppliancePrePost.AllowNew = False
        Me.BindingToLightOrAppliancePrePost.DataSource = GetType(AkWarmCalc.LightOrAppliancePrePost)
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxLocation.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.BindingToLightOrAppliancePrePost, "Location", True))
        Me.ComboBoxLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(69, 66)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(404, 22)
        Me.ComboBoxLocation.TabIndex = 4
        '
        'LabelLocation
        '
        Me.LabelLocation.AutoSize = True
        Me.LabelLocation.Location = New System.Drawing.Point(6, 69)
        Me.LabelLocation.Name = "LabelLocation"
        Me.LabelLocation.Size = New System.Drawing.Size(57, 14)
        Me.LabelLocation.TabIndex = 3
        Me.LabelLocation.Text = "Location:"
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Location = New System.Drawing.Point(6, 41)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(42, 14)
        Me.LabelName.TabIndex = 1
        Me.LabelName.Text = "Name:"
        '
        'LabelCategory
        '
        Me.LabelCategory.AutoSize = True
        Me.LabelCategory.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCategory.Location = New System.Drawing.Point(3, 9)
        Me.LabelCategory.Name = "LabelCategory"
        Me.LabelCategory.Size = New System.Drawing.Size(115, 16)
        Me.LabelCategory.TabIndex = 0
        Me.LabelCategory.Text = "[Category] Load"
        '
        'TabControlLoad
        '
        Me.TabControlLoad.Controls.Add(Me.TabPageExistingLoad)
        Me.TabControlLoad.Controls.Add(Me.TabPageRetrofitLoad)
        Me.TabControlLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlLoad.Location = New System.Drawing.Point(0, 96)
        Me.TabControlLoad.Name = "TabControlLoad"
        Me.TabControlLoad.SelectedIndex = 0
        Me.TabControlLoad.Size = New System.Drawing.Size(480, 486)
        Me.TabControlLoad.TabIndex = 1
        '
        'TabPageExistingLoad
        '
        Me.TabPageExistingLoad.AutoScroll = True
        Me.TabPageExistingLoad.Controls.Add(Me.LightOrApplianceEquipmentControlExisting)
        Me.TabPageExistingLoad.Location = New System.Drawing.Point(4, 23)
        Me.TabPageExistingLoad.Name = "TabPageExistingLoad"
        Me.TabPageExistingLoad.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExistingLoad.Size = New System.Drawing.Size(472, 459)
        Me.TabPageExistingLoad.TabIndex = 0
        Me.TabPageExistingLoad.Text = "Existing"
        Me.TabPageExistingLoad.UseVisualStyleBackColor = True
        '
        'LightOrApplianceEquipmentControlExisting
        '
        Me.LightOrApplianceEquipmentControlExisting.AutoScroll = True
        Me.LightOrApplianceEquipmentControlExisting.DataSource = Nothing
        Me.LightOrApplianceEquipmentControlExisting.DefaultHelpTopic = "resi-electrical-detailed-audit"
        Me.LightOrApplianceEquipmentControlExisting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LightOrApplianceEquipmentControlExisting.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightOrApplianceEquipmentControlExisting.Location = New System.Drawing.Point(3, 3)
        Me.LightOrApplianceEquipmentControlExisting.MinimumSize = New System.Drawing.Size(357, 370)
        Me.LightOrApplianceEquipmentControlExisting.Name = "LightOrApplianceEquipmentControlExisting"
        Me.LightOrApplianceEquipmentControlExisting.Size = New System.Drawing.Size(466, 453)
        Me.LightOrApplianceEquipmentControlExisting.TabIndex = 0
        '
        'TabPageRetrofitLoad
        '
        Me.TabPageRetrofitLoad.AutoScroll = True
        Me.TabPageRetrofitLoad.AutoScrollMinSize = New System.Drawing.Size(100, 457)
        Me.TabPageRetrofitLoad.Controls.Add(Me.LightOrApplianceEquipmentControlRetrofit)
        Me.TabPageRetrofitLoad.Controls.Add(Me.PanelRetrofitInputs)
        Me.TabPageRetrofitLoad.Location = New System.Drawing.Point(4, 23)
        Me.TabPageRetrofitLoad.Name = "TabPageRetrofitLoad"
        Me.TabPageRetrofitLoad.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageRetrofitLoad.Size = New System.Drawing.Size(472, 459)
        Me.TabPageRetrofitLoad.TabIndex = 1
        Me.TabPageRetrofitLoad.Text = "Retrofit"
        Me.TabPageRetrofitLoad.UseVisualStyleBackColor = True
        '
        'LightOrApplianceEquipmentControlRetrofit
        '
        Me.LightOrApplianceEquipmentControlRetrofit.AutoScroll = True
        Me.LightOrApplianceEquipmentControlRetrofit.DataSource = Nothing
        Me.LightOrApplianceEquipmentControlRetrofit.DefaultHelpTopic = "resi-electrical-retrofits"
        Me.LightOrApplianceEquipmentControlRetrofit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LightOrApplianceEquipmentControlRetrofit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightOrApplianceEquipmentControlRetrofit.Location = New System.Drawing.Point(3, 85)
        Me.LightOrApplianceEquipmentControlRetrofit.MinimumSize = New System.Drawing.Size(357, 370)
        Me.LightOrApplianceEquipmentControlRetrofit.Name = "LightOrApplianceEquipmentControlRetrofit"
        Me.LightOrApplianceEquipmentControlRetrofit.Size = New System.Drawing.Size(466, 375)
        Me.LightOrApplianceEquipmentControlRetrofit.TabIndex = 6
        '
        'PanelRetrofitInputs
        '
        Me.PanelRetrofitInputs.AutoSize = True
        Me.PanelRetrofitInputs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelRetrofitInputs.Controls.Add(Me.NumericTextBoxRetrofitCost)
        Me.PanelRetrofitInputs.Controls.Add(Me.LabelRetrofitLifeYears)
        Me.PanelRetrofitInputs.Controls.Add(Me.CheckBoxSameAsExisting)
        Me.PanelRetrofitInputs.Controls.Add(Me.NumericTextBoxRetrofitLife)
        Me.PanelRetrofitInputs.Controls.Add(Me.LabelRetrofitCost)
        Me.PanelRetrofitInputs.Controls.Add(Me.LabelRetrofitLife)
        Me.PanelRetrofitInputs.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRetrofitInputs.Location = New System.Drawing.Point(3, 3)
        Me.PanelRetrofitInputs.Name = "PanelRetrofitInputs"
        Me.PanelRetrofitInputs.Size = New System.Drawing.Size(466, 82)
        Me.PanelRetrofitInputs.TabIndex = 7
        '
        'NumericTextBoxRetrofitCost
        '
        Me.NumericTextBoxRetrofitCost.AllowDecimal = True
        Me.NumericTextBoxRetrofitCost.AllowNegative = False
        Me.NumericTextBoxRetrofitCost.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BindingToLightOrAppliancePrePost, "ProposedCost", True))
        Me.NumericTextBoxRetrofitCost.FormatString = "C"
        Me.NumericTextBoxRetrofitCost.Location = New System.Drawing.Point(110, 29)
        Me.NumericTextBoxRetrofitCost.Name = "NumericTextBoxRetrofitCost"
        Me.NumericTextBoxRetrofitCost.Size = New System.Drawing.Size(81, 22)
        Me.NumericTextBoxRetrofitCost.TabIndex = 2
        Me.NumericTextBoxRetrofitCost.Text = "$0.00"
        Me.NumericTextBoxRetrofitCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxRetrofitCost.Value = 0
        '
        'LabelRetrofitLifeYears
        '
        Me.LabelRetrofitLifeYears.AutoSize = True
        Me.LabelRetrofitLifeYears.Location = New System.Drawing.Point(182, 60)
        Me.LabelRetrofitLifeYears.Name = "LabelRetrofitLifeYears"
        Me.LabelRetrofitLifeYears.Size = New System.Drawing.Size(35, 14)
        Me.LabelRetrofitLifeYears.TabIndex = 5
        Me.LabelRetrofitLifeYears.Text = "years"
        '
        'CheckBoxSameAsExisting
        '
        Me.CheckBoxSameAsExisting.AutoSize = True
        Me.CheckBoxSameAsExisting.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingToLightOrAppliancePrePost, "ExistingAndProposedSame", True))
        Me.CheckBoxSameAsExisting.Location = New System.Drawing.Point(3, 6)
        Me.CheckBoxSameAsExisting.Name = "CheckBoxSameAsExisting"
        Me.CheckBoxSameAsExisting.Size = New System.Drawing.Size(116, 18)
        Me.CheckBoxSameAsExisting.TabIndex = 0
        Me.CheckBoxSameAsExisting.Text = "Same as Existing"
        Me.CheckBoxSameAsExisting.UseVisualStyleBackColor = True
        '
        'NumericTextBoxRetrofitLife
        '
        Me.NumericTextBoxRetrofitLife.AllowDecimal = True
        Me.NumericTextBoxRetrofitLife.AllowNegative = False
        Me.NumericTextBoxRetrofitLife.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BindingToLightOrAppliancePrePost, "Life", True))
        Me.NumericTextBoxRetrofitLife.FormatString = ""
        Me.NumericTextBoxRetrofitLife.Location = New System.Drawing.Point(110, 57)
        Me.NumericTextBoxRetrofitLife.Name = "NumericTextBoxRetrofitLife"
        Me.NumericTextBoxRetrofitLife.Size = New System.Drawing.Size(66, 22)
        Me.NumericTextBoxRetrofitLife.TabIndex = 4
        Me.NumericTextBoxRetrofitLife.Text = "0"
        Me.NumericTextBoxRetrofitLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxRetrofitLife.Value = 0
        '
        'LabelRetrofitCost
        '
        Me.LabelRetrofitCost.AutoSize = True
        Me.LabelRetrofitCost.Location = New System.Drawing.Point(24, 32)
        Me.LabelRetrofitCost.Name = "LabelRetrofitCost"
        Me.LabelRetrofitCost.Size = New System.Drawing.Size(80, 14)
        Me.LabelRetrofitCost.TabIndex = 1
        Me.LabelRetrofitCost.Text = "Retrofit Cost:"
        '
        'LabelRetrofitLife
        '
        Me.LabelRetrofitLife.AutoSize = True
        Me.LabelRetrofitLife.Location = New System.Drawing.Point(24, 60)
        Me.LabelRetrofitLife.Name = "LabelRetrofitLife"
        Me.LabelRetrofitLife.Size = New System.Drawing.Size(75, 14)
        Me.LabelRetrofitLife.TabIndex = 3
        Me.LabelRetrofitLife.Text = "Retrofit Life:"
        '
        'PanelGeneralInfo
        '
        Me.PanelGeneralInfo.Controls.Add(Me.ComboBoxLocation)
        Me.PanelGeneralInfo.Controls.Add(Me.LabelCategory)
        Me.PanelGeneralInfo.Controls.Add(Me.TextBoxName)
        Me.PanelGeneralInfo.Controls.Add(Me.LabelName)
        Me.PanelGeneralInfo.Controls.Add(Me.LabelLocation)
        Me.PanelGeneralInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGeneralInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanelGeneralInfo.Name = "PanelGeneralInfo"
        Me.PanelGeneralInfo.Size = New System.Drawing.Size(480, 96)
        Me.PanelGeneralInfo.TabIndex = 0
        '
        'LightOrApplianceControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControlLoad)
        Me.Controls.Add(Me.PanelGeneralInfo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "LightOrApplianceControl"
        Me.Size = New System.Drawing.Size(480, 582)
        CType(Me.BindingToLightOrAppliancePrePost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlLoad.ResumeLayout(False)
        Me.TabPageExistingLoad.ResumeLayout(False)
        Me.TabPageRetrofitLoad.ResumeLayout(False)
        Me.TabPageRetrofitLoad.PerformLayout()
        Me.PanelRetrofitInputs.ResumeLayout(False)
        Me.PanelRetrofitInputs.PerformLayout()
        Me.PanelGeneralInfo.ResumeLayout(False)
        Me.PanelGeneralInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Protected Friend WithEvents ComboBoxLocation As System.Windows.Forms.ComboBox
    Protected Friend WithEvents LabelLocation As System.Windows.Forms.Label
    Protected Friend WithEvents LabelName As System.Windows.Forms.Label
    Protected Friend WithEvents LabelCategory As System.Windows.Forms.Label
    Friend WithEvents TabControlLoad As System.Windows.Forms.TabControl
    Friend WithEvents TabPageExistingLoad As System.Windows.Forms.TabPage
    Friend WithEvents TabPageRetrofitLoad As System.Windows.Forms.TabPage
    Friend WithEvents BindingToLightOrAppliancePrePost As System.Windows.Forms.BindingSource
    Friend WithEvents NumericTextBoxRetrofitLife As AkWarmUI.NumericTextBox
    Friend WithEvents NumericTextBoxRetrofitCost As AkWarmUI.NumericTextBox
    Friend WithEvents LabelRetrofitLife As System.Windows.Forms.Label
    Friend WithEvents LabelRetrofitCost As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSameAsExisting As System.Windows.Forms.CheckBox
    Friend WithEvents LabelRetrofitLifeYears As System.Windows.Forms.Label
    Friend WithEvents LightOrApplianceEquipmentControlExisting As AkWarmUI.LightOrApplianceEquipmentControl
    Friend WithEvents LightOrApplianceEquipmentControlRetrofit As AkWarmUI.LightOrApplianceEquipmentControl
    Friend WithEvents PanelRetrofitInputs As System.Windows.Forms.Panel
    Friend WithEvents PanelGeneralInfo As System.Windows.Forms.Panel

End Class
