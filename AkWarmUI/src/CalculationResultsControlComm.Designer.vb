<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculationResultsControlComm
    Inherits System.Windows.Forms.UserControl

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControlResults = New System.Windows.Forms.TabControl()
        Me.TabPageSummary = New System.Windows.Forms.TabPage()
        Me.DataGridViewSummaryCosts = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanelSummaryGraphs = New System.Windows.Forms.FlowLayoutPanel()
        Me.TabPageImprovements = New System.Windows.Forms.TabPage()
        Me.DataGridViewImprovements = New System.Windows.Forms.DataGridView()
        Me.DataGridViewImprovementTotals = New System.Windows.Forms.DataGridView()
        Me.TabPageFuelUse = New System.Windows.Forms.TabPage()
        Me.TabPageReports = New System.Windows.Forms.TabPage()
        Me.TabPageCustom = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelExcel = New System.Windows.Forms.Label()
        Me.ButtonXML = New System.Windows.Forms.Button()
        Me.ButtonExcelOut = New System.Windows.Forms.Button()
        Me.ButtonTest = New System.Windows.Forms.Button()
        Me.IsCostEffectiveDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ImprovementItemResultsListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportListControlCommercial = New AkWarmReporting.ReportListControl()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalEnergyCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HeatingCosts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoolingCosts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DHWCosts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VentilationCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LightingCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RefrigerationCosts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherElectricalCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CookingCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LaundryCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnServiceFees = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImproveCatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BCratioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstallCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SavingsAnnualDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaintCostPVDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SavingsPVDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BreakEvenCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnergyCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CO2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CO2savingsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Totals = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SIR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstalledCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnualEnergySavings = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnualMaintSavings = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BreakEvenCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CO2Savings = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActualVsModeledControl1 = New AkWarmUI.ActualVsModeledControl()
        Me.TabControlResults.SuspendLayout()
        Me.TabPageSummary.SuspendLayout()
        CType(Me.DataGridViewSummaryCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageImprovements.SuspendLayout()
        CType(Me.DataGridViewImprovements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewImprovementTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageFuelUse.SuspendLayout()
        Me.TabPageReports.SuspendLayout()
        Me.TabPageCustom.SuspendLayout()
        CType(Me.ImprovementItemResultsListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlResults
        '
        Me.TabControlResults.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControlResults.Controls.Add(Me.TabPageSummary)
        Me.TabControlResults.Controls.Add(Me.TabPageImprovements)
        Me.TabControlResults.Controls.Add(Me.TabPageFuelUse)
        Me.TabControlResults.Controls.Add(Me.TabPageReports)
        Me.TabControlResults.Controls.Add(Me.TabPageCustom)
        Me.TabControlResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlResults.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlResults.ItemSize = New System.Drawing.Size(60, 32)
        Me.TabControlResults.Location = New System.Drawing.Point(0, 0)
        Me.TabControlResults.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControlResults.Name = "TabControlResults"
        Me.TabControlResults.SelectedIndex = 0
        Me.TabControlResults.Size = New System.Drawing.Size(911, 615)
        Me.TabControlResults.TabIndex = 0
        '
        'TabPageSummary
        '
        Me.TabPageSummary.Controls.Add(Me.DataGridViewSummaryCosts)
        Me.TabPageSummary.Controls.Add(Me.FlowLayoutPanelSummaryGraphs)
        Me.TabPageSummary.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageSummary.Location = New System.Drawing.Point(4, 36)
        Me.TabPageSummary.Name = "TabPageSummary"
        Me.TabPageSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSummary.Size = New System.Drawing.Size(903, 575)
        Me.TabPageSummary.TabIndex = 0
        Me.TabPageSummary.Text = "Summary"
        Me.TabPageSummary.UseVisualStyleBackColor = True
        '
        'DataGridViewSummaryCosts
        '
        Me.DataGridViewSummaryCosts.AllowUserToAddRows = False
        Me.DataGridViewSummaryCosts.AllowUserToDeleteRows = False
        Me.DataGridViewSummaryCosts.AllowUserToResizeRows = False
        Me.DataGridViewSummaryCosts.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewSummaryCosts.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewSummaryCosts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewSummaryCosts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSummaryCosts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Description, Me.TotalEnergyCost, Me.HeatingCosts, Me.CoolingCosts, Me.DHWCosts, Me.VentilationCost, Me.LightingCost, Me.RefrigerationCosts, Me.OtherElectricalCost, Me.CookingCost, Me.LaundryCost, Me.ColumnServiceFees})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.Format = "C0"
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewSummaryCosts.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewSummaryCosts.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridViewSummaryCosts.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewSummaryCosts.MultiSelect = False
        Me.DataGridViewSummaryCosts.Name = "DataGridViewSummaryCosts"
        Me.DataGridViewSummaryCosts.ReadOnly = True
        Me.DataGridViewSummaryCosts.RowHeadersVisible = False
        DataGridViewCellStyle3.Format = "C0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewSummaryCosts.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewSummaryCosts.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridViewSummaryCosts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridViewSummaryCosts.Size = New System.Drawing.Size(897, 130)
        Me.DataGridViewSummaryCosts.TabIndex = 0
        '
        'FlowLayoutPanelSummaryGraphs
        '
        Me.FlowLayoutPanelSummaryGraphs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanelSummaryGraphs.AutoScroll = True
        Me.FlowLayoutPanelSummaryGraphs.Location = New System.Drawing.Point(6, 139)
        Me.FlowLayoutPanelSummaryGraphs.Name = "FlowLayoutPanelSummaryGraphs"
        Me.FlowLayoutPanelSummaryGraphs.Size = New System.Drawing.Size(894, 433)
        Me.FlowLayoutPanelSummaryGraphs.TabIndex = 1
        '
        'TabPageImprovements
        '
        Me.TabPageImprovements.Controls.Add(Me.DataGridViewImprovements)
        Me.TabPageImprovements.Controls.Add(Me.DataGridViewImprovementTotals)
        Me.TabPageImprovements.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageImprovements.Location = New System.Drawing.Point(4, 36)
        Me.TabPageImprovements.Name = "TabPageImprovements"
        Me.TabPageImprovements.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImprovements.Size = New System.Drawing.Size(903, 575)
        Me.TabPageImprovements.TabIndex = 1
        Me.TabPageImprovements.Text = "Improvements"
        Me.TabPageImprovements.UseVisualStyleBackColor = True
        '
        'DataGridViewImprovements
        '
        Me.DataGridViewImprovements.AllowUserToAddRows = False
        Me.DataGridViewImprovements.AllowUserToDeleteRows = False
        Me.DataGridViewImprovements.AllowUserToResizeRows = False
        Me.DataGridViewImprovements.AutoGenerateColumns = False
        Me.DataGridViewImprovements.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewImprovements.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewImprovements.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IsCostEffectiveDataGridViewCheckBoxColumn, Me.ImproveCatDataGridViewTextBoxColumn, Me.LocationDataGridViewTextBoxColumn, Me.ExistingSysDescriptionDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.BCratioDataGridViewTextBoxColumn, Me.InstallCostDataGridViewTextBoxColumn, Me.SavingsAnnualDataGridViewTextBoxColumn, Me.MaintSavingsAnnualDataGridViewTextBoxColumn, Me.MaintCostPVDataGridViewTextBoxColumn, Me.SavingsPVDataGridViewTextBoxColumn, Me.BreakEvenCostDataGridViewTextBoxColumn, Me.EnergyCostDataGridViewTextBoxColumn, Me.CO2DataGridViewTextBoxColumn, Me.CO2savingsDataGridViewTextBoxColumn, Me.NoteDataGridViewTextBoxColumn})
        Me.DataGridViewImprovements.DataSource = Me.ImprovementItemResultsListBindingSource
        Me.DataGridViewImprovements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewImprovements.Location = New System.Drawing.Point(3, 3)
        Me.DataGridViewImprovements.Name = "DataGridViewImprovements"
        Me.DataGridViewImprovements.ReadOnly = True
        Me.DataGridViewImprovements.RowHeadersVisible = False
        Me.DataGridViewImprovements.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewImprovements.ShowEditingIcon = False
        Me.DataGridViewImprovements.Size = New System.Drawing.Size(897, 455)
        Me.DataGridViewImprovements.TabIndex = 0
        '
        'DataGridViewImprovementTotals
        '
        Me.DataGridViewImprovementTotals.AllowUserToAddRows = False
        Me.DataGridViewImprovementTotals.AllowUserToDeleteRows = False
        Me.DataGridViewImprovementTotals.AllowUserToOrderColumns = True
        Me.DataGridViewImprovementTotals.AllowUserToResizeColumns = False
        Me.DataGridViewImprovementTotals.AllowUserToResizeRows = False
        Me.DataGridViewImprovementTotals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewImprovementTotals.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Totals, Me.SIR, Me.InstalledCost, Me.AnnualEnergySavings, Me.AnnualMaintSavings, Me.BreakEvenCost, Me.CO2Savings})
        Me.DataGridViewImprovementTotals.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridViewImprovementTotals.Location = New System.Drawing.Point(3, 458)
        Me.DataGridViewImprovementTotals.MultiSelect = False
        Me.DataGridViewImprovementTotals.Name = "DataGridViewImprovementTotals"
        Me.DataGridViewImprovementTotals.ReadOnly = True
        Me.DataGridViewImprovementTotals.RowHeadersVisible = False
        Me.DataGridViewImprovementTotals.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewImprovementTotals.Size = New System.Drawing.Size(897, 114)
        Me.DataGridViewImprovementTotals.TabIndex = 1
        '
        'TabPageFuelUse
        '
        Me.TabPageFuelUse.Controls.Add(Me.ActualVsModeledControl1)
        Me.TabPageFuelUse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageFuelUse.Location = New System.Drawing.Point(4, 36)
        Me.TabPageFuelUse.Name = "TabPageFuelUse"
        Me.TabPageFuelUse.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFuelUse.Size = New System.Drawing.Size(903, 575)
        Me.TabPageFuelUse.TabIndex = 2
        Me.TabPageFuelUse.Text = "Actual vs. Modeled"
        Me.TabPageFuelUse.UseVisualStyleBackColor = True
        '
        'TabPageReports
        '
        Me.TabPageReports.Controls.Add(Me.ReportListControlCommercial)
        Me.TabPageReports.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageReports.Location = New System.Drawing.Point(4, 36)
        Me.TabPageReports.Name = "TabPageReports"
        Me.TabPageReports.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageReports.Size = New System.Drawing.Size(903, 575)
        Me.TabPageReports.TabIndex = 3
        Me.TabPageReports.Text = "Reports"
        Me.TabPageReports.UseVisualStyleBackColor = True
        '
        'TabPageCustom
        '
        Me.TabPageCustom.Controls.Add(Me.Label1)
        Me.TabPageCustom.Controls.Add(Me.LabelExcel)
        Me.TabPageCustom.Controls.Add(Me.ButtonXML)
        Me.TabPageCustom.Controls.Add(Me.ButtonExcelOut)
        Me.TabPageCustom.Location = New System.Drawing.Point(4, 36)
        Me.TabPageCustom.Name = "TabPageCustom"
        Me.TabPageCustom.Size = New System.Drawing.Size(903, 575)
        Me.TabPageCustom.TabIndex = 4
        Me.TabPageCustom.Text = "Custom Output"
        Me.TabPageCustom.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(210, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(407, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "This will Export all of the data from this AkWarm file into a Text file in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "XML format, a standard format useable by" & _
            " othe" & _
            "r software programs."
        '
        'LabelExcel
        '
        Me.LabelExcel.AutoSize = True
        Me.LabelExcel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExcel.Location = New System.Drawing.Point(210, 23)
        Me.LabelExcel.Name = "LabelExcel"
        Me.LabelExcel.Size = New System.Drawing.Size(462, 32)
        Me.LabelExcel.TabIndex = 1
        Me.LabelExcel.Text = "This feature allows you to fill out a custom Excel Spreadsheet with data from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this AkWarm file.  See the ""AkWarm Results"" sectio" & _
            "n of" & _
            " the Help file for details."
        '
        'ButtonXML
        '
        Me.ButtonXML.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonXML.Location = New System.Drawing.Point(12, 83)
        Me.ButtonXML.Name = "ButtonXML"
        Me.ButtonXML.Size = New System.Drawing.Size(189, 38)
        Me.ButtonXML.TabIndex = 0
        Me.ButtonXML.Text = "Export to XML Format..."
        Me.ButtonXML.UseVisualStyleBackColor = True
        '
        'ButtonExcelOut
        '
        Me.ButtonExcelOut.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExcelOut.Location = New System.Drawing.Point(12, 20)
        Me.ButtonExcelOut.Name = "ButtonExcelOut"
        Me.ButtonExcelOut.Size = New System.Drawing.Size(189, 38)
        Me.ButtonExcelOut.TabIndex = 0
        Me.ButtonExcelOut.Text = "Fill Excel Template..."
        Me.ButtonExcelOut.UseVisualStyleBackColor = True
        '
        'ButtonTest
        '
        Me.ButtonTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonTest.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTest.Location = New System.Drawing.Point(586, 1)
        Me.ButtonTest.Name = "ButtonTest"
        Me.ButtonTest.Size = New System.Drawing.Size(60, 32)
        Me.ButtonTest.TabIndex = 0
        Me.ButtonTest.Text = "Test"
        Me.ButtonTest.UseVisualStyleBackColor = False
        Me.ButtonTest.Visible = False
        '
        'IsCostEffectiveDataGridViewCheckBoxColumn
        '
        Me.IsCostEffectiveDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.IsCostEffectiveDataGridViewCheckBoxColumn.DataPropertyName = "IsCostEffective"
        Me.IsCostEffectiveDataGridViewCheckBoxColumn.HeaderText = "Cost Effective?"
        Me.IsCostEffectiveDataGridViewCheckBoxColumn.MinimumWidth = 70
        Me.IsCostEffectiveDataGridViewCheckBoxColumn.Name = "IsCostEffectiveDataGridViewCheckBoxColumn"
        Me.IsCostEffectiveDataGridViewCheckBoxColumn.ReadOnly = True
        Me.IsCostEffectiveDataGridViewCheckBoxColumn.Width = 70
        '
        'ImprovementItemResultsListBindingSource
        '
        Me.ImprovementItemResultsListBindingSource.DataSource = GetType(AkWarmCalc.ImprovementItemResultsList)
        '
        'ReportListControlCommercial
        '
        Me.ReportListControlCommercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportListControlCommercial.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportListControlCommercial.Location = New System.Drawing.Point(3, 3)
        Me.ReportListControlCommercial.Name = "ReportListControlCommercial"
        Me.ReportListControlCommercial.Size = New System.Drawing.Size(897, 569)
        Me.ReportListControlCommercial.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Location"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Location"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 73
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ImproveCat"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ImproveSubCat"
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sub-Category"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 75
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ExistingSysDescription"
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Existing Configuration"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 75
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Description"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "C0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "Improvement Description"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 84
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Note"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "C0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 89
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "InstallCost"
        DataGridViewCellStyle9.Format = "C2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.HeaderText = "Installed Cost"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "SavingsAnnual"
        DataGridViewCellStyle10.Format = "C2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn8.HeaderText = "Annual Savings"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 82
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "MaintCostPV"
        DataGridViewCellStyle11.Format = "C2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn9.HeaderText = "Maint. Cost PV"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 87
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "SavingsPV"
        DataGridViewCellStyle12.Format = "C2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn10.HeaderText = "Savings PV"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "BreakEvenCost"
        DataGridViewCellStyle13.Format = "C2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn11.HeaderText = "Break Even Cost"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 82
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "BCratio"
        DataGridViewCellStyle14.Format = "N2"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn12.HeaderText = "Benefit-to-Cost ratio"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 75
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 75
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "EnergyCost"
        DataGridViewCellStyle15.Format = "C2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn13.HeaderText = "Energy Cost"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 74
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "CO2"
        DataGridViewCellStyle16.Format = "N2"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn14.HeaderText = "CO2"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 73
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "CO2savings"
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn15.HeaderText = "CO2 Savings"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 122
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "MaintCostPV"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "C0"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn16.HeaderText = "Maint. Cost PV"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 136
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "SavingsPV"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "C0"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn17.HeaderText = "Savings PV"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 75
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "BreakEvenCost"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "C0"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn18.HeaderText = "Break Even Cost"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 70
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "BCratio"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn19.HeaderText = "Benefit Cost Ratio"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 75
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 75
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "EnergyCost"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "C0"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn20.HeaderText = "Energy Cost"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 60
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "CO2"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn21.HeaderText = "CO2"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 60
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "CO2savings"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N1"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn22.HeaderText = "CO2 Savings"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 60
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Note"
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn23.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Note"
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn24.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Note"
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn25.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "CO2savings"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N1"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn26.HeaderText = "CO2 Savings (lbs/yr)"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 50
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Note"
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn27.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn28.HeaderText = "Totals"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N2"
        DataGridViewCellStyle30.NullValue = Nothing
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn29.HeaderText = "SIR"
        Me.DataGridViewTextBoxColumn29.MinimumWidth = 75
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 75
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "C0"
        DataGridViewCellStyle31.NullValue = Nothing
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn30.HeaderText = "Installed Cost"
        Me.DataGridViewTextBoxColumn30.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 70
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "C0"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn31.HeaderText = "Annual Energy Savings"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Width = 60
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "C0"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn32.HeaderText = "Annual Maint. Savings"
        Me.DataGridViewTextBoxColumn32.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Width = 60
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "C0"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn33.HeaderText = "Break Even Cost"
        Me.DataGridViewTextBoxColumn33.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Width = 50
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.Format = "N0"
        DataGridViewCellStyle35.NullValue = Nothing
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn34.HeaderText = "CO2 Savings"
        Me.DataGridViewTextBoxColumn34.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Width = 50
        '
        'Description
        '
        Me.Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.NullValue = Nothing
        Me.Description.DefaultCellStyle = DataGridViewCellStyle36
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Description.Width = 73
        '
        'TotalEnergyCost
        '
        Me.TotalEnergyCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.TotalEnergyCost.HeaderText = "Total Energy Cost"
        Me.TotalEnergyCost.Name = "TotalEnergyCost"
        Me.TotalEnergyCost.ReadOnly = True
        Me.TotalEnergyCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HeatingCosts
        '
        Me.HeatingCosts.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.HeatingCosts.HeaderText = "Space Heating"
        Me.HeatingCosts.Name = "HeatingCosts"
        Me.HeatingCosts.ReadOnly = True
        Me.HeatingCosts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HeatingCosts.Width = 83
        '
        'CoolingCosts
        '
        Me.CoolingCosts.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CoolingCosts.HeaderText = "Space Cooling"
        Me.CoolingCosts.Name = "CoolingCosts"
        Me.CoolingCosts.ReadOnly = True
        Me.CoolingCosts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CoolingCosts.Width = 80
        '
        'DHWCosts
        '
        Me.DHWCosts.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DHWCosts.HeaderText = "Water Heating"
        Me.DHWCosts.Name = "DHWCosts"
        Me.DHWCosts.ReadOnly = True
        Me.DHWCosts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DHWCosts.Width = 84
        '
        'VentilationCost
        '
        Me.VentilationCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.VentilationCost.HeaderText = "Ventilation Fans"
        Me.VentilationCost.Name = "VentilationCost"
        Me.VentilationCost.ReadOnly = True
        Me.VentilationCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.VentilationCost.Width = 89
        '
        'LightingCost
        '
        Me.LightingCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LightingCost.HeaderText = "Lighting"
        Me.LightingCost.Name = "LightingCost"
        Me.LightingCost.ReadOnly = True
        Me.LightingCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LightingCost.Width = 56
        '
        'RefrigerationCosts
        '
        Me.RefrigerationCosts.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RefrigerationCosts.HeaderText = "Refrigeration"
        Me.RefrigerationCosts.Name = "RefrigerationCosts"
        Me.RefrigerationCosts.ReadOnly = True
        Me.RefrigerationCosts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RefrigerationCosts.Width = 82
        '
        'OtherElectricalCost
        '
        Me.OtherElectricalCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.OtherElectricalCost.HeaderText = "Other Electrical"
        Me.OtherElectricalCost.Name = "OtherElectricalCost"
        Me.OtherElectricalCost.ReadOnly = True
        Me.OtherElectricalCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OtherElectricalCost.Width = 87
        '
        'CookingCost
        '
        Me.CookingCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CookingCost.HeaderText = "Cooking"
        Me.CookingCost.Name = "CookingCost"
        Me.CookingCost.ReadOnly = True
        Me.CookingCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CookingCost.Width = 56
        '
        'LaundryCost
        '
        Me.LaundryCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LaundryCost.HeaderText = "Clothes Drying"
        Me.LaundryCost.Name = "LaundryCost"
        Me.LaundryCost.ReadOnly = True
        Me.LaundryCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LaundryCost.Width = 82
        '
        'ColumnServiceFees
        '
        Me.ColumnServiceFees.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnServiceFees.HeaderText = "Service Fees"
        Me.ColumnServiceFees.Name = "ColumnServiceFees"
        Me.ColumnServiceFees.ReadOnly = True
        Me.ColumnServiceFees.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnServiceFees.Width = 73
        '
        'ImproveCatDataGridViewTextBoxColumn
        '
        Me.ImproveCatDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ImproveCatDataGridViewTextBoxColumn.DataPropertyName = "CategorySubCategoryText"
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImproveCatDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle37
        Me.ImproveCatDataGridViewTextBoxColumn.HeaderText = "Category"
        Me.ImproveCatDataGridViewTextBoxColumn.MinimumWidth = 50
        Me.ImproveCatDataGridViewTextBoxColumn.Name = "ImproveCatDataGridViewTextBoxColumn"
        Me.ImproveCatDataGridViewTextBoxColumn.ReadOnly = True
        Me.ImproveCatDataGridViewTextBoxColumn.Width = 81
        '
        'LocationDataGridViewTextBoxColumn
        '
        Me.LocationDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LocationDataGridViewTextBoxColumn.DataPropertyName = "Location"
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LocationDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle38
        Me.LocationDataGridViewTextBoxColumn.HeaderText = "Location"
        Me.LocationDataGridViewTextBoxColumn.MinimumWidth = 60
        Me.LocationDataGridViewTextBoxColumn.Name = "LocationDataGridViewTextBoxColumn"
        Me.LocationDataGridViewTextBoxColumn.ReadOnly = True
        Me.LocationDataGridViewTextBoxColumn.Width = 78
        '
        'ExistingSysDescriptionDataGridViewTextBoxColumn
        '
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.DataPropertyName = "ExistingSysDescription"
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle39
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.HeaderText = "Existing Configuration"
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.MinimumWidth = 75
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.Name = "ExistingSysDescriptionDataGridViewTextBoxColumn"
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.ExistingSysDescriptionDataGridViewTextBoxColumn.Width = 136
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescriptionDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle40
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Improvement Description"
        Me.DescriptionDataGridViewTextBoxColumn.MinimumWidth = 75
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriptionDataGridViewTextBoxColumn.Width = 155
        '
        'BCratioDataGridViewTextBoxColumn
        '
        Me.BCratioDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.BCratioDataGridViewTextBoxColumn.DataPropertyName = "BCratio"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N2"
        Me.BCratioDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle41
        Me.BCratioDataGridViewTextBoxColumn.HeaderText = "SIR"
        Me.BCratioDataGridViewTextBoxColumn.MinimumWidth = 75
        Me.BCratioDataGridViewTextBoxColumn.Name = "BCratioDataGridViewTextBoxColumn"
        Me.BCratioDataGridViewTextBoxColumn.ReadOnly = True
        Me.BCratioDataGridViewTextBoxColumn.Width = 75
        '
        'InstallCostDataGridViewTextBoxColumn
        '
        Me.InstallCostDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.InstallCostDataGridViewTextBoxColumn.DataPropertyName = "InstallCost"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "C0"
        DataGridViewCellStyle42.NullValue = Nothing
        Me.InstallCostDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle42
        Me.InstallCostDataGridViewTextBoxColumn.HeaderText = "Installed Cost"
        Me.InstallCostDataGridViewTextBoxColumn.MinimumWidth = 70
        Me.InstallCostDataGridViewTextBoxColumn.Name = "InstallCostDataGridViewTextBoxColumn"
        Me.InstallCostDataGridViewTextBoxColumn.ReadOnly = True
        Me.InstallCostDataGridViewTextBoxColumn.Width = 70
        '
        'SavingsAnnualDataGridViewTextBoxColumn
        '
        Me.SavingsAnnualDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.SavingsAnnualDataGridViewTextBoxColumn.DataPropertyName = "SavingsAnnual"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.Format = "C0"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.SavingsAnnualDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle43
        Me.SavingsAnnualDataGridViewTextBoxColumn.HeaderText = "Annual Energy Savings"
        Me.SavingsAnnualDataGridViewTextBoxColumn.MinimumWidth = 60
        Me.SavingsAnnualDataGridViewTextBoxColumn.Name = "SavingsAnnualDataGridViewTextBoxColumn"
        Me.SavingsAnnualDataGridViewTextBoxColumn.ReadOnly = True
        Me.SavingsAnnualDataGridViewTextBoxColumn.Width = 60
        '
        'MaintSavingsAnnualDataGridViewTextBoxColumn
        '
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.DataPropertyName = "MaintSavingsAnnual"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "C0"
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle44
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.HeaderText = "Annual Maint. Savings"
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.MinimumWidth = 60
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.Name = "MaintSavingsAnnualDataGridViewTextBoxColumn"
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.ReadOnly = True
        Me.MaintSavingsAnnualDataGridViewTextBoxColumn.Width = 60
        '
        'MaintCostPVDataGridViewTextBoxColumn
        '
        Me.MaintCostPVDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.MaintCostPVDataGridViewTextBoxColumn.DataPropertyName = "MaintCostPV"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Format = "C0"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.MaintCostPVDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle45
        Me.MaintCostPVDataGridViewTextBoxColumn.HeaderText = "Maint. Cost PV"
        Me.MaintCostPVDataGridViewTextBoxColumn.MinimumWidth = 60
        Me.MaintCostPVDataGridViewTextBoxColumn.Name = "MaintCostPVDataGridViewTextBoxColumn"
        Me.MaintCostPVDataGridViewTextBoxColumn.ReadOnly = True
        Me.MaintCostPVDataGridViewTextBoxColumn.Visible = False
        Me.MaintCostPVDataGridViewTextBoxColumn.Width = 60
        '
        'SavingsPVDataGridViewTextBoxColumn
        '
        Me.SavingsPVDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.SavingsPVDataGridViewTextBoxColumn.DataPropertyName = "SavingsPV"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "C0"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.SavingsPVDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle46
        Me.SavingsPVDataGridViewTextBoxColumn.HeaderText = "Savings PV"
        Me.SavingsPVDataGridViewTextBoxColumn.MinimumWidth = 60
        Me.SavingsPVDataGridViewTextBoxColumn.Name = "SavingsPVDataGridViewTextBoxColumn"
        Me.SavingsPVDataGridViewTextBoxColumn.ReadOnly = True
        Me.SavingsPVDataGridViewTextBoxColumn.Visible = False
        Me.SavingsPVDataGridViewTextBoxColumn.Width = 60
        '
        'BreakEvenCostDataGridViewTextBoxColumn
        '
        Me.BreakEvenCostDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.BreakEvenCostDataGridViewTextBoxColumn.DataPropertyName = "BreakEvenCost"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "C0"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.BreakEvenCostDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle47
        Me.BreakEvenCostDataGridViewTextBoxColumn.HeaderText = "Break Even Cost"
        Me.BreakEvenCostDataGridViewTextBoxColumn.MinimumWidth = 50
        Me.BreakEvenCostDataGridViewTextBoxColumn.Name = "BreakEvenCostDataGridViewTextBoxColumn"
        Me.BreakEvenCostDataGridViewTextBoxColumn.ReadOnly = True
        Me.BreakEvenCostDataGridViewTextBoxColumn.Width = 50
        '
        'EnergyCostDataGridViewTextBoxColumn
        '
        Me.EnergyCostDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.EnergyCostDataGridViewTextBoxColumn.DataPropertyName = "EnergyCost"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "C0"
        DataGridViewCellStyle48.NullValue = Nothing
        Me.EnergyCostDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle48
        Me.EnergyCostDataGridViewTextBoxColumn.HeaderText = "Energy Cost"
        Me.EnergyCostDataGridViewTextBoxColumn.MinimumWidth = 50
        Me.EnergyCostDataGridViewTextBoxColumn.Name = "EnergyCostDataGridViewTextBoxColumn"
        Me.EnergyCostDataGridViewTextBoxColumn.ReadOnly = True
        Me.EnergyCostDataGridViewTextBoxColumn.Visible = False
        Me.EnergyCostDataGridViewTextBoxColumn.Width = 50
        '
        'CO2DataGridViewTextBoxColumn
        '
        Me.CO2DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.CO2DataGridViewTextBoxColumn.DataPropertyName = "CO2"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "N2"
        Me.CO2DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle49
        Me.CO2DataGridViewTextBoxColumn.HeaderText = "CO2"
        Me.CO2DataGridViewTextBoxColumn.MinimumWidth = 50
        Me.CO2DataGridViewTextBoxColumn.Name = "CO2DataGridViewTextBoxColumn"
        Me.CO2DataGridViewTextBoxColumn.ReadOnly = True
        Me.CO2DataGridViewTextBoxColumn.Visible = False
        Me.CO2DataGridViewTextBoxColumn.Width = 50
        '
        'CO2savingsDataGridViewTextBoxColumn
        '
        Me.CO2savingsDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.CO2savingsDataGridViewTextBoxColumn.DataPropertyName = "CO2savings"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.Format = "N1"
        DataGridViewCellStyle50.NullValue = Nothing
        Me.CO2savingsDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle50
        Me.CO2savingsDataGridViewTextBoxColumn.HeaderText = "CO2 Savings (lbs/yr)"
        Me.CO2savingsDataGridViewTextBoxColumn.MinimumWidth = 50
        Me.CO2savingsDataGridViewTextBoxColumn.Name = "CO2savingsDataGridViewTextBoxColumn"
        Me.CO2savingsDataGridViewTextBoxColumn.ReadOnly = True
        Me.CO2savingsDataGridViewTextBoxColumn.Width = 50
        '
        'NoteDataGridViewTextBoxColumn
        '
        Me.NoteDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NoteDataGridViewTextBoxColumn.DataPropertyName = "Note"
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NoteDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle51
        Me.NoteDataGridViewTextBoxColumn.HeaderText = "Notes"
        Me.NoteDataGridViewTextBoxColumn.MinimumWidth = 100
        Me.NoteDataGridViewTextBoxColumn.Name = "NoteDataGridViewTextBoxColumn"
        Me.NoteDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Totals
        '
        Me.Totals.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Totals.HeaderText = "Totals"
        Me.Totals.Name = "Totals"
        Me.Totals.ReadOnly = True
        Me.Totals.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SIR
        '
        Me.SIR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = Nothing
        Me.SIR.DefaultCellStyle = DataGridViewCellStyle52
        Me.SIR.HeaderText = "SIR"
        Me.SIR.MinimumWidth = 75
        Me.SIR.Name = "SIR"
        Me.SIR.ReadOnly = True
        Me.SIR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SIR.Width = 75
        '
        'InstalledCost
        '
        Me.InstalledCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle53.Format = "C0"
        DataGridViewCellStyle53.NullValue = Nothing
        Me.InstalledCost.DefaultCellStyle = DataGridViewCellStyle53
        Me.InstalledCost.HeaderText = "Installed Cost"
        Me.InstalledCost.MinimumWidth = 70
        Me.InstalledCost.Name = "InstalledCost"
        Me.InstalledCost.ReadOnly = True
        Me.InstalledCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.InstalledCost.Width = 70
        '
        'AnnualEnergySavings
        '
        Me.AnnualEnergySavings.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle54.Format = "C0"
        DataGridViewCellStyle54.NullValue = Nothing
        Me.AnnualEnergySavings.DefaultCellStyle = DataGridViewCellStyle54
        Me.AnnualEnergySavings.HeaderText = "Annual Energy Savings"
        Me.AnnualEnergySavings.MinimumWidth = 60
        Me.AnnualEnergySavings.Name = "AnnualEnergySavings"
        Me.AnnualEnergySavings.ReadOnly = True
        Me.AnnualEnergySavings.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AnnualEnergySavings.Width = 60
        '
        'AnnualMaintSavings
        '
        Me.AnnualMaintSavings.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle55.Format = "C0"
        DataGridViewCellStyle55.NullValue = Nothing
        Me.AnnualMaintSavings.DefaultCellStyle = DataGridViewCellStyle55
        Me.AnnualMaintSavings.HeaderText = "Annual Maint. Savings"
        Me.AnnualMaintSavings.MinimumWidth = 60
        Me.AnnualMaintSavings.Name = "AnnualMaintSavings"
        Me.AnnualMaintSavings.ReadOnly = True
        Me.AnnualMaintSavings.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AnnualMaintSavings.Width = 60
        '
        'BreakEvenCost
        '
        Me.BreakEvenCost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle56.Format = "C0"
        DataGridViewCellStyle56.NullValue = Nothing
        Me.BreakEvenCost.DefaultCellStyle = DataGridViewCellStyle56
        Me.BreakEvenCost.HeaderText = "Break Even Cost"
        Me.BreakEvenCost.MinimumWidth = 50
        Me.BreakEvenCost.Name = "BreakEvenCost"
        Me.BreakEvenCost.ReadOnly = True
        Me.BreakEvenCost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BreakEvenCost.Width = 50
        '
        'CO2Savings
        '
        Me.CO2Savings.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle57.Format = "N0"
        DataGridViewCellStyle57.NullValue = Nothing
        Me.CO2Savings.DefaultCellStyle = DataGridViewCellStyle57
        Me.CO2Savings.HeaderText = "CO2 Savings"
        Me.CO2Savings.MinimumWidth = 50
        Me.CO2Savings.Name = "CO2Savings"
        Me.CO2Savings.ReadOnly = True
        Me.CO2Savings.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CO2Savings.Width = 50
        '
        'ActualVsModeledControl1
        '
        Me.ActualVsModeledControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActualVsModeledControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActualVsModeledControl1.Location = New System.Drawing.Point(3, 3)
        Me.ActualVsModeledControl1.Name = "ActualVsModeledControl1"
        Me.ActualVsModeledControl1.Size = New System.Drawing.Size(897, 569)
        Me.ActualVsModeledControl1.TabIndex = 0
        '
        'CalculationResultsControlComm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonTest)
        Me.Controls.Add(Me.TabControlResults)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "CalculationResultsControlComm"
        Me.Size = New System.Drawing.Size(911, 615)
        Me.TabControlResults.ResumeLayout(False)
        Me.TabPageSummary.ResumeLayout(False)
        Me.DataGridViewSummaryCosts.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        CType(Me.DataGridViewSummaryCosts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageImprovements.ResumeLayout(False)
        Me.DataGridViewImprovements.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        CType(Me.DataGridViewImprovements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewImprovementTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageFuelUse.ResumeLayout(False)
        Me.TabPageReports.ResumeLayout(False)
        Me.TabPageCustom.ResumeLayout(False)
        Me.TabPageCustom.PerformLayout()
        CType(Me.ImprovementItemResultsListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlResults As System.Windows.Forms.TabControl
    Friend WithEvents TabPageSummary As System.Windows.Forms.TabPage
    Friend WithEvents TabPageImprovements As System.Windows.Forms.TabPage
    Friend WithEvents TabPageFuelUse As System.Windows.Forms.TabPage
    Friend WithEvents TabPageReports As System.Windows.Forms.TabPage
    Friend WithEvents ButtonTest As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImprovements As System.Windows.Forms.DataGridView
    Friend WithEvents ImprovementItemResultsListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlowLayoutPanelSummaryGraphs As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DataGridViewSummaryCosts As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportListControlCommercial As AkWarmReporting.ReportListControl
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalEnergyCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeatingCosts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoolingCosts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DHWCosts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VentilationCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LightingCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RefrigerationCosts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherElectricalCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CookingCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LaundryCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnServiceFees As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActualVsModeledControl1 As AkWarmUI.ActualVsModeledControl
    Friend WithEvents IsCostEffectiveDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ImproveCatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExistingSysDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCratioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstallCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SavingsAnnualDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaintSavingsAnnualDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaintCostPVDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SavingsPVDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BreakEvenCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnergyCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CO2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CO2savingsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageCustom As System.Windows.Forms.TabPage
    Friend WithEvents LabelExcel As System.Windows.Forms.Label
    Friend WithEvents ButtonExcelOut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonXML As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImprovementTotals As System.Windows.Forms.DataGridView
    Friend WithEvents Totals As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SIR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstalledCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnnualEnergySavings As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnnualMaintSavings As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BreakEvenCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CO2Savings As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
