Partial Class Building
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Building))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControlHomeInputs = New System.Windows.Forms.TabControl()
        Me.tabClient = New System.Windows.Forms.TabPage()
        Me.SplitContainerClientTab = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPgOwner = New System.Windows.Forms.TabPage()
        Me.ctlBldgOwner = New AkWarmUI.NameAddrControl()
        Me.tabPgContact = New System.Windows.Forms.TabPage()
        Me.ctlBldgContact = New AkWarmUI.NameAddrControl()
        Me.fraClientName = New System.Windows.Forms.GroupBox()
        Me.ButtonFuelCosts = New System.Windows.Forms.Button()
        Me.ComboBoxBldgCity = New System.Windows.Forms.ComboBox()
        Me.txtBldgZip = New System.Windows.Forms.MaskedTextBox()
        Me.cboGasUtility = New System.Windows.Forms.ComboBox()
        Me.cboElectricUtility = New System.Windows.Forms.ComboBox()
        Me.cboReferenceCity = New System.Windows.Forms.ComboBox()
        Me.txtBldgAddr = New System.Windows.Forms.TextBox()
        Me.txtBldgState = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtBldgOccupants = New System.Windows.Forms.TextBox()
        Me.txtBldgName = New System.Windows.Forms.TextBox()
        Me.lblBldgOccupants = New System.Windows.Forms.Label()
        Me.lblBldgName = New System.Windows.Forms.Label()
        Me.pnlRater = New System.Windows.Forms.GroupBox()
        Me.LabelAuditorNumber = New System.Windows.Forms.Label()
        Me.txtAuditorNumber = New System.Windows.Forms.TextBox()
        Me.ctlAuditor = New AkWarmUI.NameAddrControl()
        Me.ButtonSaveRaterToDefaults = New System.Windows.Forms.Button()
        Me.fraRatingInfo = New System.Windows.Forms.GroupBox()
        Me.txtARISLocationID = New AkWarmUI.NumericTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DateTimePickerAuditDate = New System.Windows.Forms.DateTimePicker()
        Me.cboAuditType = New System.Windows.Forms.ComboBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.SplitContainerGeneral = New System.Windows.Forms.SplitContainer()
        Me.ctlBldgSpaceList = New AkWarmUI.BldgSpaceListControl()
        Me.ImageLinkListControl1 = New AkWarmUI.ImageLinkListControl()
        Me.fraHouseType = New System.Windows.Forms.GroupBox()
        Me.BldgInfoFlowLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DescribBuildingTypeTextBox = New System.Windows.Forms.TextBox()
        Me.DescribeBuildingTypeLabel = New System.Windows.Forms.Label()
        Me.LabelBuildingType = New System.Windows.Forms.Label()
        Me.BuildingTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.PanelLastRemodel = New System.Windows.Forms.Panel()
        Me.YearLastRemodelNumeric = New AkWarmUI.NumericTextBox()
        Me.LabelYearLastRemodel = New System.Windows.Forms.Label()
        Me.PanelYearBuilt = New System.Windows.Forms.Panel()
        Me.NumericTextBoxYearBuilt = New AkWarmUI.NumericTextBox()
        Me.LabelYearBuilt = New System.Windows.Forms.Label()
        Me.PanelNumLivingUnits = New System.Windows.Forms.Panel()
        Me.NumericTextBoxLivingUnits = New AkWarmUI.NumericTextBox()
        Me.LabelLivingUnits = New System.Windows.Forms.Label()
        Me.tabNotes = New System.Windows.Forms.TabControl()
        Me.ContextMenuStripRichTextBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RTBUndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.RTBCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTBCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTBPasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RTBSelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.RTBZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AHFCnotesTabPage = New System.Windows.Forms.TabPage()
        Me.RichTextBoxSOLNORIANotes = New System.Windows.Forms.RichTextBox()
        Me.BldgOwnerNotesTabPage = New System.Windows.Forms.TabPage()
        Me.RichTextBoxOwnerNotes = New System.Windows.Forms.RichTextBox()
        Me.GeneralBoilerplateTabPage = New System.Windows.Forms.TabPage()
        Me.BoilerplateSelectionControlGeneral = New AkWarmUI.BoilerplateSelectionControl()
        Me.TabShell = New System.Windows.Forms.TabPage()
        Me.PanelShellComponentsList = New System.Windows.Forms.Panel()
        Me.ButtonAddNewShellComponent = New System.Windows.Forms.Button()
        Me.ButtonAddGarage = New System.Windows.Forms.Button()
        Me.ButtonDeleteComponent = New System.Windows.Forms.Button()
        Me.DataGridViewShellComponentsByCategory = New System.Windows.Forms.DataGridView()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnComponentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnComponentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnRValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelShellInputs = New System.Windows.Forms.Panel()
        Me.PanelShellComponentsListPlaceholder = New System.Windows.Forms.Panel()
        Me.ImprovementInputsControlShellComponent = New AkWarmUI.ImprovementInputsControl()
        Me.TabHeater = New System.Windows.Forms.TabPage()
        Me.HVACexistRetroTabControl = New System.Windows.Forms.TabControl()
        Me.HVACexistingPage = New System.Windows.Forms.TabPage()
        Me.SplitContainerHeatCool = New System.Windows.Forms.SplitContainer()
        Me.HeatCoolTabControl = New System.Windows.Forms.TabControl()
        Me.HeatingPlantPage = New System.Windows.Forms.TabPage()
        Me.ExistingHeatPlantListControl = New AkWarmUI.HeatPlantListControl()
        Me.CoolingPlantPage = New System.Windows.Forms.TabPage()
        Me.ExistingCoolingPlantListControl = New AkWarmUI.CoolingPlantListControl()
        Me.OSAcoolingPanel = New System.Windows.Forms.Panel()
        Me.LabelOutsideAirCoolingCFMperF = New System.Windows.Forms.Label()
        Me.ExistingOutsideAirCoolingNumeric = New AkWarmUI.NumericTextBox()
        Me.LabelSqFtFloorArea = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DistDHWTabControl = New System.Windows.Forms.TabControl()
        Me.DistributionTabPage = New System.Windows.Forms.TabPage()
        Me.ExistingDistributionListControl = New AkWarmUI.DistributionListControl()
        Me.DHWTabPage = New System.Windows.Forms.TabPage()
        Me.ExistingDHWsystemControl = New AkWarmUI.DHWsystemControl()
        Me.HVACretrofitPage = New System.Windows.Forms.TabPage()
        Me.PanelHVACRetrofitInfo = New System.Windows.Forms.Panel()
        Me.LabelHVAC_Life = New System.Windows.Forms.Label()
        Me.NumericTextBoxHVAC_Life = New AkWarmUI.NumericTextBox()
        Me.LabelHVAC_Maintenance_Cost_Change = New System.Windows.Forms.Label()
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxHVAC_Proposed_Cost = New AkWarmUI.NumericTextBox()
        Me.ExpandRetroHeatingCoolingDescrButton = New System.Windows.Forms.Button()
        Me.LabelRetrofitDescriptionHeatingCooling = New System.Windows.Forms.Label()
        Me.RetrofitDescriptionHeatingCoolingTextBox = New System.Windows.Forms.TextBox()
        Me.LabelHVAC_Proposed_Cost = New System.Windows.Forms.Label()
        Me.SameAsExistingCheckBox = New System.Windows.Forms.CheckBox()
        Me.SplitContainerRetrofitHeatCool = New System.Windows.Forms.SplitContainer()
        Me.TabControlRetrofitHeatCool = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RetrofitHeatPlantListControl = New AkWarmUI.HeatPlantListControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RetrofitCoolingPlantListControl = New AkWarmUI.CoolingPlantListControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RetrofitOutsideAirCoolingNumeric = New AkWarmUI.NumericTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControlRetrofitDistributionDHW = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RetrofitDistributionListControl = New AkWarmUI.DistributionListControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RetrofitDHWsystemControl = New AkWarmUI.DHWsystemControl()
        Me.TabAir = New System.Windows.Forms.TabPage()
        Me.SplitContainerAir = New System.Windows.Forms.SplitContainer()
        Me.BldgAirLeakageControl = New AkWarmUI.AirLeakageControl()
        Me.VentilationTabControl = New System.Windows.Forms.TabControl()
        Me.ExistingTabPage = New System.Windows.Forms.TabPage()
        Me.ExistingVentilationListControl = New AkWarmUI.VentilationListControl()
        Me.RetrofitTabPage = New System.Windows.Forms.TabPage()
        Me.RetrofitVentilationListControl = New AkWarmUI.VentilationListControl()
        Me.RetrofitInfoPanel = New System.Windows.Forms.Panel()
        Me.LabelRetrofitMechVentLife = New System.Windows.Forms.Label()
        Me.NumericTextBoxRetrofitMechVentLife = New AkWarmUI.NumericTextBox()
        Me.LabelRetrofitMechVentMaintSavings = New System.Windows.Forms.Label()
        Me.NumericTextBoxRetrofitMechVentMaintSavings = New AkWarmUI.NumericTextBox()
        Me.ButtonRetrofitMechVentExpand = New System.Windows.Forms.Button()
        Me.RetrofitDescriptionVentilationTextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.VentProposedCostLabel = New System.Windows.Forms.Label()
        Me.VentProposedIsSameCheckBox = New System.Windows.Forms.CheckBox()
        Me.VentProposedCostNumeric = New AkWarmUI.NumericTextBox()
        Me.TabPageElectricalLoads = New System.Windows.Forms.TabPage()
        Me.ElectricalLoadsControlHome = New AkWarmUI.ElectricalLoadsControl()
        Me.TabDryingCooking = New System.Windows.Forms.TabPage()
        Me.TabFuelUse = New System.Windows.Forms.TabPage()
        Me.GroupBoxFuelUsage = New System.Windows.Forms.GroupBox()
        Me.FuelUseListControl = New AkWarmUI.FuelUseListControl()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.ToolTipHints = New System.Windows.Forms.ToolTip(Me.components)
        Me.HomeMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintInputsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveUnusedSchedulesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowBindingInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowFormSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RaiseAnErrorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowFileDebugInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.BindingToShellComponents = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingToHome = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalculationResultsControl = New AkWarmUI.CalculationResultsControlComm()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BuildingOtherCommercialLoadsControl = New AkWarmUI.OtherCommercialLoadsControl()
        Me.TabControlHomeInputs.SuspendLayout()
        Me.tabClient.SuspendLayout()
        Me.SplitContainerClientTab.Panel1.SuspendLayout()
        Me.SplitContainerClientTab.Panel2.SuspendLayout()
        Me.SplitContainerClientTab.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabPgOwner.SuspendLayout()
        Me.tabPgContact.SuspendLayout()
        Me.fraClientName.SuspendLayout()
        Me.pnlRater.SuspendLayout()
        Me.fraRatingInfo.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.SplitContainerGeneral.Panel1.SuspendLayout()
        Me.SplitContainerGeneral.Panel2.SuspendLayout()
        Me.SplitContainerGeneral.SuspendLayout()
        Me.fraHouseType.SuspendLayout()
        Me.BldgInfoFlowLayoutPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelLastRemodel.SuspendLayout()
        Me.PanelYearBuilt.SuspendLayout()
        Me.PanelNumLivingUnits.SuspendLayout()
        Me.tabNotes.SuspendLayout()
        Me.ContextMenuStripRichTextBox.SuspendLayout()
        Me.AHFCnotesTabPage.SuspendLayout()
        Me.BldgOwnerNotesTabPage.SuspendLayout()
        Me.GeneralBoilerplateTabPage.SuspendLayout()
        Me.TabShell.SuspendLayout()
        Me.PanelShellComponentsList.SuspendLayout()
        CType(Me.DataGridViewShellComponentsByCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHeater.SuspendLayout()
        Me.HVACexistRetroTabControl.SuspendLayout()
        Me.HVACexistingPage.SuspendLayout()
        Me.SplitContainerHeatCool.Panel1.SuspendLayout()
        Me.SplitContainerHeatCool.Panel2.SuspendLayout()
        Me.SplitContainerHeatCool.SuspendLayout()
        Me.HeatCoolTabControl.SuspendLayout()
        Me.HeatingPlantPage.SuspendLayout()
        Me.CoolingPlantPage.SuspendLayout()
        Me.OSAcoolingPanel.SuspendLayout()
        Me.DistDHWTabControl.SuspendLayout()
        Me.DistributionTabPage.SuspendLayout()
        Me.DHWTabPage.SuspendLayout()
        Me.HVACretrofitPage.SuspendLayout()
        Me.PanelHVACRetrofitInfo.SuspendLayout()
        Me.SplitContainerRetrofitHeatCool.Panel1.SuspendLayout()
        Me.SplitContainerRetrofitHeatCool.Panel2.SuspendLayout()
        Me.SplitContainerRetrofitHeatCool.SuspendLayout()
        Me.TabControlRetrofitHeatCool.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControlRetrofitDistributionDHW.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabAir.SuspendLayout()
        Me.SplitContainerAir.Panel1.SuspendLayout()
        Me.SplitContainerAir.Panel2.SuspendLayout()
        Me.SplitContainerAir.SuspendLayout()
        Me.VentilationTabControl.SuspendLayout()
        Me.ExistingTabPage.SuspendLayout()
        Me.RetrofitTabPage.SuspendLayout()
        Me.RetrofitInfoPanel.SuspendLayout()
        Me.TabPageElectricalLoads.SuspendLayout()
        Me.TabDryingCooking.SuspendLayout()
        Me.TabFuelUse.SuspendLayout()
        Me.GroupBoxFuelUsage.SuspendLayout()
        Me.HomeMenuStrip.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToShellComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlHomeInputs
        '
        Me.TabControlHomeInputs.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControlHomeInputs.Controls.Add(Me.tabClient)
        Me.TabControlHomeInputs.Controls.Add(Me.tabGeneral)
        Me.TabControlHomeInputs.Controls.Add(Me.TabShell)
        Me.TabControlHomeInputs.Controls.Add(Me.TabHeater)
        Me.TabControlHomeInputs.Controls.Add(Me.TabAir)
        Me.TabControlHomeInputs.Controls.Add(Me.TabPageElectricalLoads)
        Me.TabControlHomeInputs.Controls.Add(Me.TabDryingCooking)
        Me.TabControlHomeInputs.Controls.Add(Me.TabFuelUse)
        Me.TabControlHomeInputs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlHomeInputs.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpNavigator(Me.TabControlHomeInputs, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.TabControlHomeInputs.ItemSize = New System.Drawing.Size(60, 32)
        Me.TabControlHomeInputs.Location = New System.Drawing.Point(0, 0)
        Me.TabControlHomeInputs.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControlHomeInputs.MinimumSize = New System.Drawing.Size(900, 600)
        Me.TabControlHomeInputs.Name = "TabControlHomeInputs"
        Me.TabControlHomeInputs.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControlHomeInputs, True)
        Me.TabControlHomeInputs.Size = New System.Drawing.Size(1002, 652)
        Me.TabControlHomeInputs.TabIndex = 0
        '
        'tabClient
        '
        Me.tabClient.AutoScroll = True
        Me.tabClient.Controls.Add(Me.SplitContainerClientTab)
        Me.tabClient.Location = New System.Drawing.Point(4, 36)
        Me.tabClient.Margin = New System.Windows.Forms.Padding(4)
        Me.tabClient.Name = "tabClient"
        Me.tabClient.Padding = New System.Windows.Forms.Padding(4)
        Me.tabClient.Size = New System.Drawing.Size(994, 612)
        Me.tabClient.TabIndex = 0
        Me.tabClient.Text = "Client"
        Me.tabClient.UseVisualStyleBackColor = True
        '
        'SplitContainerClientTab
        '
        Me.SplitContainerClientTab.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainerClientTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerClientTab.IsSplitterFixed = True
        Me.SplitContainerClientTab.Location = New System.Drawing.Point(4, 4)
        Me.SplitContainerClientTab.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerClientTab.Name = "SplitContainerClientTab"
        '
        'SplitContainerClientTab.Panel1
        '
        Me.SplitContainerClientTab.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerClientTab.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainerClientTab.Panel1.Controls.Add(Me.fraClientName)
        Me.SplitContainerClientTab.Panel1MinSize = 50
        '
        'SplitContainerClientTab.Panel2
        '
        Me.SplitContainerClientTab.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerClientTab.Panel2.Controls.Add(Me.pnlRater)
        Me.SplitContainerClientTab.Panel2.Controls.Add(Me.fraRatingInfo)
        Me.SplitContainerClientTab.Panel2MinSize = 50
        Me.SplitContainerClientTab.Size = New System.Drawing.Size(986, 604)
        Me.SplitContainerClientTab.SplitterDistance = 486
        Me.SplitContainerClientTab.SplitterWidth = 1
        Me.SplitContainerClientTab.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabPgOwner)
        Me.TabControl1.Controls.Add(Me.tabPgContact)
        Me.HelpProvider1.SetHelpKeyword(Me.TabControl1, "bldg-owner-contact-info")
        Me.HelpProvider1.SetHelpNavigator(Me.TabControl1, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabControl1.Location = New System.Drawing.Point(4, 296)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControl1, True)
        Me.TabControl1.Size = New System.Drawing.Size(478, 297)
        Me.TabControl1.TabIndex = 1
        '
        'tabPgOwner
        '
        Me.tabPgOwner.BackColor = System.Drawing.SystemColors.Control
        Me.tabPgOwner.Controls.Add(Me.ctlBldgOwner)
        Me.HelpProvider1.SetHelpKeyword(Me.tabPgOwner, "bldg-owner-contact-info")
        Me.HelpProvider1.SetHelpNavigator(Me.tabPgOwner, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabPgOwner.Location = New System.Drawing.Point(4, 27)
        Me.tabPgOwner.Name = "tabPgOwner"
        Me.tabPgOwner.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.tabPgOwner, True)
        Me.tabPgOwner.Size = New System.Drawing.Size(470, 266)
        Me.tabPgOwner.TabIndex = 0
        Me.tabPgOwner.Text = "Building Owner"
        '
        'ctlBldgOwner
        '
        Me.ctlBldgOwner.AutoSize = True
        Me.ctlBldgOwner.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ctlBldgOwner.DefaultHelpTopic = "bldg-owner-contact-info"
        Me.ctlBldgOwner.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.ctlBldgOwner, "bldg-owner-contact-info")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlBldgOwner, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlBldgOwner.Location = New System.Drawing.Point(6, 12)
        Me.ctlBldgOwner.Name = "ctlBldgOwner"
        Me.ctlBldgOwner.NameEnabled = False
        Me.ctlBldgOwner.NameRequired = False
        Me.ctlBldgOwner.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.HelpProvider1.SetShowHelp(Me.ctlBldgOwner, True)
        Me.ctlBldgOwner.Size = New System.Drawing.Size(455, 231)
        Me.ctlBldgOwner.TabIndex = 0
        Me.ToolTipHints.SetToolTip(Me.ctlBldgOwner, "Enter Name and Address Information about the Owner of the Building.")
        '
        'tabPgContact
        '
        Me.tabPgContact.BackColor = System.Drawing.SystemColors.Control
        Me.tabPgContact.Controls.Add(Me.ctlBldgContact)
        Me.HelpProvider1.SetHelpKeyword(Me.tabPgContact, "bldg-owner-contact-info")
        Me.HelpProvider1.SetHelpNavigator(Me.tabPgContact, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabPgContact.Location = New System.Drawing.Point(4, 27)
        Me.tabPgContact.Name = "tabPgContact"
        Me.tabPgContact.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.tabPgContact, True)
        Me.tabPgContact.Size = New System.Drawing.Size(470, 266)
        Me.tabPgContact.TabIndex = 1
        Me.tabPgContact.Text = "Building Contact"
        Me.ToolTipHints.SetToolTip(Me.tabPgContact, "Enter Name and Address Information about the Building's Contact Person for this A" &
        "udit.")
        '
        'ctlBldgContact
        '
        Me.ctlBldgContact.AutoSize = True
        Me.ctlBldgContact.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ctlBldgContact.DefaultHelpTopic = "bldg-owner-contact-info"
        Me.ctlBldgContact.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.ctlBldgContact, "bldg-owner-contact-info")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlBldgContact, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlBldgContact.Location = New System.Drawing.Point(6, 12)
        Me.ctlBldgContact.Name = "ctlBldgContact"
        Me.ctlBldgContact.NameEnabled = True
        Me.ctlBldgContact.NameRequired = False
        Me.ctlBldgContact.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.HelpProvider1.SetShowHelp(Me.ctlBldgContact, True)
        Me.ctlBldgContact.Size = New System.Drawing.Size(452, 231)
        Me.ctlBldgContact.TabIndex = 0
        '
        'fraClientName
        '
        Me.fraClientName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraClientName.BackColor = System.Drawing.SystemColors.Control
        Me.fraClientName.Controls.Add(Me.ButtonFuelCosts)
        Me.fraClientName.Controls.Add(Me.ComboBoxBldgCity)
        Me.fraClientName.Controls.Add(Me.txtBldgZip)
        Me.fraClientName.Controls.Add(Me.cboGasUtility)
        Me.fraClientName.Controls.Add(Me.cboElectricUtility)
        Me.fraClientName.Controls.Add(Me.cboReferenceCity)
        Me.fraClientName.Controls.Add(Me.txtBldgAddr)
        Me.fraClientName.Controls.Add(Me.txtBldgState)
        Me.fraClientName.Controls.Add(Me.Label51)
        Me.fraClientName.Controls.Add(Me.Label52)
        Me.fraClientName.Controls.Add(Me.Label53)
        Me.fraClientName.Controls.Add(Me.Label54)
        Me.fraClientName.Controls.Add(Me.Label55)
        Me.fraClientName.Controls.Add(Me.Label56)
        Me.fraClientName.Controls.Add(Me.Label57)
        Me.fraClientName.Controls.Add(Me.txtBldgOccupants)
        Me.fraClientName.Controls.Add(Me.txtBldgName)
        Me.fraClientName.Controls.Add(Me.lblBldgOccupants)
        Me.fraClientName.Controls.Add(Me.lblBldgName)
        Me.fraClientName.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraClientName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraClientName.Location = New System.Drawing.Point(4, 4)
        Me.fraClientName.Margin = New System.Windows.Forms.Padding(4)
        Me.fraClientName.Name = "fraClientName"
        Me.fraClientName.Padding = New System.Windows.Forms.Padding(0, 0, 13, 0)
        Me.fraClientName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraClientName.Size = New System.Drawing.Size(478, 287)
        Me.fraClientName.TabIndex = 0
        Me.fraClientName.TabStop = False
        Me.fraClientName.Text = "Building Info"
        '
        'ButtonFuelCosts
        '
        Me.ButtonFuelCosts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFuelCosts.AutoSize = True
        Me.ButtonFuelCosts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonFuelCosts.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFuelCosts.Location = New System.Drawing.Point(377, 184)
        Me.ButtonFuelCosts.Name = "ButtonFuelCosts"
        Me.ButtonFuelCosts.Size = New System.Drawing.Size(84, 24)
        Me.ButtonFuelCosts.TabIndex = 18
        Me.ButtonFuelCosts.TabStop = False
        Me.ButtonFuelCosts.Text = "Fuel Costs..."
        Me.ButtonFuelCosts.UseVisualStyleBackColor = True
        '
        'ComboBoxBldgCity
        '
        Me.ComboBoxBldgCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBldgCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxBldgCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBldgCity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBldgCity.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.ComboBoxBldgCity, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.ComboBoxBldgCity, System.Windows.Forms.HelpNavigator.Topic)
        Me.ComboBoxBldgCity.Location = New System.Drawing.Point(61, 153)
        Me.ComboBoxBldgCity.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxBldgCity.Name = "ComboBoxBldgCity"
        Me.HelpProvider1.SetShowHelp(Me.ComboBoxBldgCity, True)
        Me.ComboBoxBldgCity.Size = New System.Drawing.Size(289, 22)
        Me.ComboBoxBldgCity.TabIndex = 9
        '
        'txtBldgZip
        '
        Me.txtBldgZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtBldgZip, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBldgZip, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBldgZip.HidePromptOnLeave = True
        Me.txtBldgZip.Location = New System.Drawing.Point(144, 122)
        Me.txtBldgZip.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBldgZip.Mask = "\9\9000"
        Me.txtBldgZip.Name = "txtBldgZip"
        Me.txtBldgZip.PromptChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.HelpProvider1.SetShowHelp(Me.txtBldgZip, True)
        Me.txtBldgZip.Size = New System.Drawing.Size(64, 22)
        Me.txtBldgZip.TabIndex = 7
        '
        'cboGasUtility
        '
        Me.cboGasUtility.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGasUtility.BackColor = System.Drawing.SystemColors.Window
        Me.cboGasUtility.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGasUtility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGasUtility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGasUtility.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGasUtility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.cboGasUtility, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.cboGasUtility, System.Windows.Forms.HelpNavigator.Topic)
        Me.cboGasUtility.Location = New System.Drawing.Point(144, 252)
        Me.cboGasUtility.Margin = New System.Windows.Forms.Padding(4)
        Me.cboGasUtility.Name = "cboGasUtility"
        Me.cboGasUtility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.cboGasUtility, True)
        Me.cboGasUtility.Size = New System.Drawing.Size(317, 22)
        Me.cboGasUtility.TabIndex = 17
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
        Me.HelpProvider1.SetHelpKeyword(Me.cboElectricUtility, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.cboElectricUtility, System.Windows.Forms.HelpNavigator.Topic)
        Me.cboElectricUtility.Location = New System.Drawing.Point(144, 219)
        Me.cboElectricUtility.Margin = New System.Windows.Forms.Padding(4)
        Me.cboElectricUtility.Name = "cboElectricUtility"
        Me.cboElectricUtility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.cboElectricUtility, True)
        Me.cboElectricUtility.Size = New System.Drawing.Size(317, 22)
        Me.cboElectricUtility.TabIndex = 15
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
        Me.HelpProvider1.SetHelpKeyword(Me.cboReferenceCity, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.cboReferenceCity, System.Windows.Forms.HelpNavigator.Topic)
        Me.cboReferenceCity.Location = New System.Drawing.Point(144, 186)
        Me.cboReferenceCity.Margin = New System.Windows.Forms.Padding(4)
        Me.cboReferenceCity.Name = "cboReferenceCity"
        Me.cboReferenceCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.cboReferenceCity, True)
        Me.cboReferenceCity.Size = New System.Drawing.Size(206, 22)
        Me.cboReferenceCity.TabIndex = 13
        '
        'txtBldgAddr
        '
        Me.txtBldgAddr.AcceptsReturn = True
        Me.txtBldgAddr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBldgAddr.BackColor = System.Drawing.SystemColors.Window
        Me.txtBldgAddr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBldgAddr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBldgAddr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtBldgAddr, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBldgAddr, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBldgAddr.Location = New System.Drawing.Point(111, 92)
        Me.txtBldgAddr.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBldgAddr.MaxLength = 0
        Me.txtBldgAddr.Name = "txtBldgAddr"
        Me.txtBldgAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.txtBldgAddr, True)
        Me.txtBldgAddr.Size = New System.Drawing.Size(351, 22)
        Me.txtBldgAddr.TabIndex = 5
        '
        'txtBldgState
        '
        Me.txtBldgState.AcceptsReturn = True
        Me.txtBldgState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBldgState.BackColor = System.Drawing.SystemColors.Window
        Me.txtBldgState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBldgState.Enabled = False
        Me.txtBldgState.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBldgState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtBldgState, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBldgState, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBldgState.Location = New System.Drawing.Point(422, 153)
        Me.txtBldgState.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBldgState.MaxLength = 0
        Me.txtBldgState.Name = "txtBldgState"
        Me.txtBldgState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.txtBldgState, True)
        Me.txtBldgState.Size = New System.Drawing.Size(39, 22)
        Me.txtBldgState.TabIndex = 11
        Me.txtBldgState.TabStop = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label51.Location = New System.Drawing.Point(10, 255)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(92, 14)
        Me.Label51.TabIndex = 16
        Me.Label51.Text = "Nat'l Gas Utility:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label52.Location = New System.Drawing.Point(10, 222)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(84, 14)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "Electric Utility:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label53.Location = New System.Drawing.Point(10, 189)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(91, 14)
        Me.Label53.TabIndex = 12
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
        Me.Label54.Location = New System.Drawing.Point(374, 157)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(41, 14)
        Me.Label54.TabIndex = 10
        Me.Label54.Text = "State:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label55.Location = New System.Drawing.Point(10, 157)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(31, 14)
        Me.Label55.TabIndex = 8
        Me.Label55.Text = "City:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label56.Location = New System.Drawing.Point(10, 128)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(111, 14)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "&Zip Code, 5 Digits: "
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label57.Location = New System.Drawing.Point(8, 95)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(54, 14)
        Me.Label57.TabIndex = 4
        Me.Label57.Text = "&Address:"
        '
        'txtBldgOccupants
        '
        Me.txtBldgOccupants.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBldgOccupants.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtBldgOccupants, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBldgOccupants, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBldgOccupants.Location = New System.Drawing.Point(111, 60)
        Me.txtBldgOccupants.Name = "txtBldgOccupants"
        Me.HelpProvider1.SetShowHelp(Me.txtBldgOccupants, True)
        Me.txtBldgOccupants.Size = New System.Drawing.Size(350, 22)
        Me.txtBldgOccupants.TabIndex = 3
        '
        'txtBldgName
        '
        Me.txtBldgName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBldgName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtBldgName, "bldg-info")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBldgName, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBldgName.Location = New System.Drawing.Point(111, 30)
        Me.txtBldgName.Name = "txtBldgName"
        Me.HelpProvider1.SetShowHelp(Me.txtBldgName, True)
        Me.txtBldgName.Size = New System.Drawing.Size(350, 22)
        Me.txtBldgName.TabIndex = 1
        '
        'lblBldgOccupants
        '
        Me.lblBldgOccupants.AutoSize = True
        Me.lblBldgOccupants.BackColor = System.Drawing.Color.Transparent
        Me.lblBldgOccupants.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBldgOccupants.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBldgOccupants.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBldgOccupants.Location = New System.Drawing.Point(6, 63)
        Me.lblBldgOccupants.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBldgOccupants.Name = "lblBldgOccupants"
        Me.lblBldgOccupants.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBldgOccupants.Size = New System.Drawing.Size(79, 14)
        Me.lblBldgOccupants.TabIndex = 2
        Me.lblBldgOccupants.Text = "Occupant(s):"
        '
        'lblBldgName
        '
        Me.lblBldgName.AutoSize = True
        Me.lblBldgName.BackColor = System.Drawing.Color.Transparent
        Me.lblBldgName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBldgName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBldgName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBldgName.Location = New System.Drawing.Point(6, 34)
        Me.lblBldgName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBldgName.Name = "lblBldgName"
        Me.lblBldgName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBldgName.Size = New System.Drawing.Size(87, 14)
        Me.lblBldgName.TabIndex = 0
        Me.lblBldgName.Text = "Building Name:"
        '
        'pnlRater
        '
        Me.pnlRater.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRater.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRater.Controls.Add(Me.LabelAuditorNumber)
        Me.pnlRater.Controls.Add(Me.txtAuditorNumber)
        Me.pnlRater.Controls.Add(Me.ctlAuditor)
        Me.pnlRater.Controls.Add(Me.ButtonSaveRaterToDefaults)
        Me.pnlRater.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRater.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.pnlRater, "audit-auditor-info")
        Me.HelpProvider1.SetHelpNavigator(Me.pnlRater, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.pnlRater.Location = New System.Drawing.Point(4, 177)
        Me.pnlRater.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlRater.Name = "pnlRater"
        Me.pnlRater.Padding = New System.Windows.Forms.Padding(0)
        Me.pnlRater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.pnlRater, True)
        Me.pnlRater.Size = New System.Drawing.Size(488, 308)
        Me.pnlRater.TabIndex = 1
        Me.pnlRater.TabStop = False
        Me.pnlRater.Tag = ""
        Me.pnlRater.Text = "Auditor Information"
        '
        'LabelAuditorNumber
        '
        Me.LabelAuditorNumber.AutoSize = True
        Me.LabelAuditorNumber.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAuditorNumber.Location = New System.Drawing.Point(12, 270)
        Me.LabelAuditorNumber.Name = "LabelAuditorNumber"
        Me.LabelAuditorNumber.Size = New System.Drawing.Size(108, 14)
        Me.LabelAuditorNumber.TabIndex = 1
        Me.LabelAuditorNumber.Text = "CEA/CEM Number:"
        '
        'txtAuditorNumber
        '
        Me.txtAuditorNumber.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuditorNumber.Location = New System.Drawing.Point(127, 266)
        Me.txtAuditorNumber.Name = "txtAuditorNumber"
        Me.txtAuditorNumber.Size = New System.Drawing.Size(122, 22)
        Me.txtAuditorNumber.TabIndex = 2
        '
        'ctlAuditor
        '
        Me.ctlAuditor.AutoSize = True
        Me.ctlAuditor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ctlAuditor.DefaultHelpTopic = "audit-auditor-info"
        Me.ctlAuditor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.ctlAuditor, "audit-auditor-info")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlAuditor, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlAuditor.Location = New System.Drawing.Point(13, 30)
        Me.ctlAuditor.Name = "ctlAuditor"
        Me.ctlAuditor.NameEnabled = True
        Me.ctlAuditor.NameRequired = False
        Me.ctlAuditor.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.HelpProvider1.SetShowHelp(Me.ctlAuditor, True)
        Me.ctlAuditor.Size = New System.Drawing.Size(468, 231)
        Me.ctlAuditor.TabIndex = 0
        Me.ToolTipHints.SetToolTip(Me.ctlAuditor, "Enter Name and Address Information for the Auditor.")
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
        Me.HelpProvider1.SetHelpKeyword(Me.ButtonSaveRaterToDefaults, "audit-auditor-info")
        Me.HelpProvider1.SetHelpNavigator(Me.ButtonSaveRaterToDefaults, System.Windows.Forms.HelpNavigator.Topic)
        Me.ButtonSaveRaterToDefaults.Location = New System.Drawing.Point(390, -1)
        Me.ButtonSaveRaterToDefaults.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonSaveRaterToDefaults.Name = "ButtonSaveRaterToDefaults"
        Me.ButtonSaveRaterToDefaults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.ButtonSaveRaterToDefaults, True)
        Me.ButtonSaveRaterToDefaults.Size = New System.Drawing.Size(94, 24)
        Me.ButtonSaveRaterToDefaults.TabIndex = 3
        Me.ButtonSaveRaterToDefaults.TabStop = False
        Me.ButtonSaveRaterToDefaults.Text = "Set as Default"
        Me.ButtonSaveRaterToDefaults.UseVisualStyleBackColor = False
        '
        'fraRatingInfo
        '
        Me.fraRatingInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraRatingInfo.BackColor = System.Drawing.SystemColors.Control
        Me.fraRatingInfo.Controls.Add(Me.txtARISLocationID)
        Me.fraRatingInfo.Controls.Add(Me.Label15)
        Me.fraRatingInfo.Controls.Add(Me.DateTimePickerAuditDate)
        Me.fraRatingInfo.Controls.Add(Me.cboAuditType)
        Me.fraRatingInfo.Controls.Add(Me.txtID)
        Me.fraRatingInfo.Controls.Add(Me.Label39)
        Me.fraRatingInfo.Controls.Add(Me.Label40)
        Me.fraRatingInfo.Controls.Add(Me.Label42)
        Me.fraRatingInfo.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRatingInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraRatingInfo.Location = New System.Drawing.Point(3, 4)
        Me.fraRatingInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.fraRatingInfo.Name = "fraRatingInfo"
        Me.fraRatingInfo.Padding = New System.Windows.Forms.Padding(0)
        Me.fraRatingInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraRatingInfo.Size = New System.Drawing.Size(488, 164)
        Me.fraRatingInfo.TabIndex = 0
        Me.fraRatingInfo.TabStop = False
        Me.fraRatingInfo.Text = "Audit Information"
        '
        'txtARISLocationID
        '
        Me.txtARISLocationID.AllowDecimal = True
        Me.txtARISLocationID.AllowNegative = True
        Me.txtARISLocationID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARISLocationID.FormatString = ""
        Me.txtARISLocationID.Location = New System.Drawing.Point(109, 128)
        Me.txtARISLocationID.Name = "txtARISLocationID"
        Me.txtARISLocationID.Size = New System.Drawing.Size(229, 22)
        Me.txtARISLocationID.TabIndex = 8
        Me.txtARISLocationID.Text = "0"
        Me.txtARISLocationID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtARISLocationID.Value = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(4, 131)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(103, 14)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "ARIS Location ID:"
        '
        'DateTimePickerAuditDate
        '
        Me.DateTimePickerAuditDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerAuditDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.HelpProvider1.SetHelpKeyword(Me.DateTimePickerAuditDate, "audit-auditor-info")
        Me.HelpProvider1.SetHelpNavigator(Me.DateTimePickerAuditDate, System.Windows.Forms.HelpNavigator.Topic)
        Me.DateTimePickerAuditDate.Location = New System.Drawing.Point(109, 66)
        Me.DateTimePickerAuditDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePickerAuditDate.Name = "DateTimePickerAuditDate"
        Me.HelpProvider1.SetShowHelp(Me.DateTimePickerAuditDate, True)
        Me.DateTimePickerAuditDate.Size = New System.Drawing.Size(129, 22)
        Me.DateTimePickerAuditDate.TabIndex = 3
        '
        'cboAuditType
        '
        Me.cboAuditType.BackColor = System.Drawing.SystemColors.Window
        Me.cboAuditType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAuditType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAuditType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAuditType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.cboAuditType, "audit-auditor-info")
        Me.HelpProvider1.SetHelpNavigator(Me.cboAuditType, System.Windows.Forms.HelpNavigator.Topic)
        Me.cboAuditType.Location = New System.Drawing.Point(109, 34)
        Me.cboAuditType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAuditType.Name = "cboAuditType"
        Me.cboAuditType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.cboAuditType, True)
        Me.cboAuditType.Size = New System.Drawing.Size(273, 22)
        Me.cboAuditType.TabIndex = 1
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtID, "audit-auditor-info")
        Me.HelpProvider1.SetHelpNavigator(Me.txtID, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtID.Location = New System.Drawing.Point(109, 97)
        Me.txtID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtID.MaxLength = 0
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.txtID, True)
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
        Me.Label39.Location = New System.Drawing.Point(4, 37)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(72, 14)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Audit &Type:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label40.Location = New System.Drawing.Point(5, 100)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(69, 14)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Audit ID #:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label42.Location = New System.Drawing.Point(4, 70)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(70, 14)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "&Audit Date:"
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.SplitContainerGeneral)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 36)
        Me.tabGeneral.Margin = New System.Windows.Forms.Padding(4)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(4)
        Me.tabGeneral.Size = New System.Drawing.Size(994, 612)
        Me.tabGeneral.TabIndex = 1
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'SplitContainerGeneral
        '
        Me.SplitContainerGeneral.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainerGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerGeneral.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerGeneral.Location = New System.Drawing.Point(4, 4)
        Me.SplitContainerGeneral.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerGeneral.Name = "SplitContainerGeneral"
        '
        'SplitContainerGeneral.Panel1
        '
        Me.SplitContainerGeneral.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerGeneral.Panel1.Controls.Add(Me.ctlBldgSpaceList)
        '
        'SplitContainerGeneral.Panel2
        '
        Me.SplitContainerGeneral.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerGeneral.Panel2.Controls.Add(Me.ImageLinkListControl1)
        Me.SplitContainerGeneral.Panel2.Controls.Add(Me.fraHouseType)
        Me.SplitContainerGeneral.Panel2.Controls.Add(Me.tabNotes)
        Me.SplitContainerGeneral.Size = New System.Drawing.Size(986, 604)
        Me.SplitContainerGeneral.SplitterDistance = 490
        Me.SplitContainerGeneral.SplitterWidth = 1
        Me.SplitContainerGeneral.TabIndex = 0
        '
        'ctlBldgSpaceList
        '
        Me.ctlBldgSpaceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlBldgSpaceList.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.ctlBldgSpaceList, "bldg-spaces")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlBldgSpaceList, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlBldgSpaceList.Location = New System.Drawing.Point(0, 0)
        Me.ctlBldgSpaceList.Name = "ctlBldgSpaceList"
        Me.ctlBldgSpaceList.ScheduleList = Nothing
        Me.HelpProvider1.SetShowHelp(Me.ctlBldgSpaceList, True)
        Me.ctlBldgSpaceList.Size = New System.Drawing.Size(490, 604)
        Me.ctlBldgSpaceList.TabIndex = 0
        '
        'ImageLinkListControl1
        '
        Me.ImageLinkListControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageLinkListControl1.AutoSize = True
        Me.HelpProvider1.SetHelpKeyword(Me.ImageLinkListControl1, "images-dup")
        Me.HelpProvider1.SetHelpNavigator(Me.ImageLinkListControl1, System.Windows.Forms.HelpNavigator.Topic)
        Me.ImageLinkListControl1.Location = New System.Drawing.Point(4, 316)
        Me.ImageLinkListControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.ImageLinkListControl1.Name = "ImageLinkListControl1"
        Me.HelpProvider1.SetShowHelp(Me.ImageLinkListControl1, True)
        Me.ImageLinkListControl1.Size = New System.Drawing.Size(488, 281)
        Me.ImageLinkListControl1.TabIndex = 2
        '
        'fraHouseType
        '
        Me.fraHouseType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraHouseType.BackColor = System.Drawing.SystemColors.Control
        Me.fraHouseType.Controls.Add(Me.BldgInfoFlowLayoutPanel)
        Me.fraHouseType.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHouseType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraHouseType.Location = New System.Drawing.Point(4, 4)
        Me.fraHouseType.Margin = New System.Windows.Forms.Padding(4)
        Me.fraHouseType.Name = "fraHouseType"
        Me.fraHouseType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraHouseType.Size = New System.Drawing.Size(491, 164)
        Me.fraHouseType.TabIndex = 0
        Me.fraHouseType.TabStop = False
        Me.fraHouseType.Text = "Additional Building Info"
        '
        'BldgInfoFlowLayoutPanel
        '
        Me.BldgInfoFlowLayoutPanel.Controls.Add(Me.Panel2)
        Me.BldgInfoFlowLayoutPanel.Controls.Add(Me.PanelLastRemodel)
        Me.BldgInfoFlowLayoutPanel.Controls.Add(Me.PanelYearBuilt)
        Me.BldgInfoFlowLayoutPanel.Controls.Add(Me.PanelNumLivingUnits)
        Me.BldgInfoFlowLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BldgInfoFlowLayoutPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.BldgInfoFlowLayoutPanel.Location = New System.Drawing.Point(3, 20)
        Me.BldgInfoFlowLayoutPanel.Name = "BldgInfoFlowLayoutPanel"
        Me.BldgInfoFlowLayoutPanel.Size = New System.Drawing.Size(485, 141)
        Me.BldgInfoFlowLayoutPanel.TabIndex = 0
        Me.BldgInfoFlowLayoutPanel.WrapContents = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DescribBuildingTypeTextBox)
        Me.Panel2.Controls.Add(Me.DescribeBuildingTypeLabel)
        Me.Panel2.Controls.Add(Me.LabelBuildingType)
        Me.Panel2.Controls.Add(Me.BuildingTypeComboBox)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(481, 35)
        Me.Panel2.TabIndex = 0
        '
        'DescribBuildingTypeTextBox
        '
        Me.DescribBuildingTypeTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.DescribBuildingTypeTextBox, "bldg-type")
        Me.HelpProvider1.SetHelpNavigator(Me.DescribBuildingTypeTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.DescribBuildingTypeTextBox.Location = New System.Drawing.Point(300, 8)
        Me.DescribBuildingTypeTextBox.Name = "DescribBuildingTypeTextBox"
        Me.HelpProvider1.SetShowHelp(Me.DescribBuildingTypeTextBox, True)
        Me.DescribBuildingTypeTextBox.Size = New System.Drawing.Size(160, 22)
        Me.DescribBuildingTypeTextBox.TabIndex = 3
        '
        'DescribeBuildingTypeLabel
        '
        Me.DescribeBuildingTypeLabel.AutoSize = True
        Me.DescribeBuildingTypeLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescribeBuildingTypeLabel.Location = New System.Drawing.Point(237, 11)
        Me.DescribeBuildingTypeLabel.Name = "DescribeBuildingTypeLabel"
        Me.DescribeBuildingTypeLabel.Size = New System.Drawing.Size(57, 14)
        Me.DescribeBuildingTypeLabel.TabIndex = 2
        Me.DescribeBuildingTypeLabel.Text = "Describe:"
        '
        'LabelBuildingType
        '
        Me.LabelBuildingType.AutoSize = True
        Me.LabelBuildingType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBuildingType.Location = New System.Drawing.Point(0, 11)
        Me.LabelBuildingType.Name = "LabelBuildingType"
        Me.LabelBuildingType.Size = New System.Drawing.Size(84, 14)
        Me.LabelBuildingType.TabIndex = 1
        Me.LabelBuildingType.Text = "Building Type:"
        '
        'BuildingTypeComboBox
        '
        Me.BuildingTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BuildingTypeComboBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuildingTypeComboBox.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.BuildingTypeComboBox, "bldg-type")
        Me.HelpProvider1.SetHelpNavigator(Me.BuildingTypeComboBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.BuildingTypeComboBox.Location = New System.Drawing.Point(90, 8)
        Me.BuildingTypeComboBox.Name = "BuildingTypeComboBox"
        Me.HelpProvider1.SetShowHelp(Me.BuildingTypeComboBox, True)
        Me.BuildingTypeComboBox.Size = New System.Drawing.Size(141, 22)
        Me.BuildingTypeComboBox.TabIndex = 1
        '
        'PanelLastRemodel
        '
        Me.PanelLastRemodel.AutoSize = True
        Me.PanelLastRemodel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelLastRemodel.Controls.Add(Me.YearLastRemodelNumeric)
        Me.PanelLastRemodel.Controls.Add(Me.LabelYearLastRemodel)
        Me.PanelLastRemodel.Location = New System.Drawing.Point(0, 41)
        Me.PanelLastRemodel.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelLastRemodel.Name = "PanelLastRemodel"
        Me.PanelLastRemodel.Size = New System.Drawing.Size(267, 33)
        Me.PanelLastRemodel.TabIndex = 1
        '
        'YearLastRemodelNumeric
        '
        Me.YearLastRemodelNumeric.AllowDecimal = False
        Me.YearLastRemodelNumeric.AllowNegative = False
        Me.YearLastRemodelNumeric.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearLastRemodelNumeric.FormatString = "####"
        Me.HelpProvider1.SetHelpKeyword(Me.YearLastRemodelNumeric, "year-built-wind-shielding")
        Me.HelpProvider1.SetHelpNavigator(Me.YearLastRemodelNumeric, System.Windows.Forms.HelpNavigator.Topic)
        Me.YearLastRemodelNumeric.Location = New System.Drawing.Point(169, 7)
        Me.YearLastRemodelNumeric.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.YearLastRemodelNumeric.Name = "YearLastRemodelNumeric"
        Me.HelpProvider1.SetShowHelp(Me.YearLastRemodelNumeric, True)
        Me.YearLastRemodelNumeric.Size = New System.Drawing.Size(73, 22)
        Me.YearLastRemodelNumeric.TabIndex = 1
        Me.YearLastRemodelNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.YearLastRemodelNumeric.Value = 0
        '
        'LabelYearLastRemodel
        '
        Me.LabelYearLastRemodel.AutoSize = True
        Me.LabelYearLastRemodel.BackColor = System.Drawing.Color.Transparent
        Me.LabelYearLastRemodel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelYearLastRemodel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelYearLastRemodel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelYearLastRemodel.Location = New System.Drawing.Point(1, 10)
        Me.LabelYearLastRemodel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelYearLastRemodel.Name = "LabelYearLastRemodel"
        Me.LabelYearLastRemodel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelYearLastRemodel.Size = New System.Drawing.Size(161, 14)
        Me.LabelYearLastRemodel.TabIndex = 0
        Me.LabelYearLastRemodel.Text = "Year of Last Major Remodel:"
        '
        'PanelYearBuilt
        '
        Me.PanelYearBuilt.AutoSize = True
        Me.PanelYearBuilt.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelYearBuilt.Controls.Add(Me.NumericTextBoxYearBuilt)
        Me.PanelYearBuilt.Controls.Add(Me.LabelYearBuilt)
        Me.PanelYearBuilt.Location = New System.Drawing.Point(0, 74)
        Me.PanelYearBuilt.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelYearBuilt.Name = "PanelYearBuilt"
        Me.PanelYearBuilt.Size = New System.Drawing.Size(231, 32)
        Me.PanelYearBuilt.TabIndex = 1
        '
        'NumericTextBoxYearBuilt
        '
        Me.NumericTextBoxYearBuilt.AllowDecimal = False
        Me.NumericTextBoxYearBuilt.AllowNegative = False
        Me.NumericTextBoxYearBuilt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxYearBuilt.FormatString = "####"
        Me.HelpProvider1.SetHelpKeyword(Me.NumericTextBoxYearBuilt, "year-built-wind-shielding")
        Me.HelpProvider1.SetHelpNavigator(Me.NumericTextBoxYearBuilt, System.Windows.Forms.HelpNavigator.Topic)
        Me.NumericTextBoxYearBuilt.Location = New System.Drawing.Point(135, 6)
        Me.NumericTextBoxYearBuilt.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.NumericTextBoxYearBuilt.Name = "NumericTextBoxYearBuilt"
        Me.HelpProvider1.SetShowHelp(Me.NumericTextBoxYearBuilt, True)
        Me.NumericTextBoxYearBuilt.Size = New System.Drawing.Size(71, 22)
        Me.NumericTextBoxYearBuilt.TabIndex = 0
        Me.NumericTextBoxYearBuilt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxYearBuilt.Value = 0
        '
        'LabelYearBuilt
        '
        Me.LabelYearBuilt.AutoSize = True
        Me.LabelYearBuilt.BackColor = System.Drawing.Color.Transparent
        Me.LabelYearBuilt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelYearBuilt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelYearBuilt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelYearBuilt.Location = New System.Drawing.Point(1, 9)
        Me.LabelYearBuilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelYearBuilt.Name = "LabelYearBuilt"
        Me.LabelYearBuilt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelYearBuilt.Size = New System.Drawing.Size(111, 14)
        Me.LabelYearBuilt.TabIndex = 0
        Me.LabelYearBuilt.Text = "&Year Built, 4 Digits:"
        '
        'PanelNumLivingUnits
        '
        Me.PanelNumLivingUnits.AutoSize = True
        Me.PanelNumLivingUnits.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelNumLivingUnits.Controls.Add(Me.NumericTextBoxLivingUnits)
        Me.PanelNumLivingUnits.Controls.Add(Me.LabelLivingUnits)
        Me.PanelNumLivingUnits.Location = New System.Drawing.Point(0, 106)
        Me.PanelNumLivingUnits.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelNumLivingUnits.Name = "PanelNumLivingUnits"
        Me.PanelNumLivingUnits.Size = New System.Drawing.Size(360, 32)
        Me.PanelNumLivingUnits.TabIndex = 2
        '
        'NumericTextBoxLivingUnits
        '
        Me.NumericTextBoxLivingUnits.AllowDecimal = False
        Me.NumericTextBoxLivingUnits.AllowNegative = False
        Me.NumericTextBoxLivingUnits.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxLivingUnits.FormatString = ""
        Me.HelpProvider1.SetHelpKeyword(Me.NumericTextBoxLivingUnits, "addl-bldg-details")
        Me.HelpProvider1.SetHelpNavigator(Me.NumericTextBoxLivingUnits, System.Windows.Forms.HelpNavigator.Topic)
        Me.NumericTextBoxLivingUnits.Location = New System.Drawing.Point(260, 6)
        Me.NumericTextBoxLivingUnits.Margin = New System.Windows.Forms.Padding(4, 4, 25, 4)
        Me.NumericTextBoxLivingUnits.Name = "NumericTextBoxLivingUnits"
        Me.HelpProvider1.SetShowHelp(Me.NumericTextBoxLivingUnits, True)
        Me.NumericTextBoxLivingUnits.Size = New System.Drawing.Size(75, 22)
        Me.NumericTextBoxLivingUnits.TabIndex = 1
        Me.NumericTextBoxLivingUnits.Text = "0"
        Me.NumericTextBoxLivingUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxLivingUnits.Value = 0
        '
        'LabelLivingUnits
        '
        Me.LabelLivingUnits.AutoSize = True
        Me.LabelLivingUnits.BackColor = System.Drawing.Color.Transparent
        Me.LabelLivingUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelLivingUnits.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLivingUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelLivingUnits.Location = New System.Drawing.Point(1, 9)
        Me.LabelLivingUnits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLivingUnits.Name = "LabelLivingUnits"
        Me.LabelLivingUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelLivingUnits.Size = New System.Drawing.Size(253, 14)
        Me.LabelLivingUnits.TabIndex = 0
        Me.LabelLivingUnits.Text = "Number of Residential Living Units in Building:"
        '
        'tabNotes
        '
        Me.tabNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabNotes.ContextMenuStrip = Me.ContextMenuStripRichTextBox
        Me.tabNotes.Controls.Add(Me.AHFCnotesTabPage)
        Me.tabNotes.Controls.Add(Me.BldgOwnerNotesTabPage)
        Me.tabNotes.Controls.Add(Me.GeneralBoilerplateTabPage)
        Me.tabNotes.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.tabNotes, "notes-to-solnoria-owner")
        Me.HelpProvider1.SetHelpNavigator(Me.tabNotes, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabNotes.Location = New System.Drawing.Point(4, 176)
        Me.tabNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.tabNotes, True)
        Me.tabNotes.Size = New System.Drawing.Size(487, 136)
        Me.tabNotes.TabIndex = 1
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
        'AHFCnotesTabPage
        '
        Me.AHFCnotesTabPage.Controls.Add(Me.RichTextBoxSOLNORIANotes)
        Me.HelpProvider1.SetHelpKeyword(Me.AHFCnotesTabPage, "notes-to-solnoria-owner")
        Me.HelpProvider1.SetHelpNavigator(Me.AHFCnotesTabPage, System.Windows.Forms.HelpNavigator.Topic)
        Me.AHFCnotesTabPage.Location = New System.Drawing.Point(4, 26)
        Me.AHFCnotesTabPage.Margin = New System.Windows.Forms.Padding(4)
        Me.AHFCnotesTabPage.Name = "AHFCnotesTabPage"
        Me.AHFCnotesTabPage.Padding = New System.Windows.Forms.Padding(4)
        Me.HelpProvider1.SetShowHelp(Me.AHFCnotesTabPage, True)
        Me.AHFCnotesTabPage.Size = New System.Drawing.Size(479, 106)
        Me.AHFCnotesTabPage.TabIndex = 0
        Me.AHFCnotesTabPage.Text = "Notes to SOLNORIA"
        Me.AHFCnotesTabPage.UseVisualStyleBackColor = True
        '
        'RichTextBoxSOLNORIANotes
        '
        Me.RichTextBoxSOLNORIANotes.ContextMenuStrip = Me.ContextMenuStripRichTextBox
        Me.RichTextBoxSOLNORIANotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxSOLNORIANotes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.RichTextBoxSOLNORIANotes, "notes-to-solnoria-owner")
        Me.HelpProvider1.SetHelpNavigator(Me.RichTextBoxSOLNORIANotes, System.Windows.Forms.HelpNavigator.Topic)
        Me.RichTextBoxSOLNORIANotes.Location = New System.Drawing.Point(4, 4)
        Me.RichTextBoxSOLNORIANotes.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBoxSOLNORIANotes.Name = "RichTextBoxSOLNORIANotes"
        Me.HelpProvider1.SetShowHelp(Me.RichTextBoxSOLNORIANotes, True)
        Me.RichTextBoxSOLNORIANotes.Size = New System.Drawing.Size(471, 98)
        Me.RichTextBoxSOLNORIANotes.TabIndex = 0
        Me.RichTextBoxSOLNORIANotes.Text = ""
        '
        'BldgOwnerNotesTabPage
        '
        Me.BldgOwnerNotesTabPage.Controls.Add(Me.RichTextBoxOwnerNotes)
        Me.HelpProvider1.SetHelpKeyword(Me.BldgOwnerNotesTabPage, "notes-to-solnoria-owner")
        Me.HelpProvider1.SetHelpNavigator(Me.BldgOwnerNotesTabPage, System.Windows.Forms.HelpNavigator.Topic)
        Me.BldgOwnerNotesTabPage.Location = New System.Drawing.Point(4, 26)
        Me.BldgOwnerNotesTabPage.Margin = New System.Windows.Forms.Padding(4)
        Me.BldgOwnerNotesTabPage.Name = "BldgOwnerNotesTabPage"
        Me.BldgOwnerNotesTabPage.Padding = New System.Windows.Forms.Padding(4)
        Me.HelpProvider1.SetShowHelp(Me.BldgOwnerNotesTabPage, True)
        Me.BldgOwnerNotesTabPage.Size = New System.Drawing.Size(479, 106)
        Me.BldgOwnerNotesTabPage.TabIndex = 1
        Me.BldgOwnerNotesTabPage.Text = "Notes to Building Owner"
        Me.BldgOwnerNotesTabPage.UseVisualStyleBackColor = True
        '
        'RichTextBoxOwnerNotes
        '
        Me.RichTextBoxOwnerNotes.ContextMenuStrip = Me.ContextMenuStripRichTextBox
        Me.RichTextBoxOwnerNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxOwnerNotes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.RichTextBoxOwnerNotes, "notes-to-solnoria-owner")
        Me.HelpProvider1.SetHelpNavigator(Me.RichTextBoxOwnerNotes, System.Windows.Forms.HelpNavigator.Topic)
        Me.RichTextBoxOwnerNotes.Location = New System.Drawing.Point(4, 4)
        Me.RichTextBoxOwnerNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBoxOwnerNotes.Name = "RichTextBoxOwnerNotes"
        Me.HelpProvider1.SetShowHelp(Me.RichTextBoxOwnerNotes, True)
        Me.RichTextBoxOwnerNotes.Size = New System.Drawing.Size(471, 98)
        Me.RichTextBoxOwnerNotes.TabIndex = 37
        Me.RichTextBoxOwnerNotes.Text = ""
        '
        'GeneralBoilerplateTabPage
        '
        Me.GeneralBoilerplateTabPage.Controls.Add(Me.BoilerplateSelectionControlGeneral)
        Me.GeneralBoilerplateTabPage.Location = New System.Drawing.Point(4, 26)
        Me.GeneralBoilerplateTabPage.Margin = New System.Windows.Forms.Padding(4)
        Me.GeneralBoilerplateTabPage.Name = "GeneralBoilerplateTabPage"
        Me.GeneralBoilerplateTabPage.Padding = New System.Windows.Forms.Padding(4)
        Me.GeneralBoilerplateTabPage.Size = New System.Drawing.Size(479, 106)
        Me.GeneralBoilerplateTabPage.TabIndex = 2
        Me.GeneralBoilerplateTabPage.Text = "Boilerplate Selections"
        Me.GeneralBoilerplateTabPage.UseVisualStyleBackColor = True
        '
        'BoilerplateSelectionControlGeneral
        '
        Me.BoilerplateSelectionControlGeneral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoilerplateSelectionControlGeneral.Category = "misc"
        Me.BoilerplateSelectionControlGeneral.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoilerplateSelectionControlGeneral.Location = New System.Drawing.Point(5, 10)
        Me.BoilerplateSelectionControlGeneral.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.BoilerplateSelectionControlGeneral.Name = "BoilerplateSelectionControlGeneral"
        Me.BoilerplateSelectionControlGeneral.SelectedBoilerplate = Nothing
        Me.BoilerplateSelectionControlGeneral.Size = New System.Drawing.Size(469, 90)
        Me.BoilerplateSelectionControlGeneral.TabIndex = 0
        '
        'TabShell
        '
        Me.TabShell.Controls.Add(Me.PanelShellComponentsList)
        Me.TabShell.Controls.Add(Me.PanelShellInputs)
        Me.TabShell.Controls.Add(Me.PanelShellComponentsListPlaceholder)
        Me.TabShell.Controls.Add(Me.ImprovementInputsControlShellComponent)
        Me.TabShell.Location = New System.Drawing.Point(4, 36)
        Me.TabShell.Margin = New System.Windows.Forms.Padding(4)
        Me.TabShell.Name = "TabShell"
        Me.TabShell.Padding = New System.Windows.Forms.Padding(4)
        Me.TabShell.Size = New System.Drawing.Size(994, 612)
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
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonAddGarage)
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonDeleteComponent)
        Me.PanelShellComponentsList.Controls.Add(Me.DataGridViewShellComponentsByCategory)
        Me.PanelShellComponentsList.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelShellComponentsList.Location = New System.Drawing.Point(0, 0)
        Me.PanelShellComponentsList.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellComponentsList.Name = "PanelShellComponentsList"
        Me.PanelShellComponentsList.Size = New System.Drawing.Size(481, 381)
        Me.PanelShellComponentsList.TabIndex = 213
        '
        'ButtonAddNewShellComponent
        '
        Me.ButtonAddNewShellComponent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddNewShellComponent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddNewShellComponent.Location = New System.Drawing.Point(0, 341)
        Me.ButtonAddNewShellComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddNewShellComponent.Name = "ButtonAddNewShellComponent"
        Me.ButtonAddNewShellComponent.Size = New System.Drawing.Size(149, 36)
        Me.ButtonAddNewShellComponent.TabIndex = 1
        Me.ButtonAddNewShellComponent.Text = "Add &Component..."
        Me.ButtonAddNewShellComponent.UseVisualStyleBackColor = True
        '
        'ButtonAddGarage
        '
        Me.ButtonAddGarage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddGarage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddGarage.Location = New System.Drawing.Point(157, 341)
        Me.ButtonAddGarage.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddGarage.Name = "ButtonAddGarage"
        Me.ButtonAddGarage.Size = New System.Drawing.Size(117, 36)
        Me.ButtonAddGarage.TabIndex = 2
        Me.ButtonAddGarage.Text = "Add &Garage..."
        Me.ButtonAddGarage.UseVisualStyleBackColor = True
        '
        'ButtonDeleteComponent
        '
        Me.ButtonDeleteComponent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteComponent.CausesValidation = False
        Me.ButtonDeleteComponent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteComponent.Location = New System.Drawing.Point(339, 341)
        Me.ButtonDeleteComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDeleteComponent.Name = "ButtonDeleteComponent"
        Me.ButtonDeleteComponent.Size = New System.Drawing.Size(141, 36)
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
        Me.DataGridViewShellComponentsByCategory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnID, Me.ColumnCategory, Me.ColumnComponentType, Me.ColumnComponentName, Me.ColumnRValue, Me.ColumnArea})
        Me.DataGridViewShellComponentsByCategory.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewShellComponentsByCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewShellComponentsByCategory.MultiSelect = False
        Me.DataGridViewShellComponentsByCategory.Name = "DataGridViewShellComponentsByCategory"
        Me.DataGridViewShellComponentsByCategory.ReadOnly = True
        Me.DataGridViewShellComponentsByCategory.RowHeadersVisible = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewShellComponentsByCategory.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewShellComponentsByCategory.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewShellComponentsByCategory.RowTemplate.Height = 24
        Me.DataGridViewShellComponentsByCategory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewShellComponentsByCategory.Size = New System.Drawing.Size(481, 332)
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
        'ColumnCategory
        '
        Me.ColumnCategory.HeaderText = "Category"
        Me.ColumnCategory.Name = "ColumnCategory"
        Me.ColumnCategory.ReadOnly = True
        Me.ColumnCategory.Visible = False
        Me.ColumnCategory.Width = 55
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N1"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.ColumnRValue.DefaultCellStyle = DataGridViewCellStyle16
        Me.ColumnRValue.HeaderText = "R-Value"
        Me.ColumnRValue.Name = "ColumnRValue"
        Me.ColumnRValue.ReadOnly = True
        Me.ColumnRValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnRValue.Width = 60
        '
        'ColumnArea
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N0"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.ColumnArea.DefaultCellStyle = DataGridViewCellStyle15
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
        Me.PanelShellInputs.Location = New System.Drawing.Point(489, 0)
        Me.PanelShellInputs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellInputs.Name = "PanelShellInputs"
        Me.PanelShellInputs.Size = New System.Drawing.Size(503, 605)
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
        Me.PanelShellComponentsListPlaceholder.Size = New System.Drawing.Size(481, 364)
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
        Me.ImprovementInputsControlShellComponent.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprovementInputsControlShellComponent.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlShellComponent.Location = New System.Drawing.Point(0, 389)
        Me.ImprovementInputsControlShellComponent.LocationProvider = Nothing
        Me.ImprovementInputsControlShellComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ImprovementInputsControlShellComponent.MinimumSize = New System.Drawing.Size(299, 140)
        Me.ImprovementInputsControlShellComponent.Name = "ImprovementInputsControlShellComponent"
        Me.ImprovementInputsControlShellComponent.SelectedIndex = -1
        Me.ImprovementInputsControlShellComponent.Size = New System.Drawing.Size(481, 216)
        Me.ImprovementInputsControlShellComponent.TabIndex = 0
        Me.ImprovementInputsControlShellComponent.ValueMember = ""
        '
        'TabHeater
        '
        Me.TabHeater.Controls.Add(Me.HVACexistRetroTabControl)
        Me.TabHeater.Location = New System.Drawing.Point(4, 36)
        Me.TabHeater.Margin = New System.Windows.Forms.Padding(4)
        Me.TabHeater.Name = "TabHeater"
        Me.TabHeater.Padding = New System.Windows.Forms.Padding(4)
        Me.TabHeater.Size = New System.Drawing.Size(994, 612)
        Me.TabHeater.TabIndex = 4
        Me.TabHeater.Text = "Heating/Cooling"
        Me.TabHeater.UseVisualStyleBackColor = True
        '
        'HVACexistRetroTabControl
        '
        Me.HVACexistRetroTabControl.Controls.Add(Me.HVACexistingPage)
        Me.HVACexistRetroTabControl.Controls.Add(Me.HVACretrofitPage)
        Me.HVACexistRetroTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HVACexistRetroTabControl.Location = New System.Drawing.Point(4, 4)
        Me.HVACexistRetroTabControl.Name = "HVACexistRetroTabControl"
        Me.HVACexistRetroTabControl.SelectedIndex = 0
        Me.HVACexistRetroTabControl.Size = New System.Drawing.Size(986, 604)
        Me.HVACexistRetroTabControl.TabIndex = 0
        '
        'HVACexistingPage
        '
        Me.HVACexistingPage.BackColor = System.Drawing.SystemColors.Control
        Me.HVACexistingPage.Controls.Add(Me.SplitContainerHeatCool)
        Me.HVACexistingPage.Location = New System.Drawing.Point(4, 27)
        Me.HVACexistingPage.Name = "HVACexistingPage"
        Me.HVACexistingPage.Padding = New System.Windows.Forms.Padding(3)
        Me.HVACexistingPage.Size = New System.Drawing.Size(978, 573)
        Me.HVACexistingPage.TabIndex = 0
        Me.HVACexistingPage.Text = "Existing"
        '
        'SplitContainerHeatCool
        '
        Me.SplitContainerHeatCool.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerHeatCool.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainerHeatCool.Name = "SplitContainerHeatCool"
        '
        'SplitContainerHeatCool.Panel1
        '
        Me.SplitContainerHeatCool.Panel1.Controls.Add(Me.HeatCoolTabControl)
        '
        'SplitContainerHeatCool.Panel2
        '
        Me.SplitContainerHeatCool.Panel2.Controls.Add(Me.DistDHWTabControl)
        Me.SplitContainerHeatCool.Size = New System.Drawing.Size(972, 567)
        Me.SplitContainerHeatCool.SplitterDistance = 474
        Me.SplitContainerHeatCool.TabIndex = 2
        '
        'HeatCoolTabControl
        '
        Me.HeatCoolTabControl.Controls.Add(Me.HeatingPlantPage)
        Me.HeatCoolTabControl.Controls.Add(Me.CoolingPlantPage)
        Me.HeatCoolTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeatCoolTabControl.Location = New System.Drawing.Point(0, 0)
        Me.HeatCoolTabControl.Name = "HeatCoolTabControl"
        Me.HeatCoolTabControl.SelectedIndex = 0
        Me.HeatCoolTabControl.Size = New System.Drawing.Size(474, 567)
        Me.HeatCoolTabControl.TabIndex = 0
        '
        'HeatingPlantPage
        '
        Me.HeatingPlantPage.BackColor = System.Drawing.Color.Transparent
        Me.HeatingPlantPage.Controls.Add(Me.ExistingHeatPlantListControl)
        Me.HeatingPlantPage.Location = New System.Drawing.Point(4, 27)
        Me.HeatingPlantPage.Name = "HeatingPlantPage"
        Me.HeatingPlantPage.Padding = New System.Windows.Forms.Padding(3)
        Me.HeatingPlantPage.Size = New System.Drawing.Size(466, 536)
        Me.HeatingPlantPage.TabIndex = 0
        Me.HeatingPlantPage.Text = "Heating Plants"
        Me.HeatingPlantPage.UseVisualStyleBackColor = True
        '
        'ExistingHeatPlantListControl
        '
        Me.ExistingHeatPlantListControl.BackColor = System.Drawing.SystemColors.Control
        Me.ExistingHeatPlantListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExistingHeatPlantListControl.HeatPlantList = Nothing
        Me.ExistingHeatPlantListControl.Location = New System.Drawing.Point(3, 3)
        Me.ExistingHeatPlantListControl.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.ExistingHeatPlantListControl.Name = "ExistingHeatPlantListControl"
        Me.ExistingHeatPlantListControl.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ExistingHeatPlantListControl.Size = New System.Drawing.Size(460, 530)
        Me.ExistingHeatPlantListControl.TabIndex = 1
        '
        'CoolingPlantPage
        '
        Me.CoolingPlantPage.BackColor = System.Drawing.SystemColors.Control
        Me.CoolingPlantPage.Controls.Add(Me.ExistingCoolingPlantListControl)
        Me.CoolingPlantPage.Controls.Add(Me.OSAcoolingPanel)
        Me.CoolingPlantPage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoolingPlantPage.Location = New System.Drawing.Point(4, 27)
        Me.CoolingPlantPage.Name = "CoolingPlantPage"
        Me.CoolingPlantPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CoolingPlantPage.Size = New System.Drawing.Size(466, 536)
        Me.CoolingPlantPage.TabIndex = 1
        Me.CoolingPlantPage.Text = "Cooling Plants"
        '
        'ExistingCoolingPlantListControl
        '
        Me.ExistingCoolingPlantListControl.CoolPlantList = Nothing
        Me.ExistingCoolingPlantListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExistingCoolingPlantListControl.Location = New System.Drawing.Point(3, 69)
        Me.ExistingCoolingPlantListControl.Margin = New System.Windows.Forms.Padding(4)
        Me.ExistingCoolingPlantListControl.Name = "ExistingCoolingPlantListControl"
        Me.ExistingCoolingPlantListControl.Size = New System.Drawing.Size(460, 464)
        Me.ExistingCoolingPlantListControl.TabIndex = 1
        '
        'OSAcoolingPanel
        '
        Me.OSAcoolingPanel.Controls.Add(Me.LabelOutsideAirCoolingCFMperF)
        Me.OSAcoolingPanel.Controls.Add(Me.ExistingOutsideAirCoolingNumeric)
        Me.OSAcoolingPanel.Controls.Add(Me.LabelSqFtFloorArea)
        Me.OSAcoolingPanel.Controls.Add(Me.Label4)
        Me.OSAcoolingPanel.Controls.Add(Me.Label3)
        Me.OSAcoolingPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.OSAcoolingPanel.Location = New System.Drawing.Point(3, 3)
        Me.OSAcoolingPanel.Name = "OSAcoolingPanel"
        Me.OSAcoolingPanel.Size = New System.Drawing.Size(460, 66)
        Me.OSAcoolingPanel.TabIndex = 0
        '
        'LabelOutsideAirCoolingCFMperF
        '
        Me.LabelOutsideAirCoolingCFMperF.AutoSize = True
        Me.LabelOutsideAirCoolingCFMperF.Location = New System.Drawing.Point(230, 42)
        Me.LabelOutsideAirCoolingCFMperF.Name = "LabelOutsideAirCoolingCFMperF"
        Me.LabelOutsideAirCoolingCFMperF.Size = New System.Drawing.Size(192, 14)
        Me.LabelOutsideAirCoolingCFMperF.TabIndex = 4
        Me.LabelOutsideAirCoolingCFMperF.Text = "CFM per square foot of Floor Area"
        '
        'ExistingOutsideAirCoolingNumeric
        '
        Me.ExistingOutsideAirCoolingNumeric.AllowDecimal = True
        Me.ExistingOutsideAirCoolingNumeric.AllowNegative = True
        Me.ExistingOutsideAirCoolingNumeric.FormatString = "0.00"
        Me.ExistingOutsideAirCoolingNumeric.Location = New System.Drawing.Point(169, 39)
        Me.ExistingOutsideAirCoolingNumeric.Name = "ExistingOutsideAirCoolingNumeric"
        Me.ExistingOutsideAirCoolingNumeric.Size = New System.Drawing.Size(56, 22)
        Me.ExistingOutsideAirCoolingNumeric.TabIndex = 3
        Me.ExistingOutsideAirCoolingNumeric.Text = "0.00"
        Me.ExistingOutsideAirCoolingNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ExistingOutsideAirCoolingNumeric.Value = 0
        '
        'LabelSqFtFloorArea
        '
        Me.LabelSqFtFloorArea.AutoSize = True
        Me.LabelSqFtFloorArea.Location = New System.Drawing.Point(5, 40)
        Me.LabelSqFtFloorArea.Name = "LabelSqFtFloorArea"
        Me.LabelSqFtFloorArea.Size = New System.Drawing.Size(148, 14)
        Me.LabelSqFtFloorArea.TabIndex = 2
        Me.LabelSqFtFloorArea.Text = "square foot of Floor Area:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(402, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Cycle or use of Windows, Enter the amount of Outside Air available per "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(408, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "If Outside Air is used for Cooling, either through a Mechanical Economizer"
        '
        'DistDHWTabControl
        '
        Me.DistDHWTabControl.Controls.Add(Me.DistributionTabPage)
        Me.DistDHWTabControl.Controls.Add(Me.DHWTabPage)
        Me.DistDHWTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DistDHWTabControl.Location = New System.Drawing.Point(0, 0)
        Me.DistDHWTabControl.Name = "DistDHWTabControl"
        Me.DistDHWTabControl.SelectedIndex = 0
        Me.DistDHWTabControl.Size = New System.Drawing.Size(494, 567)
        Me.DistDHWTabControl.TabIndex = 1
        '
        'DistributionTabPage
        '
        Me.DistributionTabPage.BackColor = System.Drawing.SystemColors.Control
        Me.DistributionTabPage.Controls.Add(Me.ExistingDistributionListControl)
        Me.DistributionTabPage.Location = New System.Drawing.Point(4, 27)
        Me.DistributionTabPage.Name = "DistributionTabPage"
        Me.DistributionTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.DistributionTabPage.Size = New System.Drawing.Size(486, 536)
        Me.DistributionTabPage.TabIndex = 0
        Me.DistributionTabPage.Text = "Space Htg/Cooling Distribution"
        '
        'ExistingDistributionListControl
        '
        Me.ExistingDistributionListControl.DistributionList = Nothing
        Me.ExistingDistributionListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExistingDistributionListControl.Location = New System.Drawing.Point(3, 3)
        Me.ExistingDistributionListControl.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.ExistingDistributionListControl.Name = "ExistingDistributionListControl"
        Me.ExistingDistributionListControl.ScheduleList = Nothing
        Me.ExistingDistributionListControl.Size = New System.Drawing.Size(480, 530)
        Me.ExistingDistributionListControl.TabIndex = 0
        '
        'DHWTabPage
        '
        Me.DHWTabPage.BackColor = System.Drawing.SystemColors.Control
        Me.DHWTabPage.Controls.Add(Me.ExistingDHWsystemControl)
        Me.DHWTabPage.Location = New System.Drawing.Point(4, 27)
        Me.DHWTabPage.Name = "DHWTabPage"
        Me.DHWTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.DHWTabPage.Size = New System.Drawing.Size(486, 536)
        Me.DHWTabPage.TabIndex = 1
        Me.DHWTabPage.Text = "Domestic Hot Water"
        '
        'ExistingDHWsystemControl
        '
        Me.ExistingDHWsystemControl.DefaultHelpTopic = "domestic-water-htg-sys"
        Me.ExistingDHWsystemControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExistingDHWsystemControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExistingDHWsystemControl.Location = New System.Drawing.Point(3, 3)
        Me.ExistingDHWsystemControl.Name = "ExistingDHWsystemControl"
        Me.ExistingDHWsystemControl.Size = New System.Drawing.Size(480, 530)
        Me.ExistingDHWsystemControl.TabIndex = 0
        '
        'HVACretrofitPage
        '
        Me.HVACretrofitPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.HVACretrofitPage.Controls.Add(Me.PanelHVACRetrofitInfo)
        Me.HVACretrofitPage.Controls.Add(Me.SplitContainerRetrofitHeatCool)
        Me.HVACretrofitPage.Location = New System.Drawing.Point(4, 27)
        Me.HVACretrofitPage.Name = "HVACretrofitPage"
        Me.HVACretrofitPage.Padding = New System.Windows.Forms.Padding(3)
        Me.HVACretrofitPage.Size = New System.Drawing.Size(978, 573)
        Me.HVACretrofitPage.TabIndex = 1
        Me.HVACretrofitPage.Text = "Retrofit"
        '
        'PanelHVACRetrofitInfo
        '
        Me.PanelHVACRetrofitInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.LabelHVAC_Life)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.NumericTextBoxHVAC_Life)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.LabelHVAC_Maintenance_Cost_Change)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.NumericTextBoxHVAC_Maintenance_Cost_Change)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.NumericTextBoxHVAC_Proposed_Cost)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.ExpandRetroHeatingCoolingDescrButton)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.LabelRetrofitDescriptionHeatingCooling)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.RetrofitDescriptionHeatingCoolingTextBox)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.LabelHVAC_Proposed_Cost)
        Me.PanelHVACRetrofitInfo.Controls.Add(Me.SameAsExistingCheckBox)
        Me.PanelHVACRetrofitInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelHVACRetrofitInfo.Location = New System.Drawing.Point(3, 3)
        Me.PanelHVACRetrofitInfo.Name = "PanelHVACRetrofitInfo"
        Me.PanelHVACRetrofitInfo.Size = New System.Drawing.Size(972, 34)
        Me.PanelHVACRetrofitInfo.TabIndex = 12
        '
        'LabelHVAC_Life
        '
        Me.LabelHVAC_Life.AutoSize = True
        Me.LabelHVAC_Life.Location = New System.Drawing.Point(290, 10)
        Me.LabelHVAC_Life.Name = "LabelHVAC_Life"
        Me.LabelHVAC_Life.Size = New System.Drawing.Size(30, 14)
        Me.LabelHVAC_Life.TabIndex = 13
        Me.LabelHVAC_Life.Text = "Life:"
        '
        'NumericTextBoxHVAC_Life
        '
        Me.NumericTextBoxHVAC_Life.AllowDecimal = False
        Me.NumericTextBoxHVAC_Life.AllowNegative = False
        Me.NumericTextBoxHVAC_Life.FormatString = ""
        Me.NumericTextBoxHVAC_Life.Location = New System.Drawing.Point(326, 7)
        Me.NumericTextBoxHVAC_Life.Name = "NumericTextBoxHVAC_Life"
        Me.NumericTextBoxHVAC_Life.Size = New System.Drawing.Size(34, 22)
        Me.NumericTextBoxHVAC_Life.TabIndex = 14
        Me.NumericTextBoxHVAC_Life.Text = "0"
        Me.NumericTextBoxHVAC_Life.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHVAC_Life.Value = 0
        '
        'LabelHVAC_Maintenance_Cost_Change
        '
        Me.LabelHVAC_Maintenance_Cost_Change.AutoSize = True
        Me.LabelHVAC_Maintenance_Cost_Change.Location = New System.Drawing.Point(366, 10)
        Me.LabelHVAC_Maintenance_Cost_Change.Name = "LabelHVAC_Maintenance_Cost_Change"
        Me.LabelHVAC_Maintenance_Cost_Change.Size = New System.Drawing.Size(99, 14)
        Me.LabelHVAC_Maintenance_Cost_Change.TabIndex = 15
        Me.LabelHVAC_Maintenance_Cost_Change.Text = "Maint. Savings/yr"
        '
        'NumericTextBoxHVAC_Maintenance_Cost_Change
        '
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.AllowDecimal = True
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.AllowNegative = True
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.FormatString = "C0"
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.Location = New System.Drawing.Point(458, 7)
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.Name = "NumericTextBoxHVAC_Maintenance_Cost_Change"
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.Size = New System.Drawing.Size(54, 22)
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.TabIndex = 16
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.Text = "$0"
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHVAC_Maintenance_Cost_Change.Value = 0
        '
        'NumericTextBoxHVAC_Proposed_Cost
        '
        Me.NumericTextBoxHVAC_Proposed_Cost.AllowDecimal = True
        Me.NumericTextBoxHVAC_Proposed_Cost.AllowNegative = False
        Me.NumericTextBoxHVAC_Proposed_Cost.FormatString = "C0"
        Me.NumericTextBoxHVAC_Proposed_Cost.Location = New System.Drawing.Point(214, 7)
        Me.NumericTextBoxHVAC_Proposed_Cost.Name = "NumericTextBoxHVAC_Proposed_Cost"
        Me.NumericTextBoxHVAC_Proposed_Cost.Size = New System.Drawing.Size(70, 22)
        Me.NumericTextBoxHVAC_Proposed_Cost.TabIndex = 12
        Me.NumericTextBoxHVAC_Proposed_Cost.Text = "$0"
        Me.NumericTextBoxHVAC_Proposed_Cost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxHVAC_Proposed_Cost.Value = 0
        '
        'ExpandRetroHeatingCoolingDescrButton
        '
        Me.ExpandRetroHeatingCoolingDescrButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExpandRetroHeatingCoolingDescrButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandRetroHeatingCoolingDescrButton.Location = New System.Drawing.Point(888, 6)
        Me.ExpandRetroHeatingCoolingDescrButton.Name = "ExpandRetroHeatingCoolingDescrButton"
        Me.ExpandRetroHeatingCoolingDescrButton.Size = New System.Drawing.Size(75, 23)
        Me.ExpandRetroHeatingCoolingDescrButton.TabIndex = 19
        Me.ExpandRetroHeatingCoolingDescrButton.Text = "Expand"
        Me.ExpandRetroHeatingCoolingDescrButton.UseVisualStyleBackColor = True
        '
        'LabelRetrofitDescriptionHeatingCooling
        '
        Me.LabelRetrofitDescriptionHeatingCooling.AutoSize = True
        Me.LabelRetrofitDescriptionHeatingCooling.Location = New System.Drawing.Point(518, 10)
        Me.LabelRetrofitDescriptionHeatingCooling.Name = "LabelRetrofitDescriptionHeatingCooling"
        Me.LabelRetrofitDescriptionHeatingCooling.Size = New System.Drawing.Size(116, 14)
        Me.LabelRetrofitDescriptionHeatingCooling.TabIndex = 17
        Me.LabelRetrofitDescriptionHeatingCooling.Text = "Retrofit Description:"
        '
        'RetrofitDescriptionHeatingCoolingTextBox
        '
        Me.RetrofitDescriptionHeatingCoolingTextBox.Location = New System.Drawing.Point(640, 7)
        Me.RetrofitDescriptionHeatingCoolingTextBox.Name = "RetrofitDescriptionHeatingCoolingTextBox"
        Me.RetrofitDescriptionHeatingCoolingTextBox.Size = New System.Drawing.Size(227, 22)
        Me.RetrofitDescriptionHeatingCoolingTextBox.TabIndex = 18
        '
        'LabelHVAC_Proposed_Cost
        '
        Me.LabelHVAC_Proposed_Cost.AutoSize = True
        Me.LabelHVAC_Proposed_Cost.Location = New System.Drawing.Point(128, 10)
        Me.LabelHVAC_Proposed_Cost.Name = "LabelHVAC_Proposed_Cost"
        Me.LabelHVAC_Proposed_Cost.Size = New System.Drawing.Size(80, 14)
        Me.LabelHVAC_Proposed_Cost.TabIndex = 11
        Me.LabelHVAC_Proposed_Cost.Text = "Retrofit Cost:"
        '
        'SameAsExistingCheckBox
        '
        Me.SameAsExistingCheckBox.AutoSize = True
        Me.SameAsExistingCheckBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SameAsExistingCheckBox.Location = New System.Drawing.Point(6, 9)
        Me.SameAsExistingCheckBox.Name = "SameAsExistingCheckBox"
        Me.SameAsExistingCheckBox.Size = New System.Drawing.Size(116, 18)
        Me.SameAsExistingCheckBox.TabIndex = 10
        Me.SameAsExistingCheckBox.Text = "Same as Existing"
        Me.SameAsExistingCheckBox.UseVisualStyleBackColor = True
        '
        'SplitContainerRetrofitHeatCool
        '
        Me.SplitContainerRetrofitHeatCool.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerRetrofitHeatCool.Location = New System.Drawing.Point(3, 39)
        Me.SplitContainerRetrofitHeatCool.Name = "SplitContainerRetrofitHeatCool"
        '
        'SplitContainerRetrofitHeatCool.Panel1
        '
        Me.SplitContainerRetrofitHeatCool.Panel1.Controls.Add(Me.TabControlRetrofitHeatCool)
        '
        'SplitContainerRetrofitHeatCool.Panel2
        '
        Me.SplitContainerRetrofitHeatCool.Panel2.Controls.Add(Me.TabControlRetrofitDistributionDHW)
        Me.SplitContainerRetrofitHeatCool.Size = New System.Drawing.Size(972, 614)
        Me.SplitContainerRetrofitHeatCool.SplitterDistance = 474
        Me.SplitContainerRetrofitHeatCool.TabIndex = 10
        '
        'TabControlRetrofitHeatCool
        '
        Me.TabControlRetrofitHeatCool.Controls.Add(Me.TabPage1)
        Me.TabControlRetrofitHeatCool.Controls.Add(Me.TabPage2)
        Me.TabControlRetrofitHeatCool.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlRetrofitHeatCool.Location = New System.Drawing.Point(0, 0)
        Me.TabControlRetrofitHeatCool.Name = "TabControlRetrofitHeatCool"
        Me.TabControlRetrofitHeatCool.SelectedIndex = 0
        Me.TabControlRetrofitHeatCool.Size = New System.Drawing.Size(474, 614)
        Me.TabControlRetrofitHeatCool.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.RetrofitHeatPlantListControl)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(466, 583)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Heating Plants"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RetrofitHeatPlantListControl
        '
        Me.RetrofitHeatPlantListControl.BackColor = System.Drawing.SystemColors.Control
        Me.RetrofitHeatPlantListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RetrofitHeatPlantListControl.HeatPlantList = Nothing
        Me.RetrofitHeatPlantListControl.Location = New System.Drawing.Point(3, 3)
        Me.RetrofitHeatPlantListControl.Margin = New System.Windows.Forms.Padding(9, 7, 9, 7)
        Me.RetrofitHeatPlantListControl.Name = "RetrofitHeatPlantListControl"
        Me.RetrofitHeatPlantListControl.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.RetrofitHeatPlantListControl.Size = New System.Drawing.Size(460, 577)
        Me.RetrofitHeatPlantListControl.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.RetrofitCoolingPlantListControl)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(466, 583)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Cooling Plants"
        '
        'RetrofitCoolingPlantListControl
        '
        Me.RetrofitCoolingPlantListControl.CoolPlantList = Nothing
        Me.RetrofitCoolingPlantListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RetrofitCoolingPlantListControl.Location = New System.Drawing.Point(3, 69)
        Me.RetrofitCoolingPlantListControl.Margin = New System.Windows.Forms.Padding(4)
        Me.RetrofitCoolingPlantListControl.Name = "RetrofitCoolingPlantListControl"
        Me.RetrofitCoolingPlantListControl.Size = New System.Drawing.Size(460, 511)
        Me.RetrofitCoolingPlantListControl.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.RetrofitOutsideAirCoolingNumeric)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 66)
        Me.Panel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(230, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 14)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "CFM per square foot of Floor Area"
        '
        'RetrofitOutsideAirCoolingNumeric
        '
        Me.RetrofitOutsideAirCoolingNumeric.AllowDecimal = True
        Me.RetrofitOutsideAirCoolingNumeric.AllowNegative = True
        Me.RetrofitOutsideAirCoolingNumeric.FormatString = "0.00"
        Me.RetrofitOutsideAirCoolingNumeric.Location = New System.Drawing.Point(169, 39)
        Me.RetrofitOutsideAirCoolingNumeric.Name = "RetrofitOutsideAirCoolingNumeric"
        Me.RetrofitOutsideAirCoolingNumeric.Size = New System.Drawing.Size(56, 22)
        Me.RetrofitOutsideAirCoolingNumeric.TabIndex = 3
        Me.RetrofitOutsideAirCoolingNumeric.Text = "0.00"
        Me.RetrofitOutsideAirCoolingNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RetrofitOutsideAirCoolingNumeric.Value = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 14)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "square foot of Floor Area:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(402, 14)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Cycle or use of Windows, Enter the amount of Outside Air available per "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(408, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "If Outside Air is used for Cooling, either through a Mechanical Economizer"
        '
        'TabControlRetrofitDistributionDHW
        '
        Me.TabControlRetrofitDistributionDHW.Controls.Add(Me.TabPage3)
        Me.TabControlRetrofitDistributionDHW.Controls.Add(Me.TabPage4)
        Me.TabControlRetrofitDistributionDHW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlRetrofitDistributionDHW.Location = New System.Drawing.Point(0, 0)
        Me.TabControlRetrofitDistributionDHW.Name = "TabControlRetrofitDistributionDHW"
        Me.TabControlRetrofitDistributionDHW.SelectedIndex = 0
        Me.TabControlRetrofitDistributionDHW.Size = New System.Drawing.Size(494, 614)
        Me.TabControlRetrofitDistributionDHW.TabIndex = 6
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.RetrofitDistributionListControl)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(486, 583)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Space Htg/Cooling Distribution"
        '
        'RetrofitDistributionListControl
        '
        Me.RetrofitDistributionListControl.DistributionList = Nothing
        Me.RetrofitDistributionListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RetrofitDistributionListControl.Location = New System.Drawing.Point(3, 3)
        Me.RetrofitDistributionListControl.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.RetrofitDistributionListControl.Name = "RetrofitDistributionListControl"
        Me.RetrofitDistributionListControl.ScheduleList = Nothing
        Me.RetrofitDistributionListControl.Size = New System.Drawing.Size(480, 577)
        Me.RetrofitDistributionListControl.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.RetrofitDHWsystemControl)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(486, 583)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Domestic Hot Water"
        '
        'RetrofitDHWsystemControl
        '
        Me.RetrofitDHWsystemControl.DefaultHelpTopic = "domestic-water-htg-sys"
        Me.RetrofitDHWsystemControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RetrofitDHWsystemControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetrofitDHWsystemControl.Location = New System.Drawing.Point(3, 3)
        Me.RetrofitDHWsystemControl.Name = "RetrofitDHWsystemControl"
        Me.RetrofitDHWsystemControl.Size = New System.Drawing.Size(480, 577)
        Me.RetrofitDHWsystemControl.TabIndex = 0
        '
        'TabAir
        '
        Me.TabAir.Controls.Add(Me.SplitContainerAir)
        Me.HelpProvider1.SetHelpKeyword(Me.TabAir, "com-air-leakage-screen")
        Me.HelpProvider1.SetHelpNavigator(Me.TabAir, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabAir.Location = New System.Drawing.Point(4, 36)
        Me.TabAir.Margin = New System.Windows.Forms.Padding(4)
        Me.TabAir.Name = "TabAir"
        Me.TabAir.Padding = New System.Windows.Forms.Padding(4)
        Me.HelpProvider1.SetShowHelp(Me.TabAir, True)
        Me.TabAir.Size = New System.Drawing.Size(994, 612)
        Me.TabAir.TabIndex = 3
        Me.TabAir.Text = "Air"
        Me.TabAir.UseVisualStyleBackColor = True
        '
        'SplitContainerAir
        '
        Me.SplitContainerAir.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainerAir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerAir.IsSplitterFixed = True
        Me.SplitContainerAir.Location = New System.Drawing.Point(4, 4)
        Me.SplitContainerAir.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerAir.Name = "SplitContainerAir"
        '
        'SplitContainerAir.Panel1
        '
        Me.SplitContainerAir.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerAir.Panel1.Controls.Add(Me.BldgAirLeakageControl)
        '
        'SplitContainerAir.Panel2
        '
        Me.SplitContainerAir.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerAir.Panel2.Controls.Add(Me.VentilationTabControl)
        Me.SplitContainerAir.Size = New System.Drawing.Size(986, 604)
        Me.SplitContainerAir.SplitterDistance = 493
        Me.SplitContainerAir.SplitterWidth = 1
        Me.SplitContainerAir.TabIndex = 0
        '
        'BldgAirLeakageControl
        '
        Me.BldgAirLeakageControl.DefaultHelpTopic = "com-air-leakage-screen"
        Me.BldgAirLeakageControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BldgAirLeakageControl.Location = New System.Drawing.Point(0, 0)
        Me.BldgAirLeakageControl.Name = "BldgAirLeakageControl"
        Me.BldgAirLeakageControl.Size = New System.Drawing.Size(487, 597)
        Me.BldgAirLeakageControl.TabIndex = 0
        '
        'VentilationTabControl
        '
        Me.VentilationTabControl.Controls.Add(Me.ExistingTabPage)
        Me.VentilationTabControl.Controls.Add(Me.RetrofitTabPage)
        Me.VentilationTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VentilationTabControl.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VentilationTabControl.Location = New System.Drawing.Point(0, 0)
        Me.VentilationTabControl.Name = "VentilationTabControl"
        Me.VentilationTabControl.SelectedIndex = 0
        Me.VentilationTabControl.Size = New System.Drawing.Size(492, 604)
        Me.VentilationTabControl.TabIndex = 0
        '
        'ExistingTabPage
        '
        Me.ExistingTabPage.BackColor = System.Drawing.SystemColors.Control
        Me.ExistingTabPage.Controls.Add(Me.ExistingVentilationListControl)
        Me.ExistingTabPage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExistingTabPage.Location = New System.Drawing.Point(4, 27)
        Me.ExistingTabPage.Name = "ExistingTabPage"
        Me.ExistingTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ExistingTabPage.Size = New System.Drawing.Size(484, 573)
        Me.ExistingTabPage.TabIndex = 0
        Me.ExistingTabPage.Text = "Existing Mech. Ventilation"
        '
        'ExistingVentilationListControl
        '
        Me.ExistingVentilationListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExistingVentilationListControl.Location = New System.Drawing.Point(3, 3)
        Me.ExistingVentilationListControl.Name = "ExistingVentilationListControl"
        Me.ExistingVentilationListControl.ScheduleList = Nothing
        Me.ExistingVentilationListControl.Size = New System.Drawing.Size(478, 567)
        Me.ExistingVentilationListControl.TabIndex = 0
        Me.ExistingVentilationListControl.VentList = Nothing
        '
        'RetrofitTabPage
        '
        Me.RetrofitTabPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.RetrofitTabPage.Controls.Add(Me.RetrofitVentilationListControl)
        Me.RetrofitTabPage.Controls.Add(Me.RetrofitInfoPanel)
        Me.RetrofitTabPage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetrofitTabPage.Location = New System.Drawing.Point(4, 27)
        Me.RetrofitTabPage.Name = "RetrofitTabPage"
        Me.RetrofitTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.RetrofitTabPage.Size = New System.Drawing.Size(484, 573)
        Me.RetrofitTabPage.TabIndex = 1
        Me.RetrofitTabPage.Text = "Retrofit Mech. Ventilation"
        '
        'RetrofitVentilationListControl
        '
        Me.RetrofitVentilationListControl.BackColor = System.Drawing.SystemColors.Control
        Me.RetrofitVentilationListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RetrofitVentilationListControl.Location = New System.Drawing.Point(3, 102)
        Me.RetrofitVentilationListControl.Name = "RetrofitVentilationListControl"
        Me.RetrofitVentilationListControl.ScheduleList = Nothing
        Me.RetrofitVentilationListControl.Size = New System.Drawing.Size(478, 468)
        Me.RetrofitVentilationListControl.TabIndex = 1
        Me.RetrofitVentilationListControl.VentList = Nothing
        '
        'RetrofitInfoPanel
        '
        Me.RetrofitInfoPanel.AutoSize = True
        Me.RetrofitInfoPanel.Controls.Add(Me.LabelRetrofitMechVentLife)
        Me.RetrofitInfoPanel.Controls.Add(Me.NumericTextBoxRetrofitMechVentLife)
        Me.RetrofitInfoPanel.Controls.Add(Me.LabelRetrofitMechVentMaintSavings)
        Me.RetrofitInfoPanel.Controls.Add(Me.NumericTextBoxRetrofitMechVentMaintSavings)
        Me.RetrofitInfoPanel.Controls.Add(Me.ButtonRetrofitMechVentExpand)
        Me.RetrofitInfoPanel.Controls.Add(Me.RetrofitDescriptionVentilationTextBox)
        Me.RetrofitInfoPanel.Controls.Add(Me.Label12)
        Me.RetrofitInfoPanel.Controls.Add(Me.VentProposedCostLabel)
        Me.RetrofitInfoPanel.Controls.Add(Me.VentProposedIsSameCheckBox)
        Me.RetrofitInfoPanel.Controls.Add(Me.VentProposedCostNumeric)
        Me.RetrofitInfoPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.RetrofitInfoPanel.Location = New System.Drawing.Point(3, 3)
        Me.RetrofitInfoPanel.Name = "RetrofitInfoPanel"
        Me.RetrofitInfoPanel.Size = New System.Drawing.Size(478, 99)
        Me.RetrofitInfoPanel.TabIndex = 0
        '
        'LabelRetrofitMechVentLife
        '
        Me.LabelRetrofitMechVentLife.AutoSize = True
        Me.LabelRetrofitMechVentLife.Location = New System.Drawing.Point(168, 33)
        Me.LabelRetrofitMechVentLife.Name = "LabelRetrofitMechVentLife"
        Me.LabelRetrofitMechVentLife.Size = New System.Drawing.Size(30, 14)
        Me.LabelRetrofitMechVentLife.TabIndex = 3
        Me.LabelRetrofitMechVentLife.Text = "Life:"
        '
        'NumericTextBoxRetrofitMechVentLife
        '
        Me.NumericTextBoxRetrofitMechVentLife.AllowDecimal = False
        Me.NumericTextBoxRetrofitMechVentLife.AllowNegative = False
        Me.NumericTextBoxRetrofitMechVentLife.FormatString = ""
        Me.NumericTextBoxRetrofitMechVentLife.Location = New System.Drawing.Point(204, 30)
        Me.NumericTextBoxRetrofitMechVentLife.Name = "NumericTextBoxRetrofitMechVentLife"
        Me.NumericTextBoxRetrofitMechVentLife.Size = New System.Drawing.Size(34, 22)
        Me.NumericTextBoxRetrofitMechVentLife.TabIndex = 4
        Me.NumericTextBoxRetrofitMechVentLife.Text = "0"
        Me.NumericTextBoxRetrofitMechVentLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxRetrofitMechVentLife.Value = 0
        '
        'LabelRetrofitMechVentMaintSavings
        '
        Me.LabelRetrofitMechVentMaintSavings.AutoSize = True
        Me.LabelRetrofitMechVentMaintSavings.Location = New System.Drawing.Point(244, 33)
        Me.LabelRetrofitMechVentMaintSavings.Name = "LabelRetrofitMechVentMaintSavings"
        Me.LabelRetrofitMechVentMaintSavings.Size = New System.Drawing.Size(103, 14)
        Me.LabelRetrofitMechVentMaintSavings.TabIndex = 5
        Me.LabelRetrofitMechVentMaintSavings.Text = "Maint. Savings/yr:"
        '
        'NumericTextBoxRetrofitMechVentMaintSavings
        '
        Me.NumericTextBoxRetrofitMechVentMaintSavings.AllowDecimal = True
        Me.NumericTextBoxRetrofitMechVentMaintSavings.AllowNegative = True
        Me.NumericTextBoxRetrofitMechVentMaintSavings.FormatString = "C0"
        Me.NumericTextBoxRetrofitMechVentMaintSavings.Location = New System.Drawing.Point(353, 30)
        Me.NumericTextBoxRetrofitMechVentMaintSavings.Name = "NumericTextBoxRetrofitMechVentMaintSavings"
        Me.NumericTextBoxRetrofitMechVentMaintSavings.Size = New System.Drawing.Size(54, 22)
        Me.NumericTextBoxRetrofitMechVentMaintSavings.TabIndex = 6
        Me.NumericTextBoxRetrofitMechVentMaintSavings.Text = "$0"
        Me.NumericTextBoxRetrofitMechVentMaintSavings.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxRetrofitMechVentMaintSavings.Value = 0
        '
        'ButtonRetrofitMechVentExpand
        '
        Me.ButtonRetrofitMechVentExpand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRetrofitMechVentExpand.AutoSize = True
        Me.ButtonRetrofitMechVentExpand.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonRetrofitMechVentExpand.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRetrofitMechVentExpand.Location = New System.Drawing.Point(413, 72)
        Me.ButtonRetrofitMechVentExpand.Name = "ButtonRetrofitMechVentExpand"
        Me.ButtonRetrofitMechVentExpand.Size = New System.Drawing.Size(62, 24)
        Me.ButtonRetrofitMechVentExpand.TabIndex = 9
        Me.ButtonRetrofitMechVentExpand.TabStop = False
        Me.ButtonRetrofitMechVentExpand.Text = "Expand"
        Me.ButtonRetrofitMechVentExpand.UseVisualStyleBackColor = True
        '
        'RetrofitDescriptionVentilationTextBox
        '
        Me.RetrofitDescriptionVentilationTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RetrofitDescriptionVentilationTextBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetrofitDescriptionVentilationTextBox.Location = New System.Drawing.Point(27, 72)
        Me.RetrofitDescriptionVentilationTextBox.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.RetrofitDescriptionVentilationTextBox.Name = "RetrofitDescriptionVentilationTextBox"
        Me.RetrofitDescriptionVentilationTextBox.Size = New System.Drawing.Size(380, 22)
        Me.RetrofitDescriptionVentilationTextBox.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(24, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 14)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Retrofit Description:"
        '
        'VentProposedCostLabel
        '
        Me.VentProposedCostLabel.AutoSize = True
        Me.VentProposedCostLabel.Location = New System.Drawing.Point(168, 7)
        Me.VentProposedCostLabel.Name = "VentProposedCostLabel"
        Me.VentProposedCostLabel.Size = New System.Drawing.Size(139, 14)
        Me.VentProposedCostLabel.TabIndex = 1
        Me.VentProposedCostLabel.Text = "Cost of Retrofit System:"
        '
        'VentProposedIsSameCheckBox
        '
        Me.VentProposedIsSameCheckBox.AutoSize = True
        Me.VentProposedIsSameCheckBox.Location = New System.Drawing.Point(5, 6)
        Me.VentProposedIsSameCheckBox.Name = "VentProposedIsSameCheckBox"
        Me.VentProposedIsSameCheckBox.Size = New System.Drawing.Size(116, 18)
        Me.VentProposedIsSameCheckBox.TabIndex = 0
        Me.VentProposedIsSameCheckBox.Text = "Same as Existing"
        Me.VentProposedIsSameCheckBox.UseVisualStyleBackColor = True
        '
        'VentProposedCostNumeric
        '
        Me.VentProposedCostNumeric.AllowDecimal = True
        Me.VentProposedCostNumeric.AllowNegative = True
        Me.VentProposedCostNumeric.FormatString = "$#,##0"
        Me.VentProposedCostNumeric.Location = New System.Drawing.Point(313, 4)
        Me.VentProposedCostNumeric.Name = "VentProposedCostNumeric"
        Me.VentProposedCostNumeric.Size = New System.Drawing.Size(90, 22)
        Me.VentProposedCostNumeric.TabIndex = 2
        Me.VentProposedCostNumeric.Text = "$0"
        Me.VentProposedCostNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.VentProposedCostNumeric.Value = 0
        '
        'TabPageElectricalLoads
        '
        Me.TabPageElectricalLoads.Controls.Add(Me.ElectricalLoadsControlHome)
        Me.HelpProvider1.SetHelpKeyword(Me.TabPageElectricalLoads, "com-electrical")
        Me.HelpProvider1.SetHelpNavigator(Me.TabPageElectricalLoads, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabPageElectricalLoads.Location = New System.Drawing.Point(4, 36)
        Me.TabPageElectricalLoads.Name = "TabPageElectricalLoads"
        Me.TabPageElectricalLoads.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.TabPageElectricalLoads, True)
        Me.TabPageElectricalLoads.Size = New System.Drawing.Size(994, 612)
        Me.TabPageElectricalLoads.TabIndex = 7
        Me.TabPageElectricalLoads.Text = "Electrical Loads"
        Me.TabPageElectricalLoads.UseVisualStyleBackColor = True
        '
        'ElectricalLoadsControlHome
        '
        Me.ElectricalLoadsControlHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElectricalLoadsControlHome.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.ElectricalLoadsControlHome, "com-electrical")
        Me.HelpProvider1.SetHelpNavigator(Me.ElectricalLoadsControlHome, System.Windows.Forms.HelpNavigator.Topic)
        Me.ElectricalLoadsControlHome.Location = New System.Drawing.Point(3, 3)
        Me.ElectricalLoadsControlHome.Name = "ElectricalLoadsControlHome"
        Me.HelpProvider1.SetShowHelp(Me.ElectricalLoadsControlHome, True)
        Me.ElectricalLoadsControlHome.Size = New System.Drawing.Size(988, 606)
        Me.ElectricalLoadsControlHome.TabIndex = 0
        '
        'TabDryingCooking
        '
        Me.TabDryingCooking.Controls.Add(Me.BuildingOtherCommercialLoadsControl)
        Me.TabDryingCooking.Location = New System.Drawing.Point(4, 36)
        Me.TabDryingCooking.Name = "TabDryingCooking"
        Me.TabDryingCooking.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDryingCooking.Size = New System.Drawing.Size(994, 612)
        Me.TabDryingCooking.TabIndex = 8
        Me.TabDryingCooking.Text = "Other Loads"
        Me.TabDryingCooking.UseVisualStyleBackColor = True
        '
        'TabFuelUse
        '
        Me.TabFuelUse.Controls.Add(Me.GroupBoxFuelUsage)
        Me.HelpProvider1.SetHelpKeyword(Me.TabFuelUse, "actual-fuel-utility-expenses")
        Me.HelpProvider1.SetHelpNavigator(Me.TabFuelUse, System.Windows.Forms.HelpNavigator.Topic)
        Me.TabFuelUse.Location = New System.Drawing.Point(4, 36)
        Me.TabFuelUse.Name = "TabFuelUse"
        Me.TabFuelUse.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.TabFuelUse, True)
        Me.TabFuelUse.Size = New System.Drawing.Size(994, 612)
        Me.TabFuelUse.TabIndex = 7
        Me.TabFuelUse.Text = "Fuel/Water Use"
        Me.TabFuelUse.UseVisualStyleBackColor = True
        '
        'GroupBoxFuelUsage
        '
        Me.GroupBoxFuelUsage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxFuelUsage.Controls.Add(Me.FuelUseListControl)
        Me.GroupBoxFuelUsage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.GroupBoxFuelUsage, "actual-fuel-utility-expenses")
        Me.HelpProvider1.SetHelpNavigator(Me.GroupBoxFuelUsage, System.Windows.Forms.HelpNavigator.Topic)
        Me.GroupBoxFuelUsage.Location = New System.Drawing.Point(8, 6)
        Me.GroupBoxFuelUsage.Name = "GroupBoxFuelUsage"
        Me.HelpProvider1.SetShowHelp(Me.GroupBoxFuelUsage, True)
        Me.GroupBoxFuelUsage.Size = New System.Drawing.Size(977, 554)
        Me.GroupBoxFuelUsage.TabIndex = 3
        Me.GroupBoxFuelUsage.TabStop = False
        Me.GroupBoxFuelUsage.Text = "Actual Fuel/Water Usage from Fuel or Utility Bills"
        '
        'FuelUseListControl
        '
        Me.FuelUseListControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider1.SetHelpKeyword(Me.FuelUseListControl, "actual-fuel-utility-expenses")
        Me.HelpProvider1.SetHelpNavigator(Me.FuelUseListControl, System.Windows.Forms.HelpNavigator.Topic)
        Me.FuelUseListControl.Location = New System.Drawing.Point(7, 23)
        Me.FuelUseListControl.Margin = New System.Windows.Forms.Padding(4)
        Me.FuelUseListControl.Name = "FuelUseListControl"
        Me.FuelUseListControl.NoDemandCharge = False
        Me.HelpProvider1.SetShowHelp(Me.FuelUseListControl, True)
        Me.FuelUseListControl.Size = New System.Drawing.Size(963, 514)
        Me.FuelUseListControl.TabIndex = 0
        '
        'btnCalculate
        '
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.AutoSize = True
        Me.btnCalculate.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.ForeColor = System.Drawing.Color.DarkGreen
        Me.HelpProvider1.SetHelpKeyword(Me.btnCalculate, "res-results")
        Me.HelpProvider1.SetHelpNavigator(Me.btnCalculate, System.Windows.Forms.HelpNavigator.Topic)
        Me.btnCalculate.Location = New System.Drawing.Point(859, 1)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCalculate.Name = "btnCalculate"
        Me.HelpProvider1.SetShowHelp(Me.btnCalculate, True)
        Me.btnCalculate.Size = New System.Drawing.Size(137, 36)
        Me.btnCalculate.TabIndex = 1
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'ToolTipHints
        '
        Me.ToolTipHints.ShowAlways = True
        '
        'HomeMenuStrip
        '
        Me.HomeMenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.HomeMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.QCToolStripMenuItem})
        Me.HomeMenuStrip.Location = New System.Drawing.Point(549, 7)
        Me.HomeMenuStrip.Name = "HomeMenuStrip"
        Me.HomeMenuStrip.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.HomeMenuStrip.Size = New System.Drawing.Size(47, 24)
        Me.HomeMenuStrip.TabIndex = 6
        Me.HomeMenuStrip.Text = "MenuStrip"
        Me.HomeMenuStrip.Visible = False
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator1, Me.PrintInputsToolStripMenuItem, Me.RemoveUnusedSchedulesToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.FileMenu.MergeIndex = 0
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveToolStripMenuItem.MergeIndex = 5
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveAsToolStripMenuItem.MergeIndex = 6
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator1.MergeIndex = 7
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(213, 6)
        '
        'PrintInputsToolStripMenuItem
        '
        Me.PrintInputsToolStripMenuItem.Name = "PrintInputsToolStripMenuItem"
        Me.PrintInputsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.PrintInputsToolStripMenuItem.Text = "&Print Inputs..."
        '
        'RemoveUnusedSchedulesToolStripMenuItem
        '
        Me.RemoveUnusedSchedulesToolStripMenuItem.Name = "RemoveUnusedSchedulesToolStripMenuItem"
        Me.RemoveUnusedSchedulesToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.RemoveUnusedSchedulesToolStripMenuItem.Text = "Remove Unused Schedules"
        '
        'QCToolStripMenuItem
        '
        Me.QCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowBindingInfoToolStripMenuItem, Me.ShowFormSizeToolStripMenuItem, Me.RaiseAnErrorToolStripMenuItem, Me.ShowFileDebugInfoToolStripMenuItem})
        Me.QCToolStripMenuItem.Name = "QCToolStripMenuItem"
        Me.QCToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.QCToolStripMenuItem.Text = "Debug"
        Me.QCToolStripMenuItem.Visible = False
        '
        'ShowBindingInfoToolStripMenuItem
        '
        Me.ShowBindingInfoToolStripMenuItem.Name = "ShowBindingInfoToolStripMenuItem"
        Me.ShowBindingInfoToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ShowBindingInfoToolStripMenuItem.Text = "Show Binding Info"
        '
        'ShowFormSizeToolStripMenuItem
        '
        Me.ShowFormSizeToolStripMenuItem.Name = "ShowFormSizeToolStripMenuItem"
        Me.ShowFormSizeToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ShowFormSizeToolStripMenuItem.Text = "Show Form Sizes"
        '
        'RaiseAnErrorToolStripMenuItem
        '
        Me.RaiseAnErrorToolStripMenuItem.Name = "RaiseAnErrorToolStripMenuItem"
        Me.RaiseAnErrorToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.RaiseAnErrorToolStripMenuItem.Text = "Raise an Error"
        '
        'ShowFileDebugInfoToolStripMenuItem
        '
        Me.ShowFileDebugInfoToolStripMenuItem.Name = "ShowFileDebugInfoToolStripMenuItem"
        Me.ShowFileDebugInfoToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ShowFileDebugInfoToolStripMenuItem.Text = "Show File Debug Info"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "https://docs.example/documentation/"
        '
        'BindingToShellComponents
        '
        Me.BindingToShellComponents.DataMember = "ShellComponents"
        Me.BindingToShellComponents.DataSource = Me.BindingToHome
        '
        'BindingToHome
        '
        Me.BindingToHome.DataSource = GetType(AkWarmCalc.BuildingInputs)
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 24
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 55
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Component Type"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 41
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N1"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn5.HeaderText = "R-Value"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 51
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N0"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn6.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 35
        '
        'CalculationResultsControl
        '
        Me.CalculationResultsControl.AkWarmProject = Nothing
        Me.CalculationResultsControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalculationResultsControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculationResultsControl.Location = New System.Drawing.Point(0, 0)
        Me.CalculationResultsControl.Margin = New System.Windows.Forms.Padding(4)
        Me.CalculationResultsControl.Name = "CalculationResultsControl"
        Me.CalculationResultsControl.Size = New System.Drawing.Size(1002, 652)
        Me.CalculationResultsControl.TabIndex = 7
        Me.CalculationResultsControl.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Upgrade Device"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BuildingOtherCommercialLoadsControl
        '
        Me.BuildingOtherCommercialLoadsControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BuildingOtherCommercialLoadsControl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuildingOtherCommercialLoadsControl.Location = New System.Drawing.Point(3, 3)
        Me.BuildingOtherCommercialLoadsControl.Name = "BuildingOtherCommercialLoadsControl"
        Me.BuildingOtherCommercialLoadsControl.Size = New System.Drawing.Size(988, 606)
        Me.BuildingOtherCommercialLoadsControl.TabIndex = 0
        '
        'Building
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1000, 625)
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(1002, 652)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.TabControlHomeInputs)
        Me.Controls.Add(Me.CalculationResultsControl)
        Me.Controls.Add(Me.HomeMenuStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 200)
        Me.Name = "Building"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Home Description"
        Me.TabControlHomeInputs.ResumeLayout(False)
        Me.tabClient.ResumeLayout(False)
        Me.SplitContainerClientTab.Panel1.ResumeLayout(False)
        Me.SplitContainerClientTab.Panel2.ResumeLayout(False)
        Me.SplitContainerClientTab.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabPgOwner.ResumeLayout(False)
        Me.tabPgOwner.PerformLayout()
        Me.tabPgContact.ResumeLayout(False)
        Me.tabPgContact.PerformLayout()
        Me.fraClientName.ResumeLayout(False)
        Me.fraClientName.PerformLayout()
        Me.pnlRater.ResumeLayout(False)
        Me.pnlRater.PerformLayout()
        Me.fraRatingInfo.ResumeLayout(False)
        Me.fraRatingInfo.PerformLayout()
        Me.tabGeneral.ResumeLayout(False)
        Me.SplitContainerGeneral.Panel1.ResumeLayout(False)
        Me.SplitContainerGeneral.Panel2.ResumeLayout(False)
        Me.SplitContainerGeneral.Panel2.PerformLayout()
        Me.SplitContainerGeneral.ResumeLayout(False)
        Me.fraHouseType.ResumeLayout(False)
        Me.BldgInfoFlowLayoutPanel.ResumeLayout(False)
        Me.BldgInfoFlowLayoutPanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelLastRemodel.ResumeLayout(False)
        Me.PanelLastRemodel.PerformLayout()
        Me.PanelYearBuilt.ResumeLayout(False)
        Me.PanelYearBuilt.PerformLayout()
        Me.PanelNumLivingUnits.ResumeLayout(False)
        Me.PanelNumLivingUnits.PerformLayout()
        Me.tabNotes.ResumeLayout(False)
        Me.ContextMenuStripRichTextBox.ResumeLayout(False)
        Me.AHFCnotesTabPage.ResumeLayout(False)
        Me.BldgOwnerNotesTabPage.ResumeLayout(False)
        Me.GeneralBoilerplateTabPage.ResumeLayout(False)
        Me.TabShell.ResumeLayout(False)
        Me.PanelShellComponentsList.ResumeLayout(False)
        Me.DataGridViewShellComponentsByCategory.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        CType(Me.DataGridViewShellComponentsByCategory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHeater.ResumeLayout(False)
        Me.HVACexistRetroTabControl.ResumeLayout(False)
        Me.HVACexistingPage.ResumeLayout(False)
        Me.SplitContainerHeatCool.Panel1.ResumeLayout(False)
        Me.SplitContainerHeatCool.Panel2.ResumeLayout(False)
        Me.SplitContainerHeatCool.ResumeLayout(False)
        Me.HeatCoolTabControl.ResumeLayout(False)
        Me.HeatingPlantPage.ResumeLayout(False)
        Me.CoolingPlantPage.ResumeLayout(False)
        Me.OSAcoolingPanel.ResumeLayout(False)
        Me.OSAcoolingPanel.PerformLayout()
        Me.DistDHWTabControl.ResumeLayout(False)
        Me.DistributionTabPage.ResumeLayout(False)
        Me.DHWTabPage.ResumeLayout(False)
        Me.HVACretrofitPage.ResumeLayout(False)
        Me.PanelHVACRetrofitInfo.ResumeLayout(False)
        Me.PanelHVACRetrofitInfo.PerformLayout()
        Me.SplitContainerRetrofitHeatCool.Panel1.ResumeLayout(False)
        Me.SplitContainerRetrofitHeatCool.Panel2.ResumeLayout(False)
        Me.SplitContainerRetrofitHeatCool.ResumeLayout(False)
        Me.TabControlRetrofitHeatCool.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControlRetrofitDistributionDHW.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabAir.ResumeLayout(False)
        Me.SplitContainerAir.Panel1.ResumeLayout(False)
        Me.SplitContainerAir.Panel2.ResumeLayout(False)
        Me.SplitContainerAir.ResumeLayout(False)
        Me.VentilationTabControl.ResumeLayout(False)
        Me.ExistingTabPage.ResumeLayout(False)
        Me.RetrofitTabPage.ResumeLayout(False)
        Me.RetrofitTabPage.PerformLayout()
        Me.RetrofitInfoPanel.ResumeLayout(False)
        Me.RetrofitInfoPanel.PerformLayout()
        Me.TabPageElectricalLoads.ResumeLayout(False)
        Me.TabDryingCooking.ResumeLayout(False)
        Me.TabFuelUse.ResumeLayout(False)
        Me.GroupBoxFuelUsage.ResumeLayout(False)
        Me.HomeMenuStrip.ResumeLayout(False)
        Me.HomeMenuStrip.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToShellComponents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
