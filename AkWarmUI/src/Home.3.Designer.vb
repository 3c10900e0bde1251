Partial Class Home
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label39.Location = New System.Drawing.Point(4, 37)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(77, 14)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Rating &Type:"
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label40.Location = New System.Drawing.Point(4, 112)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(36, 14)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "ID #:"
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label42.Location = New System.Drawing.Point(4, 76)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(37, 14)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "&Date:"
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.SplitContainerGeneral)
        Me.HelpProvider1.SetHelpKeyword(Me.tabGeneral, "res-client-home-info")
        Me.HelpProvider1.SetHelpNavigator(Me.tabGeneral, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 36)
        Me.tabGeneral.Margin = New System.Windows.Forms.Padding(4)
        Me.tabGeneral.Name = "tabGeneral"
        Me.HelpProvider1.SetShowHelp(Me.tabGeneral, True)
        Me.tabGeneral.Size = New System.Drawing.Size(994, 674)
        Me.tabGeneral.TabIndex = 1
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'SplitContainerGeneral
        '
        Me.SplitContainerGeneral.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainerGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerGeneral.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerGeneral.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerGeneral.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerGeneral.Name = "SplitContainerGeneral"
        '
        'SplitContainerGeneral.Panel1
        '
        Me.SplitContainerGeneral.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerGeneral.Panel1.Controls.Add(Me.fraOccupancy)
        Me.SplitContainerGeneral.Panel1.Controls.Add(Me.fraHouseType)
        '
        'SplitContainerGeneral.Panel2
        '
        Me.SplitContainerGeneral.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerGeneral.Panel2.Controls.Add(Me.ImageLinkListControl1)
        Me.SplitContainerGeneral.Panel2.Controls.Add(Me.tabNotes)
        Me.SplitContainerGeneral.Panel2.Controls.Add(Me.PanelGeneralActuals)
        Me.SplitContainerGeneral.Panel2.Controls.Add(Me.RadioGroupBoxWindshielding)
        Me.SplitContainerGeneral.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.SplitContainerGeneral.Size = New System.Drawing.Size(994, 674)
        Me.SplitContainerGeneral.SplitterDistance = 412
        Me.SplitContainerGeneral.SplitterWidth = 1
        Me.SplitContainerGeneral.TabIndex = 0
        '
        'fraOccupancy
        '
        Me.fraOccupancy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraOccupancy.BackColor = System.Drawing.SystemColors.Control
        Me.fraOccupancy.Controls.Add(Me.NumericTextBoxOccupants)
        Me.fraOccupancy.Controls.Add(Me.RadioGroupBoxOccupancy)
        Me.fraOccupancy.Controls.Add(Me._lbl_0)
        Me.fraOccupancy.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOccupancy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOccupancy.Location = New System.Drawing.Point(7, 7)
        Me.fraOccupancy.Margin = New System.Windows.Forms.Padding(4)
        Me.fraOccupancy.Name = "fraOccupancy"
        Me.fraOccupancy.Padding = New System.Windows.Forms.Padding(0)
        Me.fraOccupancy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOccupancy.Size = New System.Drawing.Size(399, 101)
        Me.fraOccupancy.TabIndex = 0
        Me.fraOccupancy.TabStop = False
        Me.fraOccupancy.Text = "Occupancy"
        '
        'NumericTextBoxOccupants
        '
        Me.NumericTextBoxOccupants.AllowDecimal = False
        Me.NumericTextBoxOccupants.AllowNegative = False
        Me.NumericTextBoxOccupants.AllowNull = False
        Me.NumericTextBoxOccupants.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxOccupants.FormatString = ""
        Me.NumericTextBoxOccupants.Location = New System.Drawing.Point(227, 25)
        Me.NumericTextBoxOccupants.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxOccupants.Name = "NumericTextBoxOccupants"
        Me.NumericTextBoxOccupants.Size = New System.Drawing.Size(48, 22)
        Me.NumericTextBoxOccupants.TabIndex = 1
        Me.NumericTextBoxOccupants.Text = "0"
        Me.NumericTextBoxOccupants.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxOccupants.Value = 0
        '
        'RadioGroupBoxOccupancy
        '
        Me.RadioGroupBoxOccupancy.Controls.Add(Me.optOccupancyRental)
        Me.RadioGroupBoxOccupancy.Controls.Add(Me.optOccupancyOwner)
        Me.RadioGroupBoxOccupancy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxOccupancy.Location = New System.Drawing.Point(41, 47)
        Me.RadioGroupBoxOccupancy.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxOccupancy.Name = "RadioGroupBoxOccupancy"
        Me.RadioGroupBoxOccupancy.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxOccupancy.Size = New System.Drawing.Size(276, 50)
        Me.RadioGroupBoxOccupancy.TabIndex = 2
        Me.RadioGroupBoxOccupancy.TabStop = False
        Me.RadioGroupBoxOccupancy.Value = "0"
        '
        'optOccupancyRental
        '
        Me.optOccupancyRental.BackColor = System.Drawing.SystemColors.Control
        Me.optOccupancyRental.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOccupancyRental.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOccupancyRental.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOccupancyRental.Location = New System.Drawing.Point(172, 17)
        Me.optOccupancyRental.Margin = New System.Windows.Forms.Padding(4)
        Me.optOccupancyRental.Name = "optOccupancyRental"
        Me.optOccupancyRental.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOccupancyRental.Size = New System.Drawing.Size(81, 26)
        Me.optOccupancyRental.TabIndex = 1
        Me.optOccupancyRental.Tag = "1"
        Me.optOccupancyRental.Text = "Rental"
        Me.optOccupancyRental.UseVisualStyleBackColor = False
        '
        'optOccupancyOwner
        '
        Me.optOccupancyOwner.BackColor = System.Drawing.SystemColors.Control
        Me.optOccupancyOwner.Checked = True
        Me.optOccupancyOwner.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOccupancyOwner.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOccupancyOwner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOccupancyOwner.Location = New System.Drawing.Point(11, 17)
        Me.optOccupancyOwner.Margin = New System.Windows.Forms.Padding(4)
        Me.optOccupancyOwner.Name = "optOccupancyOwner"
        Me.optOccupancyOwner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOccupancyOwner.Size = New System.Drawing.Size(153, 26)
        Me.optOccupancyOwner.TabIndex = 0
        Me.optOccupancyOwner.TabStop = True
        Me.optOccupancyOwner.Tag = "0"
        Me.optOccupancyOwner.Text = "Owner Occupied"
        Me.optOccupancyOwner.UseVisualStyleBackColor = False
        '
        '_lbl_0
        '
        Me._lbl_0.AutoSize = True
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_0.Location = New System.Drawing.Point(56, 29)
        Me._lbl_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(131, 14)
        Me._lbl_0.TabIndex = 0
        Me._lbl_0.Text = "Number of &Occupants:"
        '
        'fraHouseType
        '
        Me.fraHouseType.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraHouseType.BackColor = System.Drawing.SystemColors.Control
        Me.fraHouseType.Controls.Add(Me.TableLayoutPanelHouseType)
        Me.fraHouseType.Controls.Add(Me.cboHouseType)
        Me.fraHouseType.Controls.Add(Me._lbl_1)
        Me.fraHouseType.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHouseType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraHouseType.Location = New System.Drawing.Point(7, 116)
        Me.fraHouseType.Margin = New System.Windows.Forms.Padding(4)
        Me.fraHouseType.Name = "fraHouseType"
        Me.fraHouseType.Padding = New System.Windows.Forms.Padding(0)
        Me.fraHouseType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraHouseType.Size = New System.Drawing.Size(399, 553)
        Me.fraHouseType.TabIndex = 1
        Me.fraHouseType.TabStop = False
        Me.fraHouseType.Text = "House Type/Size"
        '
        'TableLayoutPanelHouseType
        '
        Me.TableLayoutPanelHouseType.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanelHouseType.ColumnCount = 1
        Me.TableLayoutPanelHouseType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelHouseType.Controls.Add(Me.PanelMobileHomeSN, 0, 0)
        Me.TableLayoutPanelHouseType.Controls.Add(Me.PanelUnitLocation, 0, 1)
        Me.TableLayoutPanelHouseType.Controls.Add(Me.PanelNumLivingUnits, 0, 2)
        Me.TableLayoutPanelHouseType.Controls.Add(Me.PanelYearBuilt, 0, 3)
        Me.TableLayoutPanelHouseType.Controls.Add(Me.PanelNumBedrooms, 0, 4)
        Me.TableLayoutPanelHouseType.Controls.Add(Me.ArithExpressionControlFloorArea, 0, 5)
        Me.TableLayoutPanelHouseType.Controls.Add(Me.ArithExpressionControlGarageArea, 0, 6)
        Me.TableLayoutPanelHouseType.Controls.Add(Me.ArithExpressionControlLivingCommonArea, 0, 7)
        Me.TableLayoutPanelHouseType.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanelHouseType.Location = New System.Drawing.Point(9, 60)
        Me.TableLayoutPanelHouseType.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelHouseType.Name = "TableLayoutPanelHouseType"
        Me.TableLayoutPanelHouseType.RowCount = 8
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelHouseType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelHouseType.Size = New System.Drawing.Size(388, 488)
        Me.TableLayoutPanelHouseType.TabIndex = 2
        '
        'PanelMobileHomeSN
        '
        Me.PanelMobileHomeSN.AutoSize = True
        Me.PanelMobileHomeSN.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelMobileHomeSN.Controls.Add(Me.txtMobileSN)
        Me.PanelMobileHomeSN.Controls.Add(Me.lblMobileSN)
        Me.PanelMobileHomeSN.Location = New System.Drawing.Point(0, 0)
        Me.PanelMobileHomeSN.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelMobileHomeSN.Name = "PanelMobileHomeSN"
        Me.PanelMobileHomeSN.Size = New System.Drawing.Size(349, 31)
        Me.PanelMobileHomeSN.TabIndex = 1
        Me.PanelMobileHomeSN.Visible = False
        '
        'txtMobileSN
        '
        Me.txtMobileSN.AcceptsReturn = True
        Me.txtMobileSN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobileSN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileSN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMobileSN.Location = New System.Drawing.Point(160, 5)
        Me.txtMobileSN.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.txtMobileSN.MaxLength = 0
        Me.txtMobileSN.Name = "txtMobileSN"
        Me.txtMobileSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMobileSN.Size = New System.Drawing.Size(164, 22)
        Me.txtMobileSN.TabIndex = 1
        '
        'lblMobileSN
        '
        Me.lblMobileSN.AutoSize = True
        Me.lblMobileSN.BackColor = System.Drawing.Color.Transparent
        Me.lblMobileSN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMobileSN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileSN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMobileSN.Location = New System.Drawing.Point(1, 8)
        Me.lblMobileSN.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.lblMobileSN.Name = "lblMobileSN"
        Me.lblMobileSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMobileSN.Size = New System.Drawing.Size(126, 14)
        Me.lblMobileSN.TabIndex = 2
        Me.lblMobileSN.Text = "Mobile Home Serial #:"
        '
        'PanelUnitLocation
        '
        Me.PanelUnitLocation.AutoSize = True
        Me.PanelUnitLocation.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelUnitLocation.Controls.Add(Me.cboUnitLoc)
        Me.PanelUnitLocation.Controls.Add(Me.lblUnitLoc)
        Me.PanelUnitLocation.Location = New System.Drawing.Point(0, 31)
        Me.PanelUnitLocation.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelUnitLocation.Name = "PanelUnitLocation"
        Me.PanelUnitLocation.Size = New System.Drawing.Size(291, 31)
        Me.PanelUnitLocation.TabIndex = 2
        Me.PanelUnitLocation.Visible = False
        '
        'cboUnitLoc
        '
        Me.cboUnitLoc.BackColor = System.Drawing.SystemColors.Window
        Me.cboUnitLoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboUnitLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitLoc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnitLoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboUnitLoc.Location = New System.Drawing.Point(102, 5)
        Me.cboUnitLoc.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.cboUnitLoc.Name = "cboUnitLoc"
        Me.cboUnitLoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboUnitLoc.Size = New System.Drawing.Size(164, 22)
        Me.cboUnitLoc.TabIndex = 2
        '
        'lblUnitLoc
        '
        Me.lblUnitLoc.AutoSize = True
        Me.lblUnitLoc.BackColor = System.Drawing.Color.Transparent
        Me.lblUnitLoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUnitLoc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitLoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUnitLoc.Location = New System.Drawing.Point(1, 8)
        Me.lblUnitLoc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUnitLoc.Name = "lblUnitLoc"
        Me.lblUnitLoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUnitLoc.Size = New System.Drawing.Size(83, 14)
        Me.lblUnitLoc.TabIndex = 9
        Me.lblUnitLoc.Text = "Unit Location:"
        '
        'PanelNumLivingUnits
        '
        Me.PanelNumLivingUnits.AutoSize = True
        Me.PanelNumLivingUnits.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelNumLivingUnits.Controls.Add(Me.NumericTextBoxLivingUnits)
        Me.PanelNumLivingUnits.Controls.Add(Me.lblLivingUnits)
        Me.PanelNumLivingUnits.Location = New System.Drawing.Point(0, 62)
        Me.PanelNumLivingUnits.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelNumLivingUnits.Name = "PanelNumLivingUnits"
        Me.PanelNumLivingUnits.Size = New System.Drawing.Size(333, 32)
        Me.PanelNumLivingUnits.TabIndex = 4
        Me.PanelNumLivingUnits.Visible = False
        '
        'NumericTextBoxLivingUnits
        '
        Me.NumericTextBoxLivingUnits.AllowDecimal = False
        Me.NumericTextBoxLivingUnits.AllowNegative = False
        Me.NumericTextBoxLivingUnits.AllowNull = False
        Me.NumericTextBoxLivingUnits.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxLivingUnits.FormatString = ""
        Me.NumericTextBoxLivingUnits.Location = New System.Drawing.Point(233, 6)
        Me.NumericTextBoxLivingUnits.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.NumericTextBoxLivingUnits.Name = "NumericTextBoxLivingUnits"
        Me.NumericTextBoxLivingUnits.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxLivingUnits.TabIndex = 4
        Me.NumericTextBoxLivingUnits.Text = "0"
        Me.NumericTextBoxLivingUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLivingUnits.Value = 0
        '
        'lblLivingUnits
        '
        Me.lblLivingUnits.AutoSize = True
        Me.lblLivingUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblLivingUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLivingUnits.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivingUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblLivingUnits.Location = New System.Drawing.Point(1, 9)
        Me.lblLivingUnits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLivingUnits.Name = "lblLivingUnits"
        Me.lblLivingUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLivingUnits.Size = New System.Drawing.Size(192, 14)
        Me.lblLivingUnits.TabIndex = 5
        Me.lblLivingUnits.Text = "Number of Living Units in Building:"
        '
        'PanelYearBuilt
        '
        Me.PanelYearBuilt.AutoSize = True
        Me.PanelYearBuilt.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelYearBuilt.Controls.Add(Me.NumericTextBoxYearBuilt)
        Me.PanelYearBuilt.Controls.Add(Me._lbl_3)
        Me.PanelYearBuilt.Location = New System.Drawing.Point(0, 94)
        Me.PanelYearBuilt.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelYearBuilt.Name = "PanelYearBuilt"
        Me.PanelYearBuilt.Size = New System.Drawing.Size(236, 32)
        Me.PanelYearBuilt.TabIndex = 5
        '
        'NumericTextBoxYearBuilt
        '
        Me.NumericTextBoxYearBuilt.AllowDecimal = False
        Me.NumericTextBoxYearBuilt.AllowNegative = False
        Me.NumericTextBoxYearBuilt.AllowNull = False
        Me.NumericTextBoxYearBuilt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxYearBuilt.FormatString = "####"
        Me.NumericTextBoxYearBuilt.Location = New System.Drawing.Point(135, 6)
        Me.NumericTextBoxYearBuilt.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.NumericTextBoxYearBuilt.Name = "NumericTextBoxYearBuilt"
        Me.NumericTextBoxYearBuilt.Size = New System.Drawing.Size(76, 22)
        Me.NumericTextBoxYearBuilt.TabIndex = 5
        Me.NumericTextBoxYearBuilt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxYearBuilt.Value = 0
        '
        '_lbl_3
        '
        Me._lbl_3.AutoSize = True
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_3.Location = New System.Drawing.Point(1, 9)
        Me._lbl_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(111, 14)
        Me._lbl_3.TabIndex = 7
        Me._lbl_3.Text = "&Year Built, 4 Digits:"
        '
        'PanelNumBedrooms
        '
        Me.PanelNumBedrooms.AutoSize = True
        Me.PanelNumBedrooms.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelNumBedrooms.Controls.Add(Me.NumericTextBoxBedrooms)
        Me.PanelNumBedrooms.Controls.Add(Me._lbl_5)
        Me.PanelNumBedrooms.Location = New System.Drawing.Point(0, 126)
        Me.PanelNumBedrooms.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelNumBedrooms.Name = "PanelNumBedrooms"
        Me.PanelNumBedrooms.Size = New System.Drawing.Size(228, 33)
        Me.PanelNumBedrooms.TabIndex = 6
        '
        'NumericTextBoxBedrooms
        '
        Me.NumericTextBoxBedrooms.AllowDecimal = False
        Me.NumericTextBoxBedrooms.AllowNegative = False
        Me.NumericTextBoxBedrooms.AllowNull = False
        Me.NumericTextBoxBedrooms.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxBedrooms.FormatString = ""
        Me.NumericTextBoxBedrooms.Location = New System.Drawing.Point(151, 7)
        Me.NumericTextBoxBedrooms.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.NumericTextBoxBedrooms.Name = "NumericTextBoxBedrooms"
        Me.NumericTextBoxBedrooms.Size = New System.Drawing.Size(52, 22)
        Me.NumericTextBoxBedrooms.TabIndex = 6
        Me.NumericTextBoxBedrooms.Text = "0"
        Me.NumericTextBoxBedrooms.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxBedrooms.Value = 0
        '
        '_lbl_5
        '
        Me._lbl_5.AutoSize = True
        Me._lbl_5.BackColor = System.Drawing.Color.Transparent
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_5.Location = New System.Drawing.Point(1, 10)
        Me._lbl_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(127, 14)
        Me._lbl_5.TabIndex = 11
        Me._lbl_5.Text = "Number of &Bedrooms:"
        '
        'ArithExpressionControlFloorArea
        '
        Me.ArithExpressionControlFloorArea.ButtonText = "Calculation  Wizard..."
        Me.ArithExpressionControlFloorArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArithExpressionControlFloorArea.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArithExpressionControlFloorArea.FormatString = "#,###.#"
        Me.ArithExpressionControlFloorArea.Location = New System.Drawing.Point(1, 162)
        Me.ArithExpressionControlFloorArea.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.ArithExpressionControlFloorArea.MinimumSize = New System.Drawing.Size(200, 70)
        Me.ArithExpressionControlFloorArea.Name = "ArithExpressionControlFloorArea"
        Me.ArithExpressionControlFloorArea.ShowButton = False
        Me.ArithExpressionControlFloorArea.Size = New System.Drawing.Size(386, 103)
        Me.ArithExpressionControlFloorArea.TabIndex = 7
        Me.ArithExpressionControlFloorArea.Title = "Living Floor Area Calculation, sq. ft. (Do Not Count Garage):"
        '
        'ArithExpressionControlGarageArea
        '
        Me.ArithExpressionControlGarageArea.ButtonText = "Calculation  Wizard..."
        Me.ArithExpressionControlGarageArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArithExpressionControlGarageArea.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArithExpressionControlGarageArea.FormatString = "#,###.#"
        Me.ArithExpressionControlGarageArea.Location = New System.Drawing.Point(1, 271)
        Me.ArithExpressionControlGarageArea.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.ArithExpressionControlGarageArea.MinimumSize = New System.Drawing.Size(200, 70)
        Me.ArithExpressionControlGarageArea.Name = "ArithExpressionControlGarageArea"
        Me.ArithExpressionControlGarageArea.ShowButton = False
        Me.ArithExpressionControlGarageArea.Size = New System.Drawing.Size(386, 103)
        Me.ArithExpressionControlGarageArea.TabIndex = 8
        Me.ArithExpressionControlGarageArea.Title = "Conditioned Garage Floor Area Calculation, sq. ft. :"
        '
        'ArithExpressionControlLivingCommonArea
        '
        Me.ArithExpressionControlLivingCommonArea.ButtonText = "Calculation  Wizard..."
        Me.ArithExpressionControlLivingCommonArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArithExpressionControlLivingCommonArea.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArithExpressionControlLivingCommonArea.FormatString = "#,###.#"
        Me.ArithExpressionControlLivingCommonArea.Location = New System.Drawing.Point(1, 380)
        Me.ArithExpressionControlLivingCommonArea.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.ArithExpressionControlLivingCommonArea.MinimumSize = New System.Drawing.Size(200, 70)
        Me.ArithExpressionControlLivingCommonArea.Name = "ArithExpressionControlLivingCommonArea"
        Me.ArithExpressionControlLivingCommonArea.ShowButton = False
        Me.ArithExpressionControlLivingCommonArea.Size = New System.Drawing.Size(386, 107)
        Me.ArithExpressionControlLivingCommonArea.TabIndex = 8
        Me.ArithExpressionControlLivingCommonArea.Title = "Garage/Living Space Common Surface Area, sq. ft. :"
        '
        'cboHouseType
        '
        Me.cboHouseType.BackColor = System.Drawing.SystemColors.Window
        Me.cboHouseType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboHouseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHouseType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHouseType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboHouseType.Location = New System.Drawing.Point(108, 34)
        Me.cboHouseType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboHouseType.Name = "cboHouseType"
        Me.cboHouseType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboHouseType.Size = New System.Drawing.Size(236, 22)
        Me.cboHouseType.TabIndex = 1
        '
        '_lbl_1
        '
        Me._lbl_1.AutoSize = True
        Me._lbl_1.BackColor = System.Drawing.Color.Transparent
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_1.Location = New System.Drawing.Point(8, 37)
        Me._lbl_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(77, 14)
        Me._lbl_1.TabIndex = 0
        Me._lbl_1.Text = "House &Type:"
        '
        'ImageLinkListControl1
        '
        Me.ImageLinkListControl1.AutoSize = True
        Me.ImageLinkListControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImageLinkListControl1.Location = New System.Drawing.Point(3, 357)
        Me.ImageLinkListControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.ImageLinkListControl1.Name = "ImageLinkListControl1"
        Me.ImageLinkListControl1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.ImageLinkListControl1.Size = New System.Drawing.Size(575, 314)
        Me.ImageLinkListControl1.TabIndex = 16
        '
        'tabNotes
        '
        Me.tabNotes.ContextMenuStrip = Me.ContextMenuStripRichTextBox
        Me.tabNotes.Controls.Add(Me.TabPage1)
        Me.tabNotes.Controls.Add(Me.TabPage2)
        Me.tabNotes.Controls.Add(Me.TabPage3)
        Me.tabNotes.Controls.Add(Me.TabPageIRMs)
        Me.tabNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabNotes.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabNotes.Location = New System.Drawing.Point(3, 127)
        Me.tabNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.SelectedIndex = 0
        Me.tabNotes.Size = New System.Drawing.Size(575, 230)
        Me.tabNotes.TabIndex = 15
        '
        'ContextMenuStripRichTextBox
        '
        Me.ContextMenuStripRichTextBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RTBUndoToolStripMenuItem, Me.ToolStripSeparator2, Me.RTBCutToolStripMenuItem, Me.RTBCopyToolStripMenuItem, Me.RTBPasteToolStripMenuItem, Me.ToolStripSeparator3, Me.RTBSelectAllToolStripMenuItem, Me.ToolStripSeparator4, Me.RTBZoomToolStripMenuItem})
        Me.ContextMenuStripRichTextBox.Name = "ContextMenuStrip1"
        Me.ContextMenuStripRichTextBox.ShowImageMargin = False
        Me.ContextMenuStripRichTextBox.Size = New System.Drawing.Size(98, 154)
        '
        'RTBUndoToolStripMenuItem
        '
        Me.RTBUndoToolStripMenuItem.Name = "RTBUndoToolStripMenuItem"
        Me.RTBUndoToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.RTBUndoToolStripMenuItem.Text = "Undo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(94, 6)
        '
        'RTBCutToolStripMenuItem
        '
        Me.RTBCutToolStripMenuItem.Name = "RTBCutToolStripMenuItem"
        Me.RTBCutToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.RTBCutToolStripMenuItem.Text = "Cut"
        '
        'RTBCopyToolStripMenuItem
        '
        Me.RTBCopyToolStripMenuItem.Name = "RTBCopyToolStripMenuItem"
        Me.RTBCopyToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.RTBCopyToolStripMenuItem.Text = "Copy"
        '
        'RTBPasteToolStripMenuItem
        '
        Me.RTBPasteToolStripMenuItem.Name = "RTBPasteToolStripMenuItem"
        Me.RTBPasteToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.RTBPasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(94, 6)
        '
        'RTBSelectAllToolStripMenuItem
        '
        Me.RTBSelectAllToolStripMenuItem.Name = "RTBSelectAllToolStripMenuItem"
        Me.RTBSelectAllToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.RTBSelectAllToolStripMenuItem.Text = "Select All"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(94, 6)
        '
        'RTBZoomToolStripMenuItem
        '
        Me.RTBZoomToolStripMenuItem.Name = "RTBZoomToolStripMenuItem"
        Me.RTBZoomToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.RTBZoomToolStripMenuItem.Text = "Zoom"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RichTextBoxSOLNORIANotes)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(567, 200)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Notes to SOLNORIA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RichTextBoxSOLNORIANotes
        '
        Me.RichTextBoxSOLNORIANotes.ContextMenuStrip = Me.ContextMenuStripRichTextBox
        Me.RichTextBoxSOLNORIANotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxSOLNORIANotes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxSOLNORIANotes.Location = New System.Drawing.Point(4, 4)
        Me.RichTextBoxSOLNORIANotes.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBoxSOLNORIANotes.Name = "RichTextBoxSOLNORIANotes"
        Me.RichTextBoxSOLNORIANotes.Size = New System.Drawing.Size(559, 192)
        Me.RichTextBoxSOLNORIANotes.TabIndex = 0
        Me.RichTextBoxSOLNORIANotes.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RichTextBoxHomeownerNotes)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(567, 200)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Notes to Homeowner"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RichTextBoxHomeownerNotes
        '
        Me.RichTextBoxHomeownerNotes.ContextMenuStrip = Me.ContextMenuStripRichTextBox
        Me.RichTextBoxHomeownerNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxHomeownerNotes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxHomeownerNotes.Location = New System.Drawing.Point(4, 4)
        Me.RichTextBoxHomeownerNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBoxHomeownerNotes.Name = "RichTextBoxHomeownerNotes"
        Me.RichTextBoxHomeownerNotes.Size = New System.Drawing.Size(559, 192)
        Me.RichTextBoxHomeownerNotes.TabIndex = 37
        Me.RichTextBoxHomeownerNotes.Text = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BoilerplateSelectionControlGeneral)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(567, 200)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Boilerplate Selections"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BoilerplateSelectionControlGeneral
        '
        Me.BoilerplateSelectionControlGeneral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoilerplateSelectionControlGeneral.Category = "misc"
        Me.BoilerplateSelectionControlGeneral.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoilerplateSelectionControlGeneral.Location = New System.Drawing.Point(0, 0)
        Me.BoilerplateSelectionControlGeneral.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.BoilerplateSelectionControlGeneral.Name = "BoilerplateSelectionControlGeneral"
        Me.BoilerplateSelectionControlGeneral.Size = New System.Drawing.Size(567, 200)
        Me.BoilerplateSelectionControlGeneral.TabIndex = 0
        '
        'TabPageIRMs
        '
        Me.TabPageIRMs.Controls.Add(Me.RepairMeasuresControl1)
        Me.TabPageIRMs.Location = New System.Drawing.Point(4, 26)
        Me.TabPageIRMs.Name = "TabPageIRMs"
        Me.TabPageIRMs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageIRMs.Size = New System.Drawing.Size(567, 200)
        Me.TabPageIRMs.TabIndex = 3
        Me.TabPageIRMs.Text = "IRMs"
        Me.TabPageIRMs.UseVisualStyleBackColor = True
        '
        'RepairMeasuresControl1
        '
        Me.RepairMeasuresControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RepairMeasuresControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepairMeasuresControl1.Location = New System.Drawing.Point(3, 3)
        Me.RepairMeasuresControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.RepairMeasuresControl1.Name = "RepairMeasuresControl1"
        Me.RepairMeasuresControl1.Size = New System.Drawing.Size(561, 194)
        Me.RepairMeasuresControl1.TabIndex = 0
        '
        'PanelGeneralActuals
        '
        Me.PanelGeneralActuals.Controls.Add(Me.fraActualEnergy)
        Me.PanelGeneralActuals.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGeneralActuals.Location = New System.Drawing.Point(3, 56)
        Me.PanelGeneralActuals.Name = "PanelGeneralActuals"
        Me.PanelGeneralActuals.Padding = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.PanelGeneralActuals.Size = New System.Drawing.Size(575, 71)
        Me.PanelGeneralActuals.TabIndex = 4
        '
        'fraActualEnergy
        '
        Me.fraActualEnergy.BackColor = System.Drawing.SystemColors.Control
        Me.fraActualEnergy.Controls.Add(Me.NumericTextBoxFuelCost)
        Me.fraActualEnergy.Controls.Add(Me.NumericTextBoxElectricCost)
        Me.fraActualEnergy.Controls.Add(Me._lbl_7)
        Me.fraActualEnergy.Controls.Add(Me._lbl_6)
        Me.fraActualEnergy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraActualEnergy.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraActualEnergy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraActualEnergy.Location = New System.Drawing.Point(0, 6)
        Me.fraActualEnergy.Margin = New System.Windows.Forms.Padding(4)
        Me.fraActualEnergy.Name = "fraActualEnergy"
        Me.fraActualEnergy.Padding = New System.Windows.Forms.Padding(0)
        Me.fraActualEnergy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraActualEnergy.Size = New System.Drawing.Size(575, 59)
        Me.fraActualEnergy.TabIndex = 14
        Me.fraActualEnergy.TabStop = False
        Me.fraActualEnergy.Text = "Actual Energy Costs"
        '
        'NumericTextBoxFuelCost
        '
        Me.NumericTextBoxFuelCost.AllowDecimal = True
        Me.NumericTextBoxFuelCost.AllowNegative = False
        Me.NumericTextBoxFuelCost.AllowNull = False
        Me.NumericTextBoxFuelCost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxFuelCost.FormatString = "$#,##0.00"
        Me.NumericTextBoxFuelCost.Location = New System.Drawing.Point(435, 29)
        Me.NumericTextBoxFuelCost.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxFuelCost.Name = "NumericTextBoxFuelCost"
        Me.NumericTextBoxFuelCost.Size = New System.Drawing.Size(94, 22)
        Me.NumericTextBoxFuelCost.TabIndex = 3
        Me.NumericTextBoxFuelCost.Text = "$0.00"
        Me.NumericTextBoxFuelCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxFuelCost.Value = 0
        '
        'NumericTextBoxElectricCost
        '
        Me.NumericTextBoxElectricCost.AllowDecimal = True
        Me.NumericTextBoxElectricCost.AllowNegative = False
        Me.NumericTextBoxElectricCost.AllowNull = False
        Me.NumericTextBoxElectricCost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxElectricCost.FormatString = "$#,##0.00"
        Me.NumericTextBoxElectricCost.Location = New System.Drawing.Point(167, 29)
        Me.NumericTextBoxElectricCost.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.NumericTextBoxElectricCost.Name = "NumericTextBoxElectricCost"
        Me.NumericTextBoxElectricCost.Size = New System.Drawing.Size(94, 22)
        Me.NumericTextBoxElectricCost.TabIndex = 1
        Me.NumericTextBoxElectricCost.Text = "$0.00"
        Me.NumericTextBoxElectricCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxElectricCost.Value = 0
        '
        '_lbl_7
        '
        Me._lbl_7.AutoSize = True
        Me._lbl_7.BackColor = System.Drawing.Color.Transparent
        Me._lbl_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_7.Location = New System.Drawing.Point(309, 34)
        Me._lbl_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lbl_7.Name = "_lbl_7"
        Me._lbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_7.Size = New System.Drawing.Size(102, 14)
        Me._lbl_7.TabIndex = 2
        Me._lbl_7.Text = "Annual Fuel Cost:"
        '
        '_lbl_6
        '
        Me._lbl_6.AutoSize = True
        Me._lbl_6.BackColor = System.Drawing.Color.Transparent
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_6.Location = New System.Drawing.Point(24, 34)
        Me._lbl_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(119, 14)
        Me._lbl_6.TabIndex = 0
        Me._lbl_6.Text = "Annual &Electric Cost:"
        '
        'RadioGroupBoxWindshielding
        '
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.cmdShieldHelp)
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.optExposed)
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.optAverage)
        Me.RadioGroupBoxWindshielding.Controls.Add(Me.optShielded)
        Me.RadioGroupBoxWindshielding.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadioGroupBoxWindshielding.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold)
        Me.RadioGroupBoxWindshielding.Location = New System.Drawing.Point(3, 3)
        Me.RadioGroupBoxWindshielding.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxWindshielding.Name = "RadioGroupBoxWindshielding"
        Me.RadioGroupBoxWindshielding.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxWindshielding.Size = New System.Drawing.Size(575, 53)
        Me.RadioGroupBoxWindshielding.TabIndex = 13
        Me.RadioGroupBoxWindshielding.TabStop = False
        Me.RadioGroupBoxWindshielding.Text = "Wind Shielding"
        Me.RadioGroupBoxWindshielding.Value = "0"
        '
        'cmdShieldHelp
        '
        Me.cmdShieldHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShieldHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShieldHelp.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShieldHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShieldHelp.Location = New System.Drawing.Point(344, 15)
        Me.cmdShieldHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdShieldHelp.Name = "cmdShieldHelp"
        Me.cmdShieldHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShieldHelp.Size = New System.Drawing.Size(33, 35)
        Me.cmdShieldHelp.TabIndex = 13
        Me.cmdShieldHelp.Text = "?"
        Me.cmdShieldHelp.UseVisualStyleBackColor = False
        '
        'optExposed
        '
        Me.optExposed.AutoSize = True
        Me.optExposed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExposed.Location = New System.Drawing.Point(215, 24)
        Me.optExposed.Margin = New System.Windows.Forms.Padding(4)
        Me.optExposed.Name = "optExposed"
        Me.optExposed.Size = New System.Drawing.Size(71, 18)
        Me.optExposed.TabIndex = 2
        Me.optExposed.Tag = "2"
        Me.optExposed.Text = "Exposed"
        Me.optExposed.UseVisualStyleBackColor = True
        '
        'optAverage
        '
        Me.optAverage.AutoSize = True
        Me.optAverage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAverage.Location = New System.Drawing.Point(113, 24)
        Me.optAverage.Margin = New System.Windows.Forms.Padding(4)
        Me.optAverage.Name = "optAverage"
        Me.optAverage.Size = New System.Drawing.Size(70, 18)
        Me.optAverage.TabIndex = 1
        Me.optAverage.Tag = "1"
        Me.optAverage.Text = "Average"
        Me.optAverage.UseVisualStyleBackColor = True
        '
        'optShielded
        '
        Me.optShielded.AutoSize = True
        Me.optShielded.Checked = True
        Me.optShielded.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShielded.Location = New System.Drawing.Point(16, 24)
        Me.optShielded.Margin = New System.Windows.Forms.Padding(4)
        Me.optShielded.Name = "optShielded"
        Me.optShielded.Size = New System.Drawing.Size(71, 18)
        Me.optShielded.TabIndex = 0
        Me.optShielded.TabStop = True
        Me.optShielded.Tag = "0"
        Me.optShielded.Text = "Shielded"
        Me.optShielded.UseVisualStyleBackColor = True
        '
        'TabShell
        '
        Me.TabShell.Controls.Add(Me.PanelShellComponentsList)
        Me.TabShell.Controls.Add(Me.PanelShellInputs)
        Me.TabShell.Controls.Add(Me.PanelShellComponentsListPlaceholder)
        Me.TabShell.Controls.Add(Me.ImprovementInputsControlShellComponent)
        Me.HelpProvider1.SetHelpKeyword(Me.TabShell, "shell-component-summary")
        Me.HelpProvider1.SetHelpNavigator(Me.TabShell, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabShell.Location = New System.Drawing.Point(4, 36)
        Me.TabShell.Margin = New System.Windows.Forms.Padding(4)
        Me.TabShell.Name = "TabShell"
        Me.HelpProvider1.SetShowHelp(Me.TabShell, True)
        Me.TabShell.Size = New System.Drawing.Size(994, 674)
        Me.TabShell.TabIndex = 2
        Me.TabShell.Text = "Shell"
        Me.TabShell.UseVisualStyleBackColor = True
        '
        'PanelShellComponentsList
        '
        Me.PanelShellComponentsList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelShellComponentsList.CausesValidation = False
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonAddNewShellComponent)
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonFindGarageComps)
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonAddGarage)
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonDeleteComponent)
        Me.PanelShellComponentsList.Controls.Add(Me.DataGridViewShellComponentsByCategory)
        Me.PanelShellComponentsList.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelShellComponentsList.Location = New System.Drawing.Point(0, 0)
        Me.PanelShellComponentsList.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellComponentsList.Name = "PanelShellComponentsList"
        Me.PanelShellComponentsList.Size = New System.Drawing.Size(491, 450)
        Me.PanelShellComponentsList.TabIndex = 213
        '
        'ButtonAddNewShellComponent
        '
        Me.ButtonAddNewShellComponent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddNewShellComponent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddNewShellComponent.Location = New System.Drawing.Point(0, 410)
        Me.ButtonAddNewShellComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddNewShellComponent.Name = "ButtonAddNewShellComponent"
        Me.ButtonAddNewShellComponent.Size = New System.Drawing.Size(124, 36)
        Me.ButtonAddNewShellComponent.TabIndex = 1
        Me.ButtonAddNewShellComponent.Text = "Add &Component..."
        Me.ButtonAddNewShellComponent.UseVisualStyleBackColor = True
        '
        'ButtonFindGarageComps
        '
        Me.ButtonFindGarageComps.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonFindGarageComps.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFindGarageComps.Location = New System.Drawing.Point(244, 409)
        Me.ButtonFindGarageComps.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonFindGarageComps.Name = "ButtonFindGarageComps"
        Me.ButtonFindGarageComps.Size = New System.Drawing.Size(113, 36)
        Me.ButtonFindGarageComps.TabIndex = 2
        Me.ButtonFindGarageComps.Text = "Find Garage Components..."
        Me.ButtonFindGarageComps.UseVisualStyleBackColor = True
        '
        'ButtonAddGarage
        '
        Me.ButtonAddGarage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddGarage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddGarage.Location = New System.Drawing.Point(129, 410)
        Me.ButtonAddGarage.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddGarage.Name = "ButtonAddGarage"
        Me.ButtonAddGarage.Size = New System.Drawing.Size(109, 36)
        Me.ButtonAddGarage.TabIndex = 2
        Me.ButtonAddGarage.Text = "Add &Garage..."
        Me.ButtonAddGarage.UseVisualStyleBackColor = True
        '
        'ButtonDeleteComponent
        '
        Me.ButtonDeleteComponent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteComponent.CausesValidation = False
        Me.ButtonDeleteComponent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteComponent.Location = New System.Drawing.Point(381, 410)
        Me.ButtonDeleteComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDeleteComponent.Name = "ButtonDeleteComponent"
        Me.ButtonDeleteComponent.Size = New System.Drawing.Size(109, 36)
        Me.ButtonDeleteComponent.TabIndex = 3
        Me.ButtonDeleteComponent.Text = "Delete Component"
        Me.ButtonDeleteComponent.UseVisualStyleBackColor = True
        Me.ButtonDeleteComponent.Visible = False
        '
        'DataGridViewShellComponentsByCategory
        '
        Me.DataGridViewShellComponentsByCategory.AllowUserToAddRows = False
        Me.DataGridViewShellComponentsByCategory.AllowUserToDeleteRows = False
        Me.DataGridViewShellComponentsByCategory.AllowUserToResizeColumns = False
        Me.DataGridViewShellComponentsByCategory.AllowUserToResizeRows = False
        Me.DataGridViewShellComponentsByCategory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewShellComponentsByCategory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewShellComponentsByCategory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnID, Me.ColumnHasImprovement, Me.ColumnCategory, Me.ColumnComponentType, Me.ColumnComponentName, Me.ColumnRValue, Me.ColumnArea})
        Me.DataGridViewShellComponentsByCategory.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewShellComponentsByCategory.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewShellComponentsByCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewShellComponentsByCategory.MultiSelect = False
        Me.DataGridViewShellComponentsByCategory.Name = "DataGridViewShellComponentsByCategory"
        Me.DataGridViewShellComponentsByCategory.ReadOnly = True
        Me.DataGridViewShellComponentsByCategory.RowHeadersVisible = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewShellComponentsByCategory.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewShellComponentsByCategory.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewShellComponentsByCategory.RowTemplate.Height = 24
        Me.DataGridViewShellComponentsByCategory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewShellComponentsByCategory.Size = New System.Drawing.Size(491, 401)
        Me.DataGridViewShellComponentsByCategory.TabIndex = 0
        '
        'ColumnID
        '
        Me.ColumnID.HeaderText = "ID"
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.ReadOnly = True
        Me.ColumnID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnID.Visible = False
        Me.ColumnID.Width = 24
        '
        'ColumnHasImprovement
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnHasImprovement.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColumnHasImprovement.HeaderText = ""
        Me.ColumnHasImprovement.Name = "ColumnHasImprovement"
        Me.ColumnHasImprovement.ReadOnly = True
        Me.ColumnHasImprovement.Width = 19
        '
        'ColumnCategory
        '
        Me.ColumnCategory.HeaderText = "Category"
        Me.ColumnCategory.Name = "ColumnCategory"
        Me.ColumnCategory.ReadOnly = True
        Me.ColumnCategory.Visible = False
        Me.ColumnCategory.Width = 74
        '
        'ColumnComponentType
        '
        Me.ColumnComponentType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnComponentType.HeaderText = "Component Type"
        Me.ColumnComponentType.Name = "ColumnComponentType"
        Me.ColumnComponentType.ReadOnly = True
        Me.ColumnComponentType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnComponentName
        '
        Me.ColumnComponentName.HeaderText = "Name"
        Me.ColumnComponentName.Name = "ColumnComponentName"
        Me.ColumnComponentName.ReadOnly = True
        Me.ColumnComponentName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnComponentName.Width = 46
        '
        'ColumnRValue
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N1"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.ColumnRValue.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColumnRValue.HeaderText = "R-Value"
        Me.ColumnRValue.Name = "ColumnRValue"
        Me.ColumnRValue.ReadOnly = True
        Me.ColumnRValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnRValue.Width = 60
        '
        'ColumnArea
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N0"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.ColumnArea.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColumnArea.HeaderText = "Area"
        Me.ColumnArea.Name = "ColumnArea"
        Me.ColumnArea.ReadOnly = True
        Me.ColumnArea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnArea.Width = 41
        '
        'PanelShellInputs
        '
        Me.PanelShellInputs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelShellInputs.AutoScroll = True
        Me.PanelShellInputs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelShellInputs.Location = New System.Drawing.Point(495, 0)
        Me.PanelShellInputs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellInputs.Name = "PanelShellInputs"
        Me.PanelShellInputs.Size = New System.Drawing.Size(495, 674)
        Me.PanelShellInputs.TabIndex = 1
        '
        'PanelShellComponentsListPlaceholder
        '
        Me.PanelShellComponentsListPlaceholder.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelShellComponentsListPlaceholder.Location = New System.Drawing.Point(0, 0)
        Me.PanelShellComponentsListPlaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellComponentsListPlaceholder.Name = "PanelShellComponentsListPlaceholder"
        Me.PanelShellComponentsListPlaceholder.Size = New System.Drawing.Size(491, 450)
        Me.PanelShellComponentsListPlaceholder.TabIndex = 215
        '
        'ImprovementInputsControlShellComponent
        '
        Me.ImprovementInputsControlShellComponent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImprovementInputsControlShellComponent.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlShellComponent.BoilerplateCategory = "None"
        Me.ImprovementInputsControlShellComponent.Datasource = Nothing
        Me.ImprovementInputsControlShellComponent.DisplayMember = ""
    End Sub
End Class
