Partial Class Home
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.Label48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label48.Location = New System.Drawing.Point(7, 42)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(82, 14)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "Address Ln 1:"
        '
        'fraHomeAddr
        '
        Me.fraHomeAddr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraHomeAddr.BackColor = System.Drawing.SystemColors.Control
        Me.fraHomeAddr.Controls.Add(Me.txtHomeTaxID)
        Me.fraHomeAddr.Controls.Add(Me.LabelTaxID)
        Me.fraHomeAddr.Controls.Add(Me.PanelStreetAddress)
        Me.fraHomeAddr.Controls.Add(Me.PanelLatLong)
        Me.fraHomeAddr.Controls.Add(Me.CheckBoxNoAddress)
        Me.fraHomeAddr.Controls.Add(Me.ButtonFuelCosts)
        Me.fraHomeAddr.Controls.Add(Me.ComboBoxHomeCity)
        Me.fraHomeAddr.Controls.Add(Me.txtHomeZip)
        Me.fraHomeAddr.Controls.Add(Me.cboGasUtility)
        Me.fraHomeAddr.Controls.Add(Me.cboElectricUtility)
        Me.fraHomeAddr.Controls.Add(Me.cboReferenceCity)
        Me.fraHomeAddr.Controls.Add(Me.txtHomeState)
        Me.fraHomeAddr.Controls.Add(Me.Label51)
        Me.fraHomeAddr.Controls.Add(Me.Label52)
        Me.fraHomeAddr.Controls.Add(Me.Label53)
        Me.fraHomeAddr.Controls.Add(Me.Label54)
        Me.fraHomeAddr.Controls.Add(Me.Label55)
        Me.fraHomeAddr.Controls.Add(Me.Label56)
        Me.fraHomeAddr.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHomeAddr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraHomeAddr.Location = New System.Drawing.Point(5, 189)
        Me.fraHomeAddr.Margin = New System.Windows.Forms.Padding(4)
        Me.fraHomeAddr.Name = "fraHomeAddr"
        Me.fraHomeAddr.Padding = New System.Windows.Forms.Padding(0, 0, 13, 0)
        Me.fraHomeAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraHomeAddr.Size = New System.Drawing.Size(479, 246)
        Me.fraHomeAddr.TabIndex = 1
        Me.fraHomeAddr.TabStop = False
        Me.fraHomeAddr.Text = "Home Location"
        '
        'txtHomeTaxID
        '
        Me.txtHomeTaxID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomeTaxID.Location = New System.Drawing.Point(279, 66)
        Me.txtHomeTaxID.Name = "txtHomeTaxID"
        Me.txtHomeTaxID.Size = New System.Drawing.Size(175, 22)
        Me.txtHomeTaxID.TabIndex = 4
        '
        'LabelTaxID
        '
        Me.LabelTaxID.AutoSize = True
        Me.LabelTaxID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTaxID.Location = New System.Drawing.Point(226, 71)
        Me.LabelTaxID.Name = "LabelTaxID"
        Me.LabelTaxID.Size = New System.Drawing.Size(47, 14)
        Me.LabelTaxID.TabIndex = 15
        Me.LabelTaxID.Text = "Tax ID:"
        '
        'PanelStreetAddress
        '
        Me.PanelStreetAddress.Controls.Add(Me.Label57)
        Me.PanelStreetAddress.Controls.Add(Me.txtHomeAddr)
        Me.PanelStreetAddress.Location = New System.Drawing.Point(2, 17)
        Me.PanelStreetAddress.Name = "PanelStreetAddress"
        Me.PanelStreetAddress.Size = New System.Drawing.Size(475, 45)
        Me.PanelStreetAddress.TabIndex = 2
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label57.Location = New System.Drawing.Point(6, 18)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(54, 14)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "&Address:"
        '
        'txtHomeAddr
        '
        Me.txtHomeAddr.AcceptsReturn = True
        Me.txtHomeAddr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHomeAddr.BackColor = System.Drawing.SystemColors.Window
        Me.txtHomeAddr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeAddr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomeAddr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHomeAddr.Location = New System.Drawing.Point(86, 13)
        Me.txtHomeAddr.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHomeAddr.MaxLength = 0
        Me.txtHomeAddr.Name = "txtHomeAddr"
        Me.txtHomeAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHomeAddr.Size = New System.Drawing.Size(369, 22)
        Me.txtHomeAddr.TabIndex = 1
        '
        'PanelLatLong
        '
        Me.PanelLatLong.Controls.Add(Me.LabelLat)
        Me.PanelLatLong.Controls.Add(Me.NumericTextBoxLongitude)
        Me.PanelLatLong.Controls.Add(Me.LabelLongitude)
        Me.PanelLatLong.Controls.Add(Me.NumericTextBoxLatitude)
        Me.PanelLatLong.Location = New System.Drawing.Point(2, 19)
        Me.PanelLatLong.Name = "PanelLatLong"
        Me.PanelLatLong.Size = New System.Drawing.Size(451, 45)
        Me.PanelLatLong.TabIndex = 2
        '
        'LabelLat
        '
        Me.LabelLat.AutoSize = True
        Me.LabelLat.BackColor = System.Drawing.Color.Transparent
        Me.LabelLat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelLat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelLat.Location = New System.Drawing.Point(4, 15)
        Me.LabelLat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLat.Name = "LabelLat"
        Me.LabelLat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelLat.Size = New System.Drawing.Size(56, 14)
        Me.LabelLat.TabIndex = 17
        Me.LabelLat.Text = "Latitude:"
        '
        'NumericTextBoxLongitude
        '
        Me.NumericTextBoxLongitude.AllowDecimal = True
        Me.NumericTextBoxLongitude.AllowNegative = True
        Me.NumericTextBoxLongitude.AllowNull = False
        Me.NumericTextBoxLongitude.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxLongitude.FormatString = "##0.000"
        Me.NumericTextBoxLongitude.Location = New System.Drawing.Point(292, 12)
        Me.NumericTextBoxLongitude.Name = "NumericTextBoxLongitude"
        Me.NumericTextBoxLongitude.Size = New System.Drawing.Size(78, 22)
        Me.NumericTextBoxLongitude.TabIndex = 20
        Me.NumericTextBoxLongitude.Text = "0.000"
        Me.NumericTextBoxLongitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLongitude.Value = CType(0, Integer)
        '
        'LabelLongitude
        '
        Me.LabelLongitude.AutoSize = True
        Me.LabelLongitude.BackColor = System.Drawing.Color.Transparent
        Me.LabelLongitude.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelLongitude.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLongitude.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelLongitude.Location = New System.Drawing.Point(205, 15)
        Me.LabelLongitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLongitude.Name = "LabelLongitude"
        Me.LabelLongitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelLongitude.Size = New System.Drawing.Size(66, 14)
        Me.LabelLongitude.TabIndex = 18
        Me.LabelLongitude.Text = "Longitude:"
        '
        'NumericTextBoxLatitude
        '
        Me.NumericTextBoxLatitude.AllowDecimal = True
        Me.NumericTextBoxLatitude.AllowNegative = False
        Me.NumericTextBoxLatitude.AllowNull = False
        Me.NumericTextBoxLatitude.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxLatitude.FormatString = "#0.000"
        Me.NumericTextBoxLatitude.Location = New System.Drawing.Point(86, 12)
        Me.NumericTextBoxLatitude.Name = "NumericTextBoxLatitude"
        Me.NumericTextBoxLatitude.Size = New System.Drawing.Size(78, 22)
        Me.NumericTextBoxLatitude.TabIndex = 19
        Me.NumericTextBoxLatitude.Text = "0.000"
        Me.NumericTextBoxLatitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLatitude.Value = CType(0, Integer)
        '
        'CheckBoxNoAddress
        '
        Me.CheckBoxNoAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxNoAddress.AutoSize = True
        Me.CheckBoxNoAddress.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBoxNoAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxNoAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxNoAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxNoAddress.Location = New System.Drawing.Point(261, 0)
        Me.CheckBoxNoAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxNoAddress.Name = "CheckBoxNoAddress"
        Me.CheckBoxNoAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxNoAddress.Size = New System.Drawing.Size(180, 18)
        Me.CheckBoxNoAddress.TabIndex = 1
        Me.CheckBoxNoAddress.TabStop = False
        Me.CheckBoxNoAddress.Text = "Home has no street address"
        Me.CheckBoxNoAddress.UseVisualStyleBackColor = False
        '
        'ButtonFuelCosts
        '
        Me.ButtonFuelCosts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFuelCosts.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFuelCosts.Location = New System.Drawing.Point(370, 136)
        Me.ButtonFuelCosts.Name = "ButtonFuelCosts"
        Me.ButtonFuelCosts.Size = New System.Drawing.Size(85, 24)
        Me.ButtonFuelCosts.TabIndex = 14
        Me.ButtonFuelCosts.Text = "Fuel Costs..."
        Me.ButtonFuelCosts.UseVisualStyleBackColor = True
        '
        'ComboBoxHomeCity
        '
        Me.ComboBoxHomeCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxHomeCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxHomeCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxHomeCity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxHomeCity.FormattingEnabled = True
        Me.ComboBoxHomeCity.Location = New System.Drawing.Point(53, 100)
        Me.ComboBoxHomeCity.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxHomeCity.Name = "ComboBoxHomeCity"
        Me.ComboBoxHomeCity.Size = New System.Drawing.Size(290, 22)
        Me.ComboBoxHomeCity.TabIndex = 5
        '
        'txtHomeZip
        '
        Me.txtHomeZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomeZip.HidePromptOnLeave = True
        Me.txtHomeZip.Location = New System.Drawing.Point(136, 66)
        Me.txtHomeZip.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHomeZip.Mask = "00000"
        Me.txtHomeZip.Name = "txtHomeZip"
        Me.txtHomeZip.PromptChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtHomeZip.Size = New System.Drawing.Size(64, 22)
        Me.txtHomeZip.TabIndex = 3
        '
        'cboGasUtility
        '
        Me.cboGasUtility.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGasUtility.BackColor = System.Drawing.SystemColors.Window
        Me.cboGasUtility.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGasUtility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGasUtility.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGasUtility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGasUtility.Location = New System.Drawing.Point(136, 205)
        Me.cboGasUtility.Margin = New System.Windows.Forms.Padding(4)
        Me.cboGasUtility.Name = "cboGasUtility"
        Me.cboGasUtility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGasUtility.Size = New System.Drawing.Size(319, 22)
        Me.cboGasUtility.TabIndex = 13
        '
        'cboElectricUtility
        '
        Me.cboElectricUtility.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboElectricUtility.BackColor = System.Drawing.SystemColors.Window
        Me.cboElectricUtility.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboElectricUtility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboElectricUtility.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboElectricUtility.ForeColor = System.Drawing.Color.Black
        Me.cboElectricUtility.Location = New System.Drawing.Point(136, 172)
        Me.cboElectricUtility.Margin = New System.Windows.Forms.Padding(4)
        Me.cboElectricUtility.Name = "cboElectricUtility"
        Me.cboElectricUtility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboElectricUtility.Size = New System.Drawing.Size(319, 22)
        Me.cboElectricUtility.TabIndex = 11
        '
        'cboReferenceCity
        '
        Me.cboReferenceCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboReferenceCity.BackColor = System.Drawing.SystemColors.Window
        Me.cboReferenceCity.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboReferenceCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReferenceCity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReferenceCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboReferenceCity.Location = New System.Drawing.Point(136, 138)
        Me.cboReferenceCity.Margin = New System.Windows.Forms.Padding(4)
        Me.cboReferenceCity.Name = "cboReferenceCity"
        Me.cboReferenceCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboReferenceCity.Size = New System.Drawing.Size(207, 22)
        Me.cboReferenceCity.TabIndex = 9
        '
        'txtHomeState
        '
        Me.txtHomeState.AcceptsReturn = True
        Me.txtHomeState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHomeState.BackColor = System.Drawing.SystemColors.Window
        Me.txtHomeState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHomeState.Enabled = False
        Me.txtHomeState.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomeState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHomeState.Location = New System.Drawing.Point(415, 100)
        Me.txtHomeState.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHomeState.MaxLength = 0
        Me.txtHomeState.Name = "txtHomeState"
        Me.txtHomeState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHomeState.Size = New System.Drawing.Size(40, 22)
        Me.txtHomeState.TabIndex = 7
        Me.txtHomeState.TabStop = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label51.Location = New System.Drawing.Point(8, 209)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(92, 14)
        Me.Label51.TabIndex = 12
        Me.Label51.Text = "Nat'l Gas Utility:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label52.Location = New System.Drawing.Point(8, 176)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(84, 14)
        Me.Label52.TabIndex = 10
        Me.Label52.Text = "Electric Utility:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label53.Location = New System.Drawing.Point(8, 143)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(91, 14)
        Me.Label53.TabIndex = 8
        Me.Label53.Text = "Reference &City:"
        '
        'Label54
        '
        Me.Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label54.Location = New System.Drawing.Point(367, 104)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(41, 14)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "State:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label55.Location = New System.Drawing.Point(8, 104)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(31, 14)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "City:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label56.Location = New System.Drawing.Point(8, 71)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(111, 14)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "&Zip Code, 5 Digits: "
        '
        'fraClientName
        '
        Me.fraClientName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraClientName.BackColor = System.Drawing.SystemColors.Control
        Me.fraClientName.Controls.Add(Me.LabelClientFirst2)
        Me.fraClientName.Controls.Add(Me.LabelClientLast2)
        Me.fraClientName.Controls.Add(Me.txtClientFirst2)
        Me.fraClientName.Controls.Add(Me.txtClientLast2)
        Me.fraClientName.Controls.Add(Me.txtClientFirst)
        Me.fraClientName.Controls.Add(Me.txtClientLast)
        Me.fraClientName.Controls.Add(Me.LabelClientFirst)
        Me.fraClientName.Controls.Add(Me.LabelClientLast)
        Me.fraClientName.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraClientName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraClientName.Location = New System.Drawing.Point(4, 64)
        Me.fraClientName.Margin = New System.Windows.Forms.Padding(4)
        Me.fraClientName.Name = "fraClientName"
        Me.fraClientName.Padding = New System.Windows.Forms.Padding(0, 0, 13, 0)
        Me.fraClientName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraClientName.Size = New System.Drawing.Size(479, 105)
        Me.fraClientName.TabIndex = 0
        Me.fraClientName.TabStop = False
        Me.fraClientName.Text = "Client Names"
        '
        'LabelClientFirst2
        '
        Me.LabelClientFirst2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelClientFirst2.AutoSize = True
        Me.LabelClientFirst2.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientFirst2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientFirst2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientFirst2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientFirst2.Location = New System.Drawing.Point(287, 71)
        Me.LabelClientFirst2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientFirst2.Name = "LabelClientFirst2"
        Me.LabelClientFirst2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientFirst2.Size = New System.Drawing.Size(33, 14)
        Me.LabelClientFirst2.TabIndex = 7
        Me.LabelClientFirst2.Text = "First:"
        '
        'LabelClientLast2
        '
        Me.LabelClientLast2.AutoSize = True
        Me.LabelClientLast2.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientLast2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientLast2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientLast2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientLast2.Location = New System.Drawing.Point(8, 71)
        Me.LabelClientLast2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientLast2.Name = "LabelClientLast2"
        Me.LabelClientLast2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientLast2.Size = New System.Drawing.Size(33, 14)
        Me.LabelClientLast2.TabIndex = 6
        Me.LabelClientLast2.Text = "&Last:"
        '
        'txtClientFirst2
        '
        Me.txtClientFirst2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientFirst2.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientFirst2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientFirst2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientFirst2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientFirst2.Location = New System.Drawing.Point(335, 68)
        Me.txtClientFirst2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientFirst2.MaxLength = 0
        Me.txtClientFirst2.Name = "txtClientFirst2"
        Me.txtClientFirst2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientFirst2.Size = New System.Drawing.Size(120, 22)
        Me.txtClientFirst2.TabIndex = 5
        '
        'txtClientLast2
        '
        Me.txtClientLast2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientLast2.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientLast2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientLast2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientLast2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtClientLast2, "")
        Me.HelpProvider1.SetHelpNavigator(Me.txtClientLast2, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me.txtClientLast2, "")
        Me.txtClientLast2.Location = New System.Drawing.Point(56, 68)
        Me.txtClientLast2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientLast2.MaxLength = 0
        Me.txtClientLast2.Name = "txtClientLast2"
        Me.txtClientLast2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.txtClientLast2, True)
        Me.txtClientLast2.Size = New System.Drawing.Size(203, 22)
        Me.txtClientLast2.TabIndex = 4
        '
        'txtClientFirst
        '
        Me.txtClientFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientFirst.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientFirst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientFirst.Location = New System.Drawing.Point(335, 34)
        Me.txtClientFirst.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientFirst.MaxLength = 0
        Me.txtClientFirst.Name = "txtClientFirst"
        Me.txtClientFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientFirst.Size = New System.Drawing.Size(120, 22)
        Me.txtClientFirst.TabIndex = 3
        '
        'txtClientLast
        '
        Me.txtClientLast.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientLast.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientLast.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientLast.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtClientLast, "")
        Me.HelpProvider1.SetHelpNavigator(Me.txtClientLast, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me.txtClientLast, "")
        Me.txtClientLast.Location = New System.Drawing.Point(56, 34)
        Me.txtClientLast.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientLast.MaxLength = 0
        Me.txtClientLast.Name = "txtClientLast"
        Me.txtClientLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.txtClientLast, True)
        Me.txtClientLast.Size = New System.Drawing.Size(203, 22)
        Me.txtClientLast.TabIndex = 1
        '
        'LabelClientFirst
        '
        Me.LabelClientFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelClientFirst.AutoSize = True
        Me.LabelClientFirst.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientFirst.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientFirst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientFirst.Location = New System.Drawing.Point(287, 37)
        Me.LabelClientFirst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientFirst.Name = "LabelClientFirst"
        Me.LabelClientFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientFirst.Size = New System.Drawing.Size(33, 14)
        Me.LabelClientFirst.TabIndex = 2
        Me.LabelClientFirst.Text = "First:"
        '
        'LabelClientLast
        '
        Me.LabelClientLast.AutoSize = True
        Me.LabelClientLast.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientLast.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientLast.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientLast.Location = New System.Drawing.Point(8, 37)
        Me.LabelClientLast.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientLast.Name = "LabelClientLast"
        Me.LabelClientLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientLast.Size = New System.Drawing.Size(33, 14)
        Me.LabelClientLast.TabIndex = 0
        Me.LabelClientLast.Text = "&Last:"
        '
        'PanelClientBEES
        '
        Me.PanelClientBEES.Controls.Add(Me.GroupBoxBEESDetails)
        Me.PanelClientBEES.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelClientBEES.Location = New System.Drawing.Point(3, 434)
        Me.PanelClientBEES.Name = "PanelClientBEES"
        Me.PanelClientBEES.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.PanelClientBEES.Size = New System.Drawing.Size(500, 218)
        Me.PanelClientBEES.TabIndex = 26
        '
        'GroupBoxBEESDetails
        '
        Me.GroupBoxBEESDetails.Controls.Add(Me.TextBoxOwnerOfRecord)
        Me.GroupBoxBEESDetails.Controls.Add(Me.LabelOwnerOfRecord)
        Me.GroupBoxBEESDetails.Controls.Add(Me.TextBoxLegal3)
        Me.GroupBoxBEESDetails.Controls.Add(Me.DateTimePickerDateConstructionBegan)
        Me.GroupBoxBEESDetails.Controls.Add(Me.LabelDateConstructionBegan)
        Me.GroupBoxBEESDetails.Controls.Add(Me.ComboBoxPropertyIs)
        Me.GroupBoxBEESDetails.Controls.Add(Me.LabelPropertyIs)
        Me.GroupBoxBEESDetails.Controls.Add(Me.TextBoxLegal2)
        Me.GroupBoxBEESDetails.Controls.Add(Me.TextBoxLegal1)
        Me.GroupBoxBEESDetails.Controls.Add(Me.LabelLegalDescription)
        Me.GroupBoxBEESDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxBEESDetails.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxBEESDetails.Location = New System.Drawing.Point(0, 6)
        Me.GroupBoxBEESDetails.Name = "GroupBoxBEESDetails"
        Me.GroupBoxBEESDetails.Size = New System.Drawing.Size(500, 212)
        Me.GroupBoxBEESDetails.TabIndex = 2
        Me.GroupBoxBEESDetails.TabStop = False
        Me.GroupBoxBEESDetails.Text = "Additional BEES Information"
        '
        'TextBoxOwnerOfRecord
        '
        Me.TextBoxOwnerOfRecord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOwnerOfRecord.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOwnerOfRecord.Location = New System.Drawing.Point(114, 28)
        Me.TextBoxOwnerOfRecord.Name = "TextBoxOwnerOfRecord"
        Me.TextBoxOwnerOfRecord.Size = New System.Drawing.Size(364, 22)
        Me.TextBoxOwnerOfRecord.TabIndex = 25
        '
        'LabelOwnerOfRecord
        '
        Me.LabelOwnerOfRecord.AutoSize = True
        Me.LabelOwnerOfRecord.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOwnerOfRecord.Location = New System.Drawing.Point(5, 31)
        Me.LabelOwnerOfRecord.Name = "LabelOwnerOfRecord"
        Me.LabelOwnerOfRecord.Size = New System.Drawing.Size(105, 14)
        Me.LabelOwnerOfRecord.TabIndex = 24
        Me.LabelOwnerOfRecord.Text = "Owner of Record:"
        '
        'TextBoxLegal3
        '
        Me.TextBoxLegal3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLegal3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLegal3.Location = New System.Drawing.Point(8, 119)
        Me.TextBoxLegal3.Name = "TextBoxLegal3"
        Me.TextBoxLegal3.Size = New System.Drawing.Size(470, 22)
        Me.TextBoxLegal3.TabIndex = 23
        '
        'DateTimePickerDateConstructionBegan
        '
        Me.DateTimePickerDateConstructionBegan.Checked = False
        Me.DateTimePickerDateConstructionBegan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerDateConstructionBegan.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerDateConstructionBegan.Location = New System.Drawing.Point(159, 181)
        Me.DateTimePickerDateConstructionBegan.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DateTimePickerDateConstructionBegan.Name = "DateTimePickerDateConstructionBegan"
        Me.DateTimePickerDateConstructionBegan.Size = New System.Drawing.Size(118, 22)
        Me.DateTimePickerDateConstructionBegan.TabIndex = 22
        '
        'LabelDateConstructionBegan
        '
        Me.LabelDateConstructionBegan.AutoSize = True
        Me.LabelDateConstructionBegan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateConstructionBegan.Location = New System.Drawing.Point(5, 187)
        Me.LabelDateConstructionBegan.Name = "LabelDateConstructionBegan"
        Me.LabelDateConstructionBegan.Size = New System.Drawing.Size(148, 14)
        Me.LabelDateConstructionBegan.TabIndex = 21
        Me.LabelDateConstructionBegan.Text = "Date Construction Began:"
        '
        'ComboBoxPropertyIs
        '
        Me.ComboBoxPropertyIs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPropertyIs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPropertyIs.FormattingEnabled = True
        Me.ComboBoxPropertyIs.Location = New System.Drawing.Point(82, 153)
        Me.ComboBoxPropertyIs.Name = "ComboBoxPropertyIs"
        Me.ComboBoxPropertyIs.Size = New System.Drawing.Size(255, 22)
        Me.ComboBoxPropertyIs.TabIndex = 20
        '
        'LabelPropertyIs
        '
        Me.LabelPropertyIs.AutoSize = True
        Me.LabelPropertyIs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPropertyIs.Location = New System.Drawing.Point(5, 156)
        Me.LabelPropertyIs.Name = "LabelPropertyIs"
        Me.LabelPropertyIs.Size = New System.Drawing.Size(71, 14)
        Me.LabelPropertyIs.TabIndex = 19
        Me.LabelPropertyIs.Text = "Property Is:"
        '
        'TextBoxLegal2
        '
        Me.TextBoxLegal2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLegal2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLegal2.Location = New System.Drawing.Point(8, 91)
        Me.TextBoxLegal2.Name = "TextBoxLegal2"
        Me.TextBoxLegal2.Size = New System.Drawing.Size(470, 22)
        Me.TextBoxLegal2.TabIndex = 18
        '
        'TextBoxLegal1
        '
        Me.TextBoxLegal1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLegal1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLegal1.Location = New System.Drawing.Point(114, 63)
        Me.TextBoxLegal1.Name = "TextBoxLegal1"
        Me.TextBoxLegal1.Size = New System.Drawing.Size(364, 22)
        Me.TextBoxLegal1.TabIndex = 17
        '
        'LabelLegalDescription
        '
        Me.LabelLegalDescription.AutoSize = True
        Me.LabelLegalDescription.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLegalDescription.Location = New System.Drawing.Point(5, 66)
        Me.LabelLegalDescription.Name = "LabelLegalDescription"
        Me.LabelLegalDescription.Size = New System.Drawing.Size(103, 14)
        Me.LabelLegalDescription.TabIndex = 16
        Me.LabelLegalDescription.Text = "Legal Description:"
        '
        'PanelClientRater
        '
        Me.PanelClientRater.Controls.Add(Me.pnlRater)
        Me.PanelClientRater.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelClientRater.Location = New System.Drawing.Point(3, 185)
        Me.PanelClientRater.Name = "PanelClientRater"
        Me.PanelClientRater.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.PanelClientRater.Size = New System.Drawing.Size(500, 249)
        Me.PanelClientRater.TabIndex = 17
        '
        'pnlRater
        '
        Me.pnlRater.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRater.Controls.Add(Me.TextBoxRaterName)
        Me.pnlRater.Controls.Add(Me.TextBoxRaterFax)
        Me.pnlRater.Controls.Add(Me.TextBoxRaterPhone)
        Me.pnlRater.Controls.Add(Me.LabelRaterFax)
        Me.pnlRater.Controls.Add(Me.TextBoxRaterEmail)
        Me.pnlRater.Controls.Add(Me.TextBoxRaterCityStateZip)
        Me.pnlRater.Controls.Add(Me.TextBoxRaterAddress)
        Me.pnlRater.Controls.Add(Me.TextBoxRaterCompany)
        Me.pnlRater.Controls.Add(Me.LabelRaterEmail)
        Me.pnlRater.Controls.Add(Me.LabelRaterPhone)
        Me.pnlRater.Controls.Add(Me.LabelRaterCityStateZip)
        Me.pnlRater.Controls.Add(Me.LabelRaterAddress)
        Me.pnlRater.Controls.Add(Me.LabelRaterCompany)
        Me.pnlRater.Controls.Add(Me.LabelRaterName)
        Me.pnlRater.Controls.Add(Me.ButtonSaveRaterToDefaults)
        Me.pnlRater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRater.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRater.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlRater.Location = New System.Drawing.Point(0, 6)
        Me.pnlRater.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlRater.Name = "pnlRater"
        Me.pnlRater.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.pnlRater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlRater.Size = New System.Drawing.Size(500, 243)
        Me.pnlRater.TabIndex = 1
        Me.pnlRater.TabStop = False
        Me.pnlRater.Tag = ""
        Me.pnlRater.Text = "Rater/User Information"
        '
        'TextBoxRaterName
        '
        Me.TextBoxRaterName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRaterName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRaterName.Location = New System.Drawing.Point(61, 30)
        Me.TextBoxRaterName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRaterName.Name = "TextBoxRaterName"
        Me.TextBoxRaterName.Size = New System.Drawing.Size(307, 22)
        Me.TextBoxRaterName.TabIndex = 0
        '
        'TextBoxRaterFax
        '
        Me.TextBoxRaterFax.AllowDecimal = False
        Me.TextBoxRaterFax.AllowNegative = False
        Me.TextBoxRaterFax.AllowNull = False
        Me.TextBoxRaterFax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRaterFax.FormatString = "###-###-####"
        Me.TextBoxRaterFax.Location = New System.Drawing.Point(287, 169)
        Me.TextBoxRaterFax.Name = "TextBoxRaterFax"
        Me.TextBoxRaterFax.Size = New System.Drawing.Size(179, 22)
        Me.TextBoxRaterFax.TabIndex = 5
        Me.TextBoxRaterFax.Text = "--"
        Me.TextBoxRaterFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxRaterFax.Value = CType(0, Integer)
        '
        'TextBoxRaterPhone
        '
        Me.TextBoxRaterPhone.AllowDecimal = False
        Me.TextBoxRaterPhone.AllowNegative = False
        Me.TextBoxRaterPhone.AllowNull = False
        Me.TextBoxRaterPhone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRaterPhone.FormatString = "###-###-####"
        Me.TextBoxRaterPhone.Location = New System.Drawing.Point(65, 170)
        Me.TextBoxRaterPhone.Name = "TextBoxRaterPhone"
        Me.TextBoxRaterPhone.Size = New System.Drawing.Size(149, 22)
        Me.TextBoxRaterPhone.TabIndex = 4
        Me.TextBoxRaterPhone.Text = "--"
        Me.TextBoxRaterPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxRaterPhone.Value = CType(0, Integer)
        '
        'LabelRaterFax
        '
        Me.LabelRaterFax.AutoSize = True
        Me.LabelRaterFax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaterFax.Location = New System.Drawing.Point(248, 173)
        Me.LabelRaterFax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRaterFax.Name = "LabelRaterFax"
        Me.LabelRaterFax.Size = New System.Drawing.Size(29, 14)
        Me.LabelRaterFax.TabIndex = 10
        Me.LabelRaterFax.Text = "Fax:"
        '
        'TextBoxRaterEmail
        '
        Me.TextBoxRaterEmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRaterEmail.Location = New System.Drawing.Point(57, 205)
        Me.TextBoxRaterEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRaterEmail.Name = "TextBoxRaterEmail"
        Me.TextBoxRaterEmail.Size = New System.Drawing.Size(407, 22)
        Me.TextBoxRaterEmail.TabIndex = 6
        '
        'TextBoxRaterCityStateZip
        '
        Me.TextBoxRaterCityStateZip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRaterCityStateZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRaterCityStateZip.Location = New System.Drawing.Point(123, 138)
        Me.TextBoxRaterCityStateZip.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRaterCityStateZip.Name = "TextBoxRaterCityStateZip"
        Me.TextBoxRaterCityStateZip.Size = New System.Drawing.Size(372, 22)
        Me.TextBoxRaterCityStateZip.TabIndex = 3
        '
        'TextBoxRaterAddress
        '
        Me.TextBoxRaterAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRaterAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRaterAddress.Location = New System.Drawing.Point(76, 102)
        Me.TextBoxRaterAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRaterAddress.Name = "TextBoxRaterAddress"
        Me.TextBoxRaterAddress.Size = New System.Drawing.Size(419, 22)
        Me.TextBoxRaterAddress.TabIndex = 2
        '
        'TextBoxRaterCompany
        '
        Me.TextBoxRaterCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRaterCompany.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRaterCompany.Location = New System.Drawing.Point(85, 66)
        Me.TextBoxRaterCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxRaterCompany.Name = "TextBoxRaterCompany"
        Me.TextBoxRaterCompany.Size = New System.Drawing.Size(409, 22)
        Me.TextBoxRaterCompany.TabIndex = 1
        '
        'LabelRaterEmail
        '
        Me.LabelRaterEmail.AutoSize = True
        Me.LabelRaterEmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaterEmail.Location = New System.Drawing.Point(8, 208)
        Me.LabelRaterEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRaterEmail.Name = "LabelRaterEmail"
        Me.LabelRaterEmail.Size = New System.Drawing.Size(38, 14)
        Me.LabelRaterEmail.TabIndex = 12
        Me.LabelRaterEmail.Text = "Email:"
        '
        'LabelRaterPhone
        '
        Me.LabelRaterPhone.AutoSize = True
        Me.LabelRaterPhone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaterPhone.Location = New System.Drawing.Point(8, 173)
        Me.LabelRaterPhone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRaterPhone.Name = "LabelRaterPhone"
        Me.LabelRaterPhone.Size = New System.Drawing.Size(46, 14)
        Me.LabelRaterPhone.TabIndex = 8
        Me.LabelRaterPhone.Text = "Phone:"
        '
        'LabelRaterCityStateZip
        '
        Me.LabelRaterCityStateZip.AutoSize = True
        Me.LabelRaterCityStateZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaterCityStateZip.Location = New System.Drawing.Point(4, 142)
        Me.LabelRaterCityStateZip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRaterCityStateZip.Name = "LabelRaterCityStateZip"
        Me.LabelRaterCityStateZip.Size = New System.Drawing.Size(97, 14)
        Me.LabelRaterCityStateZip.TabIndex = 6
        Me.LabelRaterCityStateZip.Text = "City, State, Zip: "
        '
        'LabelRaterAddress
        '
        Me.LabelRaterAddress.AutoSize = True
        Me.LabelRaterAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaterAddress.Location = New System.Drawing.Point(4, 106)
        Me.LabelRaterAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRaterAddress.Name = "LabelRaterAddress"
        Me.LabelRaterAddress.Size = New System.Drawing.Size(54, 14)
        Me.LabelRaterAddress.TabIndex = 4
        Me.LabelRaterAddress.Text = "Address:"
        '
        'LabelRaterCompany
        '
        Me.LabelRaterCompany.AutoSize = True
        Me.LabelRaterCompany.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaterCompany.Location = New System.Drawing.Point(4, 70)
        Me.LabelRaterCompany.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRaterCompany.Name = "LabelRaterCompany"
        Me.LabelRaterCompany.Size = New System.Drawing.Size(61, 14)
        Me.LabelRaterCompany.TabIndex = 2
        Me.LabelRaterCompany.Text = "Company:"
        '
        'LabelRaterName
        '
        Me.LabelRaterName.AutoSize = True
        Me.LabelRaterName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRaterName.Location = New System.Drawing.Point(4, 34)
        Me.LabelRaterName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRaterName.Name = "LabelRaterName"
        Me.LabelRaterName.Size = New System.Drawing.Size(42, 14)
        Me.LabelRaterName.TabIndex = 0
        Me.LabelRaterName.Text = "Name:"
        '
        'ButtonSaveRaterToDefaults
        '
        Me.ButtonSaveRaterToDefaults.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveRaterToDefaults.AutoSize = True
        Me.ButtonSaveRaterToDefaults.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonSaveRaterToDefaults.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonSaveRaterToDefaults.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonSaveRaterToDefaults.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveRaterToDefaults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonSaveRaterToDefaults.Location = New System.Drawing.Point(402, 4)
        Me.ButtonSaveRaterToDefaults.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSaveRaterToDefaults.Name = "ButtonSaveRaterToDefaults"
        Me.ButtonSaveRaterToDefaults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonSaveRaterToDefaults.Size = New System.Drawing.Size(94, 24)
        Me.ButtonSaveRaterToDefaults.TabIndex = 14
        Me.ButtonSaveRaterToDefaults.TabStop = False
        Me.ButtonSaveRaterToDefaults.Text = "Set as Default"
        Me.ButtonSaveRaterToDefaults.UseVisualStyleBackColor = False
        '
        'PanelClientRating
        '
        Me.PanelClientRating.Controls.Add(Me.fraRatingInfo)
        Me.PanelClientRating.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelClientRating.Location = New System.Drawing.Point(3, 0)
        Me.PanelClientRating.Name = "PanelClientRating"
        Me.PanelClientRating.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.PanelClientRating.Size = New System.Drawing.Size(500, 185)
        Me.PanelClientRating.TabIndex = 12
        '
        'fraRatingInfo
        '
        Me.fraRatingInfo.BackColor = System.Drawing.SystemColors.Control
        Me.fraRatingInfo.Controls.Add(Me.PanelApplicationNumber)
        Me.fraRatingInfo.Controls.Add(Me.CheckBoxForEnergyRatingProgram)
        Me.fraRatingInfo.Controls.Add(Me.ButtonBEESResponsibilities)
        Me.fraRatingInfo.Controls.Add(Me.DateTimePickerRatingDate)
        Me.fraRatingInfo.Controls.Add(Me.cboRatingType)
        Me.fraRatingInfo.Controls.Add(Me.txtID)
        Me.fraRatingInfo.Controls.Add(Me.Label39)
        Me.fraRatingInfo.Controls.Add(Me.Label40)
        Me.fraRatingInfo.Controls.Add(Me.Label42)
        Me.fraRatingInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraRatingInfo.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRatingInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraRatingInfo.Location = New System.Drawing.Point(0, 6)
        Me.fraRatingInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.fraRatingInfo.Name = "fraRatingInfo"
        Me.fraRatingInfo.Padding = New System.Windows.Forms.Padding(0)
        Me.fraRatingInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraRatingInfo.Size = New System.Drawing.Size(500, 179)
        Me.fraRatingInfo.TabIndex = 0
        Me.fraRatingInfo.TabStop = False
        Me.fraRatingInfo.Text = "Rating Information"
        '
        'PanelApplicationNumber
        '
        Me.PanelApplicationNumber.Controls.Add(Me.LabelApplicationId)
        Me.PanelApplicationNumber.Controls.Add(Me.NumericTextBoxApplicationId)
        Me.PanelApplicationNumber.Location = New System.Drawing.Point(3, 137)
        Me.PanelApplicationNumber.Name = "PanelApplicationNumber"
        Me.PanelApplicationNumber.Size = New System.Drawing.Size(463, 39)
        Me.PanelApplicationNumber.TabIndex = 11
        '
        'LabelApplicationId
        '
        Me.LabelApplicationId.AutoSize = True
        Me.LabelApplicationId.BackColor = System.Drawing.Color.Transparent
        Me.LabelApplicationId.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelApplicationId.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelApplicationId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelApplicationId.Location = New System.Drawing.Point(5, 11)
        Me.LabelApplicationId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelApplicationId.Name = "LabelApplicationId"
        Me.LabelApplicationId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelApplicationId.Size = New System.Drawing.Size(83, 14)
        Me.LabelApplicationId.TabIndex = 6
        Me.LabelApplicationId.Text = "Application #:"
        '
        'NumericTextBoxApplicationId
        '
        Me.NumericTextBoxApplicationId.AllowDecimal = False
        Me.NumericTextBoxApplicationId.AllowNegative = False
        Me.NumericTextBoxApplicationId.AllowNull = False
        Me.NumericTextBoxApplicationId.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxApplicationId.FormatString = "##########"
        Me.NumericTextBoxApplicationId.Location = New System.Drawing.Point(108, 8)
        Me.NumericTextBoxApplicationId.Name = "NumericTextBoxApplicationId"
        Me.NumericTextBoxApplicationId.Size = New System.Drawing.Size(103, 22)
        Me.NumericTextBoxApplicationId.TabIndex = 1
        Me.NumericTextBoxApplicationId.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxApplicationId.Value = CType(0, Integer)
        '
        'CheckBoxForEnergyRatingProgram
        '
        Me.CheckBoxForEnergyRatingProgram.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxForEnergyRatingProgram.AutoSize = True
        Me.CheckBoxForEnergyRatingProgram.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBoxForEnergyRatingProgram.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxForEnergyRatingProgram.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxForEnergyRatingProgram.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxForEnergyRatingProgram.Location = New System.Drawing.Point(241, 0)
        Me.CheckBoxForEnergyRatingProgram.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxForEnergyRatingProgram.Name = "CheckBoxForEnergyRatingProgram"
        Me.CheckBoxForEnergyRatingProgram.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxForEnergyRatingProgram.Size = New System.Drawing.Size(231, 18)
        Me.CheckBoxForEnergyRatingProgram.TabIndex = 0
        Me.CheckBoxForEnergyRatingProgram.Text = "Is this for an energy rebate program?"
        Me.CheckBoxForEnergyRatingProgram.UseVisualStyleBackColor = False
        '
        'ButtonBEESResponsibilities
        '
        Me.ButtonBEESResponsibilities.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBEESResponsibilities.Location = New System.Drawing.Point(271, 68)
        Me.ButtonBEESResponsibilities.Name = "ButtonBEESResponsibilities"
        Me.ButtonBEESResponsibilities.Size = New System.Drawing.Size(193, 30)
        Me.ButtonBEESResponsibilities.TabIndex = 10
        Me.ButtonBEESResponsibilities.Text = "BEES Responsibilities ..."
        Me.ButtonBEESResponsibilities.UseVisualStyleBackColor = True
        '
        'DateTimePickerRatingDate
        '
        Me.DateTimePickerRatingDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerRatingDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerRatingDate.Location = New System.Drawing.Point(107, 72)
        Me.DateTimePickerRatingDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePickerRatingDate.Name = "DateTimePickerRatingDate"
        Me.DateTimePickerRatingDate.Size = New System.Drawing.Size(129, 22)
        Me.DateTimePickerRatingDate.TabIndex = 3
        '
        'cboRatingType
        '
        Me.cboRatingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRatingType.BackColor = System.Drawing.SystemColors.Window
        Me.cboRatingType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRatingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRatingType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRatingType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRatingType.Location = New System.Drawing.Point(107, 34)
        Me.cboRatingType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboRatingType.Name = "cboRatingType"
        Me.cboRatingType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRatingType.Size = New System.Drawing.Size(371, 22)
        Me.cboRatingType.TabIndex = 1
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(107, 108)
        Me.txtID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtID.MaxLength = 0
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(229, 22)
        Me.txtID.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.WindowText
    End Sub
End Class
