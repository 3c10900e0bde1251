Partial Class Home
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControlHomeInputs = New System.Windows.Forms.TabControl()
        Me.tabClient = New System.Windows.Forms.TabPage()
        Me.SplitContainerClientTab = New System.Windows.Forms.SplitContainer()
        Me.fraCompanyName = New System.Windows.Forms.GroupBox()
        Me.LabelClientCompanyContactFirst = New System.Windows.Forms.Label()
        Me.LabelClientCompanyContactLast = New System.Windows.Forms.Label()
        Me.txtClientCompanyContactFirst = New System.Windows.Forms.TextBox()
        Me.txtClientCompanyContactLast = New System.Windows.Forms.TextBox()
        Me.LabelClientCompanyContact = New System.Windows.Forms.Label()
        Me.txtClientCompany = New System.Windows.Forms.TextBox()
        Me.LabelClientCompany = New System.Windows.Forms.Label()
        Me.RadioGroupBoxOwnerType = New AkWarmUI.RadioGroupBox()
        Me.LabelOwnerType = New System.Windows.Forms.Label()
        Me.optOwnerTypeCompany = New System.Windows.Forms.RadioButton()
        Me.optOwnerTypeIndividual = New System.Windows.Forms.RadioButton()
        Me.fraClientAddr = New System.Windows.Forms.GroupBox()
        Me.txtClientPhone = New AkWarmUI.NumericTextBox()
        Me.TextBoxClientEmail = New System.Windows.Forms.TextBox()
        Me.LabelClientEmail = New System.Windows.Forms.Label()
        Me.chkSameAsHome = New System.Windows.Forms.CheckBox()
        Me.txtClientAddr1 = New System.Windows.Forms.TextBox()
        Me.txtClientAddr2 = New System.Windows.Forms.TextBox()
        Me.txtClientZip = New System.Windows.Forms.TextBox()
        Me.txtClientCity = New System.Windows.Forms.TextBox()
        Me.txtClientState = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.fraHomeAddr = New System.Windows.Forms.GroupBox()
        Me.txtHomeTaxID = New System.Windows.Forms.TextBox()
        Me.LabelTaxID = New System.Windows.Forms.Label()
        Me.PanelStreetAddress = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtHomeAddr = New System.Windows.Forms.TextBox()
        Me.PanelLatLong = New System.Windows.Forms.Panel()
        Me.LabelLat = New System.Windows.Forms.Label()
        Me.NumericTextBoxLongitude = New AkWarmUI.NumericTextBox()
        Me.LabelLongitude = New System.Windows.Forms.Label()
        Me.NumericTextBoxLatitude = New AkWarmUI.NumericTextBox()
        Me.CheckBoxNoAddress = New System.Windows.Forms.CheckBox()
        Me.ButtonFuelCosts = New System.Windows.Forms.Button()
        Me.ComboBoxHomeCity = New System.Windows.Forms.ComboBox()
        Me.txtHomeZip = New System.Windows.Forms.MaskedTextBox()
        Me.cboGasUtility = New System.Windows.Forms.ComboBox()
        Me.cboElectricUtility = New System.Windows.Forms.ComboBox()
        Me.cboReferenceCity = New System.Windows.Forms.ComboBox()
        Me.txtHomeState = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.fraClientName = New System.Windows.Forms.GroupBox()
        Me.LabelClientFirst2 = New System.Windows.Forms.Label()
        Me.LabelClientLast2 = New System.Windows.Forms.Label()
        Me.txtClientFirst2 = New System.Windows.Forms.TextBox()
        Me.txtClientLast2 = New System.Windows.Forms.TextBox()
        Me.txtClientFirst = New System.Windows.Forms.TextBox()
        Me.txtClientLast = New System.Windows.Forms.TextBox()
        Me.LabelClientFirst = New System.Windows.Forms.Label()
        Me.LabelClientLast = New System.Windows.Forms.Label()
        Me.PanelClientBEES = New System.Windows.Forms.Panel()
        Me.GroupBoxBEESDetails = New System.Windows.Forms.GroupBox()
        Me.TextBoxOwnerOfRecord = New System.Windows.Forms.TextBox()
        Me.LabelOwnerOfRecord = New System.Windows.Forms.Label()
        Me.TextBoxLegal3 = New System.Windows.Forms.TextBox()
        Me.DateTimePickerDateConstructionBegan = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateConstructionBegan = New System.Windows.Forms.Label()
        Me.ComboBoxPropertyIs = New System.Windows.Forms.ComboBox()
        Me.LabelPropertyIs = New System.Windows.Forms.Label()
        Me.TextBoxLegal2 = New System.Windows.Forms.TextBox()
        Me.TextBoxLegal1 = New System.Windows.Forms.TextBox()
        Me.LabelLegalDescription = New System.Windows.Forms.Label()
        Me.PanelClientRater = New System.Windows.Forms.Panel()
        Me.pnlRater = New System.Windows.Forms.GroupBox()
        Me.TextBoxRaterName = New System.Windows.Forms.TextBox()
        Me.TextBoxRaterFax = New AkWarmUI.NumericTextBox()
        Me.TextBoxRaterPhone = New AkWarmUI.NumericTextBox()
        Me.LabelRaterFax = New System.Windows.Forms.Label()
        Me.TextBoxRaterEmail = New System.Windows.Forms.TextBox()
        Me.TextBoxRaterCityStateZip = New System.Windows.Forms.TextBox()
        Me.TextBoxRaterAddress = New System.Windows.Forms.TextBox()
        Me.TextBoxRaterCompany = New System.Windows.Forms.TextBox()
        Me.LabelRaterEmail = New System.Windows.Forms.Label()
        Me.LabelRaterPhone = New System.Windows.Forms.Label()
        Me.LabelRaterCityStateZip = New System.Windows.Forms.Label()
        Me.LabelRaterAddress = New System.Windows.Forms.Label()
        Me.LabelRaterCompany = New System.Windows.Forms.Label()
        Me.LabelRaterName = New System.Windows.Forms.Label()
        Me.ButtonSaveRaterToDefaults = New System.Windows.Forms.Button()
        Me.PanelClientRating = New System.Windows.Forms.Panel()
        Me.fraRatingInfo = New System.Windows.Forms.GroupBox()
        Me.PanelApplicationNumber = New System.Windows.Forms.Panel()
        Me.LabelApplicationId = New System.Windows.Forms.Label()
        Me.NumericTextBoxApplicationId = New AkWarmUI.NumericTextBox()
        Me.CheckBoxForEnergyRatingProgram = New System.Windows.Forms.CheckBox()
        Me.ButtonBEESResponsibilities = New System.Windows.Forms.Button()
        Me.DateTimePickerRatingDate = New System.Windows.Forms.DateTimePicker()
        Me.cboRatingType = New System.Windows.Forms.ComboBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.SplitContainerGeneral = New System.Windows.Forms.SplitContainer()
        Me.fraOccupancy = New System.Windows.Forms.GroupBox()
        Me.NumericTextBoxOccupants = New AkWarmUI.NumericTextBox()
        Me.RadioGroupBoxOccupancy = New AkWarmUI.RadioGroupBox()
        Me.optOccupancyRental = New System.Windows.Forms.RadioButton()
        Me.optOccupancyOwner = New System.Windows.Forms.RadioButton()
        Me._lbl_0 = New System.Windows.Forms.Label()
        Me.fraHouseType = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanelHouseType = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelMobileHomeSN = New System.Windows.Forms.Panel()
        Me.txtMobileSN = New System.Windows.Forms.TextBox()
        Me.lblMobileSN = New System.Windows.Forms.Label()
        Me.PanelUnitLocation = New System.Windows.Forms.Panel()
        Me.cboUnitLoc = New System.Windows.Forms.ComboBox()
        Me.lblUnitLoc = New System.Windows.Forms.Label()
        Me.PanelNumLivingUnits = New System.Windows.Forms.Panel()
        Me.NumericTextBoxLivingUnits = New AkWarmUI.NumericTextBox()
        Me.lblLivingUnits = New System.Windows.Forms.Label()
        Me.PanelYearBuilt = New System.Windows.Forms.Panel()
        Me.NumericTextBoxYearBuilt = New AkWarmUI.NumericTextBox()
        Me._lbl_3 = New System.Windows.Forms.Label()
        Me.PanelNumBedrooms = New System.Windows.Forms.Panel()
        Me.NumericTextBoxBedrooms = New AkWarmUI.NumericTextBox()
        Me._lbl_5 = New System.Windows.Forms.Label()
        Me.ArithExpressionControlFloorArea = New AkWarmUI.ArithExpressionControl()
        Me.ArithExpressionControlGarageArea = New AkWarmUI.ArithExpressionControl()
        Me.ArithExpressionControlLivingCommonArea = New AkWarmUI.ArithExpressionControl()
        Me.cboHouseType = New System.Windows.Forms.ComboBox()
        Me._lbl_1 = New System.Windows.Forms.Label()
        Me.ImageLinkListControl1 = New AkWarmUI.ImageLinkListControl()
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
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RichTextBoxSOLNORIANotes = New System.Windows.Forms.RichTextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RichTextBoxHomeownerNotes = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BoilerplateSelectionControlGeneral = New AkWarmUI.BoilerplateSelectionControl()
        Me.TabPageIRMs = New System.Windows.Forms.TabPage()
        Me.RepairMeasuresControl1 = New AkWarmUI.RepairMeasuresControl()
        Me.PanelGeneralActuals = New System.Windows.Forms.Panel()
        Me.fraActualEnergy = New System.Windows.Forms.GroupBox()
        Me.NumericTextBoxFuelCost = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxElectricCost = New AkWarmUI.NumericTextBox()
        Me._lbl_7 = New System.Windows.Forms.Label()
        Me._lbl_6 = New System.Windows.Forms.Label()
        Me.RadioGroupBoxWindshielding = New AkWarmUI.RadioGroupBox()
        Me.cmdShieldHelp = New System.Windows.Forms.Button()
        Me.optExposed = New System.Windows.Forms.RadioButton()
        Me.optAverage = New System.Windows.Forms.RadioButton()
        Me.optShielded = New System.Windows.Forms.RadioButton()
        Me.TabShell = New System.Windows.Forms.TabPage()
        Me.PanelShellComponentsList = New System.Windows.Forms.Panel()
        Me.ButtonAddNewShellComponent = New System.Windows.Forms.Button()
        Me.ButtonFindGarageComps = New System.Windows.Forms.Button()
        Me.ButtonAddGarage = New System.Windows.Forms.Button()
        Me.ButtonDeleteComponent = New System.Windows.Forms.Button()
        Me.DataGridViewShellComponentsByCategory = New System.Windows.Forms.DataGridView()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnHasImprovement = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnComponentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnComponentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnRValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelShellInputs = New System.Windows.Forms.Panel()
        Me.PanelShellComponentsListPlaceholder = New System.Windows.Forms.Panel()
        Me.ImprovementInputsControlShellComponent = New AkWarmUI.ImprovementInputsControl()
        Me.TabAir = New System.Windows.Forms.TabPage()
        Me.AirSubTabControl = New System.Windows.Forms.TabControl()
        Me.AirSubtabAirPage = New System.Windows.Forms.TabPage()
        Me.SplitContainerAir = New System.Windows.Forms.SplitContainer()
        Me.NumericUpDownCeilingHeight = New System.Windows.Forms.NumericUpDown()
        Me.LabelCeilingHeight = New System.Windows.Forms.Label()
        Me.GroupBoxAirImprovements = New System.Windows.Forms.GroupBox()
        Me.PanelAirLeakageImprovementInputs = New System.Windows.Forms.Panel()
        Me.NumericTextBoxAirReduction = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxAirCost = New AkWarmUI.NumericTextBox()
        Me.lblAirReduction = New System.Windows.Forms.Label()
        Me.lblAirCost = New System.Windows.Forms.Label()
        Me.ImprovementInputsControlAirLeakage = New AkWarmUI.ImprovementInputsControl()
        Me.LabelCeilingHeightFeet = New System.Windows.Forms.Label()
        Me.cmdHtHelp = New System.Windows.Forms.Button()
        Me.fraEnergyBlower = New System.Windows.Forms.GroupBox()
        Me.NumericTextBoxLivingSpaceCFM50 = New AkWarmUI.NumericTextBox()
        Me.LabelLivingSpaceAirChanges = New System.Windows.Forms.Label()
        Me.TextBoxEnACH = New System.Windows.Forms.TextBox()
        Me.NumericTextBoxCFM50 = New AkWarmUI.NumericTextBox()
        Me.ArithExpressionControlEnVolume = New AkWarmUI.ArithExpressionControl()
        Me.RadioGroupBoxBlowerTestOrEst = New AkWarmUI.RadioGroupBox()
        Me.optACEstimated = New System.Windows.Forms.RadioButton()
        Me.optACBlowerTest = New System.Windows.Forms.RadioButton()
        Me.LabelAirChanges = New System.Windows.Forms.Label()
        Me.PanelAirSpotVentilation = New System.Windows.Forms.Panel()
        Me.GroupBoxSpotVentilation = New System.Windows.Forms.GroupBox()
        Me.SpotVentilationControl1 = New AkWarmUI.SpotVentilationControl()
        Me.PanelAirVentImprovements = New System.Windows.Forms.Panel()
        Me.GroupBoxVentilationImprovements = New System.Windows.Forms.GroupBox()
        Me.ImprovementInputsControlVentilationImprovements = New AkWarmUI.ImprovementInputsControl()
        Me.PanelAirVentilation = New System.Windows.Forms.Panel()
        Me.GroupBoxMechanicalVentilation = New System.Windows.Forms.GroupBox()
        Me.RadioGroupBoxVentilationSystemType = New AkWarmUI.RadioGroupBox()
        Me.optVentTypeHRV = New System.Windows.Forms.RadioButton()
        Me.optVentTypeNoHRV = New System.Windows.Forms.RadioButton()
        Me.optVentTypeNone = New System.Windows.Forms.RadioButton()
        Me.PanelVentSystemDetails = New System.Windows.Forms.Panel()
        Me.LabelVentSystemRequiredFlowRate = New System.Windows.Forms.Label()
        Me.BindingToHome = New System.Windows.Forms.BindingSource(Me.components)
        Me.CheckBoxVentSystemIsBalanced = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVentSystemIsControllable = New System.Windows.Forms.CheckBox()
        Me.NumericTextBoxVentSystemMaxFlowRate = New AkWarmUI.NumericTextBox()
        Me.LabelVentSystemMaxFlowRate = New System.Windows.Forms.Label()
        Me.AirSubtabHealthPage = New System.Windows.Forms.TabPage()
        Me.HealthSafetyApplianceListControl1 = New AkWarmUI.HealthSafetyApplianceListControl()
        Me.TabHeater = New System.Windows.Forms.TabPage()
        Me.TabControlHeaters = New System.Windows.Forms.TabControl()
        Me.TabPagePrimaryHeater = New System.Windows.Forms.TabPage()
        Me.HeaterControlPrimary = New AkWarmUI.HeaterControl()
        Me.TabPageSecondaryHeater = New System.Windows.Forms.TabPage()
        Me.HeaterControlSecondary = New AkWarmUI.HeaterControl()
        Me.PanelHeaterSetback = New System.Windows.Forms.Panel()
        Me.ImprovementInputsControlHeaterSetback = New AkWarmUI.ImprovementInputsControl()
        Me.NumericTextBoxGarageSetpoint = New AkWarmUI.NumericTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumericTextBoxHtgSetpoint = New AkWarmUI.NumericTextBox()
        Me.RadioGroupBoxNightSetbackThermostat = New AkWarmUI.RadioGroupBox()
        Me.optSetbackAll = New System.Windows.Forms.RadioButton()
        Me.optSetbackHalf = New System.Windows.Forms.RadioButton()
        Me.optSetbackNone = New System.Windows.Forms.RadioButton()
        Me.TabHotWater = New System.Windows.Forms.TabPage()
        Me.SplitContainerHotWater = New System.Windows.Forms.SplitContainer()
        Me.fraHotWaterHeater = New System.Windows.Forms.GroupBox()
        Me.pnlDHWinfo = New System.Windows.Forms.Panel()
        Me.LabelEnergyFactorJustification = New System.Windows.Forms.Label()
        Me.TextBoxEnergyFactorJustification = New System.Windows.Forms.TextBox()
        Me.NumericTextBoxEnergyFactor = New AkWarmUI.NumericTextBox()
        Me.GroupBoxDHWReplacement = New System.Windows.Forms.GroupBox()
        Me.ImprovementInputsControlDHW = New AkWarmUI.ImprovementInputsControl()
        Me.HeaterSelectionControlDHW = New AkWarmUI.HeaterSelectionControl()
        Me.LinkLabelGAMA = New System.Windows.Forms.LinkLabel()
        Me.RadioGroupBoxDHWLocation = New AkWarmUI.RadioGroupBox()
        Me.optDHWLocUnCond = New System.Windows.Forms.RadioButton()
        Me.optDWHLocSemiCond = New System.Windows.Forms.RadioButton()
        Me.optDHWLocConditioned = New System.Windows.Forms.RadioButton()
        Me.chkBlanket = New System.Windows.Forms.CheckBox()
        Me.LabelDHWEquipType = New System.Windows.Forms.Label()
        Me.ComboBoxDHWFuelType = New System.Windows.Forms.ComboBox()
        Me.LabelDHWFuelType = New System.Windows.Forms.Label()
        Me.fraDesignHeatLoss = New System.Windows.Forms.GroupBox()
        Me.DesignHeatLossControl1 = New AkWarmUI.DesignHeatLossControl()
        Me.TabCooling = New System.Windows.Forms.TabPage()
        Me.GroupBoxCoolingSystem = New System.Windows.Forms.GroupBox()
        Me.PanelCoolingSystemDetails = New System.Windows.Forms.Panel()
        Me.GroupBoxCoolingSystemDistribution = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCoolingSystemDistributionType = New System.Windows.Forms.ComboBox()
        Me.CheckBoxCoolingSystemDistributionMeetsIECCReducedLeakageSpec = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoolingSystemDistributionInConditionedSpace = New System.Windows.Forms.CheckBox()
        Me.LabelCoolingDistributionType = New System.Windows.Forms.Label()
        Me.NumericTextBoxCoolingSystemSEER = New AkWarmUI.NumericTextBox()
        Me.LabelCoolingSystemSEER = New System.Windows.Forms.Label()
        Me.NumericTextBoxCoolingSystemSetpoint = New AkWarmUI.NumericTextBox()
        Me.LabelCoolingSystemSetpoint = New System.Windows.Forms.Label()
        Me.CheckBoxCoolingSystemIsPresent = New System.Windows.Forms.CheckBox()
        Me.TabLightsAndAppliances = New System.Windows.Forms.TabPage()
        Me.RadioGroupBoxLightsAndAppliances = New AkWarmUI.RadioGroupBox()
        Me.PanelLightsAndAppliancesInputs = New System.Windows.Forms.Panel()
        Me.PanelLightsAndApplinacesItemizedInputs = New System.Windows.Forms.Panel()
        Me.LightsAndAppliancesControl1 = New AkWarmUI.LightsAndAppliancesControl()
        Me.PanelLightsAndApplinacesBasicInputs = New System.Windows.Forms.Panel()
        Me.fraOtherMajor = New System.Windows.Forms.GroupBox()
        Me.RadioGroupBoxRange = New AkWarmUI.RadioGroupBox()
        Me.optRangePropane = New System.Windows.Forms.RadioButton()
        Me.optRangeGas = New System.Windows.Forms.RadioButton()
        Me.optRangeNone = New System.Windows.Forms.RadioButton()
        Me.optRangeElectric = New System.Windows.Forms.RadioButton()
        Me.RadioGroupBoxOven = New AkWarmUI.RadioGroupBox()
        Me.optOvenPropane = New System.Windows.Forms.RadioButton()
        Me.optOvenGas = New System.Windows.Forms.RadioButton()
        Me.optOvenNone = New System.Windows.Forms.RadioButton()
        Me.optOvenElectric = New System.Windows.Forms.RadioButton()
        Me.RadioGroupBoxDryer = New AkWarmUI.RadioGroupBox()
        Me.optDryerNone = New System.Windows.Forms.RadioButton()
        Me.optDryerPropane = New System.Windows.Forms.RadioButton()
        Me.optDryerElectric = New System.Windows.Forms.RadioButton()
        Me.optDryerGas = New System.Windows.Forms.RadioButton()
        Me.RadioGroupBoxMiscElectricUse = New AkWarmUI.RadioGroupBox()
        Me.optOtherUseHigh = New System.Windows.Forms.RadioButton()
        Me.lblMiscElec = New System.Windows.Forms.Label()
        Me.optOtherUseAverage = New System.Windows.Forms.RadioButton()
        Me.optOtherUseLow = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLightsAndAppliancesItemizedInputs = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLightsAndApplinacesBasicInputs = New System.Windows.Forms.RadioButton()
        Me.TabActualsRenewables = New System.Windows.Forms.TabPage()
        Me.TabControlActualsRenewables = New System.Windows.Forms.TabControl()
        Me.TabPageActuals = New System.Windows.Forms.TabPage()
        Me.GroupBoxFuelUsage = New System.Windows.Forms.GroupBox()
        Me.FuelUseListControl = New AkWarmUI.FuelUseListControl()
        Me.TabPageActualConsumption = New System.Windows.Forms.TabPage()
        Me.ActualUsagesControlHome = New AkWarmUI.ActualUsagesControl()
        Me.TabPageRenewables = New System.Windows.Forms.TabPage()
        Me.RenewablesListControl1 = New AkWarmUI.RenewablesListControl()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.ToolTipHints = New System.Windows.Forms.ToolTip(Me.components)
        Me.BindingToShellComponents = New System.Windows.Forms.BindingSource(Me.components)
        Me.HomeMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPrintInputs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportClientTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemExportToHPXML = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHomeEnergyScore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExportForHouseRater = New System.Windows.Forms.ToolStripMenuItem()
        Me.QCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowBindingInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowFormSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RaiseAnErrorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowFileDebugInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BindingToHeaters = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingToDHWHeaters = New System.Windows.Forms.BindingSource(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalculationResultsControlHome = New AkWarmUI.CalculationResultsControl()
        Me.TabControlHomeInputs.SuspendLayout()
        Me.tabClient.SuspendLayout()
        CType(Me.SplitContainerClientTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerClientTab.Panel1.SuspendLayout()
        Me.SplitContainerClientTab.Panel2.SuspendLayout()
        Me.SplitContainerClientTab.SuspendLayout()
        Me.fraCompanyName.SuspendLayout()
        Me.RadioGroupBoxOwnerType.SuspendLayout()
        Me.fraClientAddr.SuspendLayout()
        Me.fraHomeAddr.SuspendLayout()
        Me.PanelStreetAddress.SuspendLayout()
        Me.PanelLatLong.SuspendLayout()
        Me.fraClientName.SuspendLayout()
        Me.PanelClientBEES.SuspendLayout()
        Me.GroupBoxBEESDetails.SuspendLayout()
        Me.PanelClientRater.SuspendLayout()
        Me.pnlRater.SuspendLayout()
        Me.PanelClientRating.SuspendLayout()
        Me.fraRatingInfo.SuspendLayout()
        Me.PanelApplicationNumber.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.SplitContainerGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerGeneral.Panel1.SuspendLayout()
        Me.SplitContainerGeneral.Panel2.SuspendLayout()
        Me.SplitContainerGeneral.SuspendLayout()
        Me.fraOccupancy.SuspendLayout()
        Me.RadioGroupBoxOccupancy.SuspendLayout()
        Me.fraHouseType.SuspendLayout()
        Me.TableLayoutPanelHouseType.SuspendLayout()
        Me.PanelMobileHomeSN.SuspendLayout()
        Me.PanelUnitLocation.SuspendLayout()
        Me.PanelNumLivingUnits.SuspendLayout()
        Me.PanelYearBuilt.SuspendLayout()
        Me.PanelNumBedrooms.SuspendLayout()
        Me.tabNotes.SuspendLayout()
        Me.ContextMenuStripRichTextBox.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPageIRMs.SuspendLayout()
        Me.PanelGeneralActuals.SuspendLayout()
        Me.fraActualEnergy.SuspendLayout()
        Me.RadioGroupBoxWindshielding.SuspendLayout()
        Me.TabShell.SuspendLayout()
        Me.PanelShellComponentsList.SuspendLayout()
        CType(Me.DataGridViewShellComponentsByCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAir.SuspendLayout()
        Me.AirSubTabControl.SuspendLayout()
        Me.AirSubtabAirPage.SuspendLayout()
        CType(Me.SplitContainerAir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerAir.Panel1.SuspendLayout()
        Me.SplitContainerAir.Panel2.SuspendLayout()
        Me.SplitContainerAir.SuspendLayout()
        CType(Me.NumericUpDownCeilingHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAirImprovements.SuspendLayout()
        Me.PanelAirLeakageImprovementInputs.SuspendLayout()
        Me.fraEnergyBlower.SuspendLayout()
        Me.RadioGroupBoxBlowerTestOrEst.SuspendLayout()
        Me.PanelAirSpotVentilation.SuspendLayout()
        Me.GroupBoxSpotVentilation.SuspendLayout()
        Me.PanelAirVentImprovements.SuspendLayout()
        Me.GroupBoxVentilationImprovements.SuspendLayout()
        Me.PanelAirVentilation.SuspendLayout()
        Me.GroupBoxMechanicalVentilation.SuspendLayout()
        Me.RadioGroupBoxVentilationSystemType.SuspendLayout()
        Me.PanelVentSystemDetails.SuspendLayout()
        CType(Me.BindingToHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AirSubtabHealthPage.SuspendLayout()
        Me.TabHeater.SuspendLayout()
        Me.TabControlHeaters.SuspendLayout()
        Me.TabPagePrimaryHeater.SuspendLayout()
        Me.TabPageSecondaryHeater.SuspendLayout()
        Me.PanelHeaterSetback.SuspendLayout()
        Me.RadioGroupBoxNightSetbackThermostat.SuspendLayout()
        Me.TabHotWater.SuspendLayout()
        CType(Me.SplitContainerHotWater, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerHotWater.Panel1.SuspendLayout()
        Me.SplitContainerHotWater.Panel2.SuspendLayout()
        Me.SplitContainerHotWater.SuspendLayout()
        Me.fraHotWaterHeater.SuspendLayout()
        Me.pnlDHWinfo.SuspendLayout()
        Me.GroupBoxDHWReplacement.SuspendLayout()
        Me.RadioGroupBoxDHWLocation.SuspendLayout()
        Me.fraDesignHeatLoss.SuspendLayout()
        Me.TabCooling.SuspendLayout()
        Me.GroupBoxCoolingSystem.SuspendLayout()
        Me.PanelCoolingSystemDetails.SuspendLayout()
        Me.GroupBoxCoolingSystemDistribution.SuspendLayout()
        Me.TabLightsAndAppliances.SuspendLayout()
        Me.RadioGroupBoxLightsAndAppliances.SuspendLayout()
        Me.PanelLightsAndAppliancesInputs.SuspendLayout()
        Me.PanelLightsAndApplinacesItemizedInputs.SuspendLayout()
        Me.PanelLightsAndApplinacesBasicInputs.SuspendLayout()
        Me.fraOtherMajor.SuspendLayout()
        Me.RadioGroupBoxRange.SuspendLayout()
        Me.RadioGroupBoxOven.SuspendLayout()
        Me.RadioGroupBoxDryer.SuspendLayout()
        Me.RadioGroupBoxMiscElectricUse.SuspendLayout()
        Me.TabActualsRenewables.SuspendLayout()
        Me.TabControlActualsRenewables.SuspendLayout()
        Me.TabPageActuals.SuspendLayout()
        Me.GroupBoxFuelUsage.SuspendLayout()
        Me.TabPageActualConsumption.SuspendLayout()
        Me.TabPageRenewables.SuspendLayout()
        CType(Me.BindingToShellComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HomeMenuStrip.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToHeaters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToDHWHeaters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlHomeInputs
        '
        Me.TabControlHomeInputs.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControlHomeInputs.Controls.Add(Me.tabClient)
        Me.TabControlHomeInputs.Controls.Add(Me.tabGeneral)
        Me.TabControlHomeInputs.Controls.Add(Me.TabShell)
        Me.TabControlHomeInputs.Controls.Add(Me.TabAir)
        Me.TabControlHomeInputs.Controls.Add(Me.TabHeater)
        Me.TabControlHomeInputs.Controls.Add(Me.TabHotWater)
        Me.TabControlHomeInputs.Controls.Add(Me.TabCooling)
        Me.TabControlHomeInputs.Controls.Add(Me.TabLightsAndAppliances)
        Me.TabControlHomeInputs.Controls.Add(Me.TabActualsRenewables)
        Me.TabControlHomeInputs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlHomeInputs.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpNavigator(Me.TabControlHomeInputs, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.TabControlHomeInputs.ItemSize = New System.Drawing.Size(60, 32)
        Me.TabControlHomeInputs.Location = New System.Drawing.Point(0, 2)
        Me.TabControlHomeInputs.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControlHomeInputs.MinimumSize = New System.Drawing.Size(900, 600)
        Me.TabControlHomeInputs.Name = "TabControlHomeInputs"
        Me.TabControlHomeInputs.Padding = New System.Drawing.Point(6, 1)
        Me.TabControlHomeInputs.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControlHomeInputs, True)
        Me.TabControlHomeInputs.Size = New System.Drawing.Size(1002, 714)
        Me.TabControlHomeInputs.TabIndex = 0
        '
        'tabClient
        '
        Me.tabClient.AutoScroll = True
        Me.tabClient.Controls.Add(Me.SplitContainerClientTab)
        Me.HelpProvider1.SetHelpKeyword(Me.tabClient, "res-client-home-info")
        Me.HelpProvider1.SetHelpNavigator(Me.tabClient, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabClient.Location = New System.Drawing.Point(4, 36)
        Me.tabClient.Margin = New System.Windows.Forms.Padding(4)
        Me.tabClient.Name = "tabClient"
        Me.HelpProvider1.SetShowHelp(Me.tabClient, True)
        Me.tabClient.Size = New System.Drawing.Size(994, 674)
        Me.tabClient.TabIndex = 0
        Me.tabClient.Text = "Client"
        Me.tabClient.UseVisualStyleBackColor = True
        '
        'SplitContainerClientTab
        '
        Me.SplitContainerClientTab.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainerClientTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerClientTab.IsSplitterFixed = True
        Me.SplitContainerClientTab.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerClientTab.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerClientTab.Name = "SplitContainerClientTab"
        '
        'SplitContainerClientTab.Panel1
        '
        Me.SplitContainerClientTab.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerClientTab.Panel1.Controls.Add(Me.fraCompanyName)
        Me.SplitContainerClientTab.Panel1.Controls.Add(Me.RadioGroupBoxOwnerType)
        Me.SplitContainerClientTab.Panel1.Controls.Add(Me.fraClientAddr)
        Me.SplitContainerClientTab.Panel1.Controls.Add(Me.fraHomeAddr)
        Me.SplitContainerClientTab.Panel1.Controls.Add(Me.fraClientName)
        Me.SplitContainerClientTab.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.SplitContainerClientTab.Panel1MinSize = 50
        '
        'SplitContainerClientTab.Panel2
        '
        Me.SplitContainerClientTab.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerClientTab.Panel2.Controls.Add(Me.PanelClientBEES)
        Me.SplitContainerClientTab.Panel2.Controls.Add(Me.PanelClientRater)
        Me.SplitContainerClientTab.Panel2.Controls.Add(Me.PanelClientRating)
        Me.SplitContainerClientTab.Panel2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.SplitContainerClientTab.Panel2MinSize = 50
        Me.SplitContainerClientTab.Size = New System.Drawing.Size(994, 674)
        Me.SplitContainerClientTab.SplitterDistance = 490
        Me.SplitContainerClientTab.SplitterWidth = 1
        Me.SplitContainerClientTab.TabIndex = 0
        '
        'fraCompanyName
        '
        Me.fraCompanyName.Controls.Add(Me.LabelClientCompanyContactFirst)
        Me.fraCompanyName.Controls.Add(Me.LabelClientCompanyContactLast)
        Me.fraCompanyName.Controls.Add(Me.txtClientCompanyContactFirst)
        Me.fraCompanyName.Controls.Add(Me.txtClientCompanyContactLast)
        Me.fraCompanyName.Controls.Add(Me.LabelClientCompanyContact)
        Me.fraCompanyName.Controls.Add(Me.txtClientCompany)
        Me.fraCompanyName.Controls.Add(Me.LabelClientCompany)
        Me.fraCompanyName.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold)
        Me.fraCompanyName.Location = New System.Drawing.Point(4, 64)
        Me.fraCompanyName.Name = "fraCompanyName"
        Me.fraCompanyName.Size = New System.Drawing.Size(478, 116)
        Me.fraCompanyName.TabIndex = 1
        Me.fraCompanyName.TabStop = False
        Me.fraCompanyName.Text = "Client Name"
        '
        'LabelClientCompanyContactFirst
        '
        Me.LabelClientCompanyContactFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelClientCompanyContactFirst.AutoSize = True
        Me.LabelClientCompanyContactFirst.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientCompanyContactFirst.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientCompanyContactFirst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientCompanyContactFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientCompanyContactFirst.Location = New System.Drawing.Point(290, 84)
        Me.LabelClientCompanyContactFirst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientCompanyContactFirst.Name = "LabelClientCompanyContactFirst"
        Me.LabelClientCompanyContactFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientCompanyContactFirst.Size = New System.Drawing.Size(33, 14)
        Me.LabelClientCompanyContactFirst.TabIndex = 14
        Me.LabelClientCompanyContactFirst.Text = "First:"
        '
        'LabelClientCompanyContactLast
        '
        Me.LabelClientCompanyContactLast.AutoSize = True
        Me.LabelClientCompanyContactLast.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientCompanyContactLast.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientCompanyContactLast.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientCompanyContactLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientCompanyContactLast.Location = New System.Drawing.Point(10, 82)
        Me.LabelClientCompanyContactLast.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientCompanyContactLast.Name = "LabelClientCompanyContactLast"
        Me.LabelClientCompanyContactLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientCompanyContactLast.Size = New System.Drawing.Size(33, 14)
        Me.LabelClientCompanyContactLast.TabIndex = 13
        Me.LabelClientCompanyContactLast.Text = "&Last:"
        '
        'txtClientCompanyContactFirst
        '
        Me.txtClientCompanyContactFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientCompanyContactFirst.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientCompanyContactFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientCompanyContactFirst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientCompanyContactFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientCompanyContactFirst.Location = New System.Drawing.Point(338, 81)
        Me.txtClientCompanyContactFirst.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientCompanyContactFirst.MaxLength = 0
        Me.txtClientCompanyContactFirst.Name = "txtClientCompanyContactFirst"
        Me.txtClientCompanyContactFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientCompanyContactFirst.Size = New System.Drawing.Size(120, 22)
        Me.txtClientCompanyContactFirst.TabIndex = 12
        '
        'txtClientCompanyContactLast
        '
        Me.txtClientCompanyContactLast.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientCompanyContactLast.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientCompanyContactLast.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientCompanyContactLast.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientCompanyContactLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtClientCompanyContactLast, "")
        Me.HelpProvider1.SetHelpNavigator(Me.txtClientCompanyContactLast, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me.txtClientCompanyContactLast, "")
        Me.txtClientCompanyContactLast.Location = New System.Drawing.Point(60, 81)
        Me.txtClientCompanyContactLast.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientCompanyContactLast.MaxLength = 0
        Me.txtClientCompanyContactLast.Name = "txtClientCompanyContactLast"
        Me.txtClientCompanyContactLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.txtClientCompanyContactLast, True)
        Me.txtClientCompanyContactLast.Size = New System.Drawing.Size(202, 22)
        Me.txtClientCompanyContactLast.TabIndex = 11
        '
        'LabelClientCompanyContact
        '
        Me.LabelClientCompanyContact.AutoSize = True
        Me.LabelClientCompanyContact.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientCompanyContact.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientCompanyContact.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientCompanyContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientCompanyContact.Location = New System.Drawing.Point(10, 56)
        Me.LabelClientCompanyContact.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientCompanyContact.Name = "LabelClientCompanyContact"
        Me.LabelClientCompanyContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientCompanyContact.Size = New System.Drawing.Size(89, 14)
        Me.LabelClientCompanyContact.TabIndex = 10
        Me.LabelClientCompanyContact.Text = "&Contact Name:"
        '
        'txtClientCompany
        '
        Me.txtClientCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientCompany.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientCompany.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientCompany.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientCompany.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtClientCompany, "")
        Me.HelpProvider1.SetHelpNavigator(Me.txtClientCompany, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me.txtClientCompany, "")
        Me.txtClientCompany.Location = New System.Drawing.Point(119, 24)
        Me.txtClientCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientCompany.MaxLength = 0
        Me.txtClientCompany.Name = "txtClientCompany"
        Me.txtClientCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.txtClientCompany, True)
        Me.txtClientCompany.Size = New System.Drawing.Size(335, 22)
        Me.txtClientCompany.TabIndex = 9
        '
        'LabelClientCompany
        '
        Me.LabelClientCompany.AutoSize = True
        Me.LabelClientCompany.BackColor = System.Drawing.Color.Transparent
        Me.LabelClientCompany.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelClientCompany.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientCompany.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelClientCompany.Location = New System.Drawing.Point(9, 27)
        Me.LabelClientCompany.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientCompany.Name = "LabelClientCompany"
        Me.LabelClientCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelClientCompany.Size = New System.Drawing.Size(96, 14)
        Me.LabelClientCompany.TabIndex = 8
        Me.LabelClientCompany.Text = "&Company Name:"
        '
        'RadioGroupBoxOwnerType
        '
        Me.RadioGroupBoxOwnerType.Controls.Add(Me.LabelOwnerType)
        Me.RadioGroupBoxOwnerType.Controls.Add(Me.optOwnerTypeCompany)
        Me.RadioGroupBoxOwnerType.Controls.Add(Me.optOwnerTypeIndividual)
        Me.RadioGroupBoxOwnerType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxOwnerType.Location = New System.Drawing.Point(5, 4)
        Me.RadioGroupBoxOwnerType.Name = "RadioGroupBoxOwnerType"
        Me.RadioGroupBoxOwnerType.Size = New System.Drawing.Size(453, 53)
        Me.RadioGroupBoxOwnerType.TabIndex = 0
        Me.RadioGroupBoxOwnerType.TabStop = False
        Me.RadioGroupBoxOwnerType.Value = "0"
        '
        'LabelOwnerType
        '
        Me.LabelOwnerType.AutoSize = True
        Me.LabelOwnerType.Location = New System.Drawing.Point(9, 22)
        Me.LabelOwnerType.Name = "LabelOwnerType"
        Me.LabelOwnerType.Size = New System.Drawing.Size(125, 14)
        Me.LabelOwnerType.TabIndex = 2
        Me.LabelOwnerType.Text = "&Building Owner Type:"
        '
        'optOwnerTypeCompany
        '
        Me.optOwnerTypeCompany.AutoSize = True
        Me.optOwnerTypeCompany.Location = New System.Drawing.Point(298, 22)
        Me.optOwnerTypeCompany.Name = "optOwnerTypeCompany"
        Me.optOwnerTypeCompany.Size = New System.Drawing.Size(75, 18)
        Me.optOwnerTypeCompany.TabIndex = 1
        Me.optOwnerTypeCompany.Tag = "1"
        Me.optOwnerTypeCompany.Text = "Company"
        Me.optOwnerTypeCompany.UseVisualStyleBackColor = True
        '
        'optOwnerTypeIndividual
        '
        Me.optOwnerTypeIndividual.AutoSize = True
        Me.optOwnerTypeIndividual.Checked = True
        Me.optOwnerTypeIndividual.Location = New System.Drawing.Point(167, 22)
        Me.optOwnerTypeIndividual.Name = "optOwnerTypeIndividual"
        Me.optOwnerTypeIndividual.Size = New System.Drawing.Size(75, 18)
        Me.optOwnerTypeIndividual.TabIndex = 0
        Me.optOwnerTypeIndividual.TabStop = True
        Me.optOwnerTypeIndividual.Tag = "0"
        Me.optOwnerTypeIndividual.Text = "Individual"
        Me.optOwnerTypeIndividual.UseVisualStyleBackColor = True
        '
        'fraClientAddr
        '
        Me.fraClientAddr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraClientAddr.BackColor = System.Drawing.SystemColors.Control
        Me.fraClientAddr.Controls.Add(Me.txtClientPhone)
        Me.fraClientAddr.Controls.Add(Me.TextBoxClientEmail)
        Me.fraClientAddr.Controls.Add(Me.LabelClientEmail)
        Me.fraClientAddr.Controls.Add(Me.chkSameAsHome)
        Me.fraClientAddr.Controls.Add(Me.txtClientAddr1)
        Me.fraClientAddr.Controls.Add(Me.txtClientAddr2)
        Me.fraClientAddr.Controls.Add(Me.txtClientZip)
        Me.fraClientAddr.Controls.Add(Me.txtClientCity)
        Me.fraClientAddr.Controls.Add(Me.txtClientState)
        Me.fraClientAddr.Controls.Add(Me.Label43)
        Me.fraClientAddr.Controls.Add(Me.Label44)
        Me.fraClientAddr.Controls.Add(Me.Label45)
        Me.fraClientAddr.Controls.Add(Me.Label46)
        Me.fraClientAddr.Controls.Add(Me.Label47)
        Me.fraClientAddr.Controls.Add(Me.Label48)
        Me.fraClientAddr.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraClientAddr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraClientAddr.Location = New System.Drawing.Point(4, 443)
        Me.fraClientAddr.Margin = New System.Windows.Forms.Padding(4)
        Me.fraClientAddr.Name = "fraClientAddr"
        Me.fraClientAddr.Padding = New System.Windows.Forms.Padding(0)
        Me.fraClientAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraClientAddr.Size = New System.Drawing.Size(479, 215)
        Me.fraClientAddr.TabIndex = 2
        Me.fraClientAddr.TabStop = False
        Me.fraClientAddr.Text = "Client Mailing Address"
        '
        'txtClientPhone
        '
        Me.txtClientPhone.AllowDecimal = False
        Me.txtClientPhone.AllowNegative = False
        Me.txtClientPhone.AllowNull = False
        Me.txtClientPhone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientPhone.FormatString = "###-###-####"
        Me.txtClientPhone.Location = New System.Drawing.Point(301, 141)
        Me.txtClientPhone.Name = "txtClientPhone"
        Me.txtClientPhone.Size = New System.Drawing.Size(154, 22)
        Me.txtClientPhone.TabIndex = 16
        Me.txtClientPhone.Text = "--"
        Me.txtClientPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtClientPhone.Value = 0
        '
        'TextBoxClientEmail
        '
        Me.TextBoxClientEmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxClientEmail.Location = New System.Drawing.Point(61, 176)
        Me.TextBoxClientEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxClientEmail.Name = "TextBoxClientEmail"
        Me.TextBoxClientEmail.Size = New System.Drawing.Size(360, 22)
        Me.TextBoxClientEmail.TabIndex = 14
        '
        'LabelClientEmail
        '
        Me.LabelClientEmail.AutoSize = True
        Me.LabelClientEmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClientEmail.Location = New System.Drawing.Point(8, 180)
        Me.LabelClientEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClientEmail.Name = "LabelClientEmail"
        Me.LabelClientEmail.Size = New System.Drawing.Size(38, 14)
        Me.LabelClientEmail.TabIndex = 13
        Me.LabelClientEmail.Text = "Email:"
        '
        'chkSameAsHome
        '
        Me.chkSameAsHome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSameAsHome.AutoSize = True
        Me.chkSameAsHome.BackColor = System.Drawing.SystemColors.Control
        Me.chkSameAsHome.Checked = True
        Me.chkSameAsHome.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSameAsHome.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSameAsHome.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSameAsHome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSameAsHome.Location = New System.Drawing.Point(316, -1)
        Me.chkSameAsHome.Margin = New System.Windows.Forms.Padding(4)
        Me.chkSameAsHome.Name = "chkSameAsHome"
        Me.chkSameAsHome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSameAsHome.Size = New System.Drawing.Size(154, 18)
        Me.chkSameAsHome.TabIndex = 0
        Me.chkSameAsHome.Text = "Sa&me as Home Address"
        Me.chkSameAsHome.UseVisualStyleBackColor = False
        '
        'txtClientAddr1
        '
        Me.txtClientAddr1.AcceptsReturn = True
        Me.txtClientAddr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientAddr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientAddr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientAddr1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientAddr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientAddr1.Location = New System.Drawing.Point(119, 37)
        Me.txtClientAddr1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientAddr1.MaxLength = 0
        Me.txtClientAddr1.Name = "txtClientAddr1"
        Me.txtClientAddr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientAddr1.Size = New System.Drawing.Size(350, 22)
        Me.txtClientAddr1.TabIndex = 2
        '
        'txtClientAddr2
        '
        Me.txtClientAddr2.AcceptsReturn = True
        Me.txtClientAddr2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientAddr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientAddr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientAddr2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientAddr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientAddr2.Location = New System.Drawing.Point(119, 71)
        Me.txtClientAddr2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientAddr2.MaxLength = 0
        Me.txtClientAddr2.Name = "txtClientAddr2"
        Me.txtClientAddr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientAddr2.Size = New System.Drawing.Size(350, 22)
        Me.txtClientAddr2.TabIndex = 4
        '
        'txtClientZip
        '
        Me.txtClientZip.AcceptsReturn = True
        Me.txtClientZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientZip.Location = New System.Drawing.Point(140, 140)
        Me.txtClientZip.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientZip.MaxLength = 0
        Me.txtClientZip.Name = "txtClientZip"
        Me.txtClientZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientZip.Size = New System.Drawing.Size(88, 22)
        Me.txtClientZip.TabIndex = 10
        '
        'txtClientCity
        '
        Me.txtClientCity.AcceptsReturn = True
        Me.txtClientCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientCity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientCity.Location = New System.Drawing.Point(71, 104)
        Me.txtClientCity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientCity.MaxLength = 0
        Me.txtClientCity.Name = "txtClientCity"
        Me.txtClientCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientCity.Size = New System.Drawing.Size(270, 22)
        Me.txtClientCity.TabIndex = 6
        '
        'txtClientState
        '
        Me.txtClientState.AcceptsReturn = True
        Me.txtClientState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClientState.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientState.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientState.Location = New System.Drawing.Point(428, 104)
        Me.txtClientState.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientState.MaxLength = 0
        Me.txtClientState.Name = "txtClientState"
        Me.txtClientState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientState.Size = New System.Drawing.Size(40, 22)
        Me.txtClientState.TabIndex = 8
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label43.Location = New System.Drawing.Point(237, 144)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(46, 14)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "&Phone:"
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label44.Location = New System.Drawing.Point(380, 108)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(41, 14)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "State:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label45.Location = New System.Drawing.Point(7, 108)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(31, 14)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "City:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label46.Location = New System.Drawing.Point(8, 145)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(107, 14)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "Z&ip Code, 5 Digits:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label47.Location = New System.Drawing.Point(7, 74)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(82, 14)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Address Ln 2:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
