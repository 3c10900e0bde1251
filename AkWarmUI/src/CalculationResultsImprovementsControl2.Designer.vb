<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculationResultsImprovementsControl2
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
        Dim labelNote As System.Windows.Forms.Label
        Dim labelLocation As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim LabelEdit As System.Windows.Forms.Label
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControlReportProject = New System.Windows.Forms.TabControl()
        Me.TabPageImprovements = New System.Windows.Forms.TabPage()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.DataGridViewImprovements = New System.Windows.Forms.DataGridView()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsCostEffectiveText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SavingsAnnual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BreakEvenCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BCratio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RatingPtIncrease = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinalRatingText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignHeatLoss = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingToImprovements = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.LabelOverallSIR = New System.Windows.Forms.Label()
        Me.RichTextBoxNote = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoilerplateSelectionControlImprovement = New AkWarmUI.BoilerplateSelectionControl()
        Me.TextBoxLocation = New System.Windows.Forms.TextBox()
        Me.TabPageMiscellaneous = New System.Windows.Forms.TabPage()
        Me.BoilerplateSelectionControlMisc = New AkWarmUI.BoilerplateSelectionControl()
        Me.LabelMiscellaneousBoilerPlate = New System.Windows.Forms.Label()
        Me.ToolTipImprovement = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        labelNote = New System.Windows.Forms.Label()
        labelLocation = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        LabelEdit = New System.Windows.Forms.Label()
        Me.TabControlReportProject.SuspendLayout()
        Me.TabPageImprovements.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        CType(Me.DataGridViewImprovements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToImprovements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPageMiscellaneous.SuspendLayout()
        Me.SuspendLayout()
        '
        'labelNote
        '
        labelNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        labelNote.AutoSize = True
        labelNote.Location = New System.Drawing.Point(33, 101)
        labelNote.Name = "LabelNote"
        labelNote.Size = New System.Drawing.Size(38, 14)
        labelNote.TabIndex = 21
        labelNote.Text = "Note:"
        labelNote.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labelLocation
        '
        labelLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        labelLocation.AutoSize = True
        labelLocation.Location = New System.Drawing.Point(13, 55)
        labelLocation.Name = "LabelLocation"
        labelLocation.Size = New System.Drawing.Size(57, 14)
        labelLocation.TabIndex = 20
        labelLocation.Text = "Location:"
        labelLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(547, 36)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(67, 14)
        Label1.TabIndex = 22
        Label1.Text = "Boilerplate:"
        '
        'LabelEdit
        '
        LabelEdit.AutoSize = True
        LabelEdit.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelEdit.Location = New System.Drawing.Point(1, 32)
        LabelEdit.Name = "LabelEdit"
        LabelEdit.Size = New System.Drawing.Size(157, 17)
        LabelEdit.TabIndex = 23
        LabelEdit.Text = "Edit this Information:"
        '
        'TabControlReportProject
        '
        Me.TabControlReportProject.Controls.Add(Me.TabPageImprovements)
        Me.TabControlReportProject.Controls.Add(Me.TabPageMiscellaneous)
        Me.TabControlReportProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlReportProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlReportProject.Location = New System.Drawing.Point(0, 0)
        Me.TabControlReportProject.Name = "TabControlReportProject"
        Me.TabControlReportProject.SelectedIndex = 0
        Me.TabControlReportProject.Size = New System.Drawing.Size(950, 492)
        Me.TabControlReportProject.TabIndex = 0
        '
        'TabPageImprovements
        '
        Me.TabPageImprovements.BackColor = System.Drawing.Color.Transparent
        Me.TabPageImprovements.Controls.Add(Me.PanelGrid)
        Me.TabPageImprovements.Controls.Add(Me.PanelBottom)
        Me.TabPageImprovements.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageImprovements.Location = New System.Drawing.Point(4, 25)
        Me.TabPageImprovements.Name = "TabPageImprovements"
        Me.TabPageImprovements.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImprovements.Size = New System.Drawing.Size(942, 463)
        Me.TabPageImprovements.TabIndex = 2
        Me.TabPageImprovements.Text = "Improvements"
        Me.TabPageImprovements.UseVisualStyleBackColor = True
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.DataGridViewImprovements)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(3, 3)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(936, 233)
        Me.PanelGrid.TabIndex = 18
        '
        'DataGridViewImprovements
        '
        Me.DataGridViewImprovements.AllowUserToAddRows = False
        Me.DataGridViewImprovements.AllowUserToDeleteRows = False
        Me.DataGridViewImprovements.AllowUserToOrderColumns = True
        Me.DataGridViewImprovements.AllowUserToResizeRows = False
        Me.DataGridViewImprovements.AutoGenerateColumns = False
        Me.DataGridViewImprovements.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.DataGridViewImprovements.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridViewImprovements.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImprovements.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewImprovements.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewImprovements.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DescriptionDataGridViewTextBoxColumn, Me.IsCostEffectiveText, Me.SavingsAnnual, Me.BreakEvenCost, Me.BCratio, Me.RatingPtIncrease, Me.FinalRatingText, Me.DataGridViewTextBoxColumn1, Me.DesignHeatLoss})
        Me.DataGridViewImprovements.DataSource = Me.BindingToImprovements
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImprovements.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewImprovements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewImprovements.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewImprovements.MultiSelect = False
        Me.DataGridViewImprovements.Name = "DataGridViewImprovements"
        Me.DataGridViewImprovements.ReadOnly = True
        Me.DataGridViewImprovements.RowHeadersVisible = False
        Me.DataGridViewImprovements.RowHeadersWidth = 15
        Me.DataGridViewImprovements.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridViewImprovements.RowTemplate.Height = 50
        Me.DataGridViewImprovements.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridViewImprovements.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewImprovements.ShowEditingIcon = False
        Me.DataGridViewImprovements.Size = New System.Drawing.Size(936, 233)
        Me.DataGridViewImprovements.StandardTab = True
        Me.DataGridViewImprovements.TabIndex = 1
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "LocAndDesc"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescriptionDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.DescriptionDataGridViewTextBoxColumn.FillWeight = 92.7242!
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriptionDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DescriptionDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'IsCostEffectiveText
        '
        Me.IsCostEffectiveText.DataPropertyName = "IsCostEffectiveText"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.IsCostEffectiveText.DefaultCellStyle = DataGridViewCellStyle8
        Me.IsCostEffectiveText.HeaderText = "Is Cost Effective?"
        Me.IsCostEffectiveText.Name = "IsCostEffectiveText"
        Me.IsCostEffectiveText.ReadOnly = True
        Me.IsCostEffectiveText.Width = 85
        '
        'SavingsAnnual
        '
        Me.SavingsAnnual.DataPropertyName = "SavingsAnnual"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "C0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.SavingsAnnual.DefaultCellStyle = DataGridViewCellStyle3
        Me.SavingsAnnual.FillWeight = 92.7242!
        Me.SavingsAnnual.HeaderText = "Annual Savings"
        Me.SavingsAnnual.Name = "SavingsAnnual"
        Me.SavingsAnnual.ReadOnly = True
        Me.SavingsAnnual.Width = 80
        '
        'BreakEvenCost
        '
        Me.BreakEvenCost.DataPropertyName = "BreakEvenCost"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "C0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.BreakEvenCost.DefaultCellStyle = DataGridViewCellStyle9
        Me.BreakEvenCost.FillWeight = 121.8274!
        Me.BreakEvenCost.HeaderText = "Break-even Installed Cost"
        Me.BreakEvenCost.Name = "BreakEvenCost"
        Me.BreakEvenCost.ReadOnly = True
        Me.BreakEvenCost.Width = 90
        '
        'BCratio
        '
        Me.BCratio.DataPropertyName = "InstalledCost"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "C0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.BCratio.DefaultCellStyle = DataGridViewCellStyle7
        Me.BCratio.HeaderText = "Ballpark Installed Cost"
        Me.BCratio.Name = "BCratio"
        Me.BCratio.ReadOnly = True
        Me.BCratio.Width = 80
        '
        'RatingPtIncrease
        '
        Me.RatingPtIncrease.DataPropertyName = "RatingPtIncrease"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "N1"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.RatingPtIncrease.DefaultCellStyle = DataGridViewCellStyle15
        Me.RatingPtIncrease.FillWeight = 92.7242!
        Me.RatingPtIncrease.HeaderText = "Rating Point Increase"
        Me.RatingPtIncrease.Name = "RatingPtIncrease"
        Me.RatingPtIncrease.ReadOnly = True
        Me.RatingPtIncrease.Width = 80
        '
        'FinalRatingText
        '
        Me.FinalRatingText.DataPropertyName = "FinalRatingText"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FinalRatingText.DefaultCellStyle = DataGridViewCellStyle4
        Me.FinalRatingText.HeaderText = "Final Rating"
        Me.FinalRatingText.Name = "FinalRatingText"
        Me.FinalRatingText.ReadOnly = True
        Me.FinalRatingText.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "BCratio"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.HeaderText = "Savings to Investment, SIR"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 90
        '
        'DesignHeatLoss
        '
        Me.DesignHeatLoss.DataPropertyName = "DesignHeatLoss"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DesignHeatLoss.DefaultCellStyle = DataGridViewCellStyle6
        Me.DesignHeatLoss.HeaderText = "Design Heat Loss After Improvement"
        Me.DesignHeatLoss.Name = "DesignHeatLoss"
        Me.DesignHeatLoss.ReadOnly = True
        '
        'BindingToImprovements
        '
        Me.BindingToImprovements.DataMember = "Improvements"
        Me.BindingToImprovements.DataSource = GetType(AkWarmCalc.ImprovementAnalyzer)
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBottom.Controls.Add(Me.LabelOverallSIR)
        Me.PanelBottom.Controls.Add(LabelEdit)
        Me.PanelBottom.Controls.Add(Label1)
        Me.PanelBottom.Controls.Add(labelNote)
        Me.PanelBottom.Controls.Add(labelLocation)
        Me.PanelBottom.Controls.Add(Me.RichTextBoxNote)
        Me.PanelBottom.Controls.Add(Me.BoilerplateSelectionControlImprovement)
        Me.PanelBottom.Controls.Add(Me.TextBoxLocation)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(3, 236)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(936, 224)
        Me.PanelBottom.TabIndex = 17
        '
        'LabelOverallSIR
        '
        Me.LabelOverallSIR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOverallSIR.AutoSize = True
        Me.LabelOverallSIR.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOverallSIR.Location = New System.Drawing.Point(743, 3)
        Me.LabelOverallSIR.Name = "LabelOverallSIR"
        Me.LabelOverallSIR.Size = New System.Drawing.Size(82, 14)
        Me.LabelOverallSIR.TabIndex = 24
        Me.LabelOverallSIR.Text = "Overall SIR: "
        '
        'RichTextBoxNote
        '
        Me.RichTextBoxNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxNote.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBoxNote.Location = New System.Drawing.Point(83, 101)
        Me.RichTextBoxNote.Name = "RichTextBoxNote"
        Me.RichTextBoxNote.Size = New System.Drawing.Size(458, 120)
        Me.RichTextBoxNote.TabIndex = 18
        Me.RichTextBoxNote.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripSeparator1, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator2, Me.SelectAllToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(98, 126)
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(94, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(94, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'BoilerplateSelectionControlImprovement
        '
        Me.BoilerplateSelectionControlImprovement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoilerplateSelectionControlImprovement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BoilerplateSelectionControlImprovement.Category = "None"
        Me.BoilerplateSelectionControlImprovement.Location = New System.Drawing.Point(546, 55)
        Me.BoilerplateSelectionControlImprovement.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BoilerplateSelectionControlImprovement.Name = "BoilerplateSelectionControlImprovement"
        Me.BoilerplateSelectionControlImprovement.Size = New System.Drawing.Size(388, 166)
        Me.BoilerplateSelectionControlImprovement.TabIndex = 19
        '
        'TextBoxLocation
        '
        Me.TextBoxLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLocation.Location = New System.Drawing.Point(83, 55)
        Me.TextBoxLocation.Multiline = True
        Me.TextBoxLocation.Name = "TextBoxLocation"
        Me.TextBoxLocation.Size = New System.Drawing.Size(458, 42)
        Me.TextBoxLocation.TabIndex = 17
        '
        'TabPageMiscellaneous
        '
        Me.TabPageMiscellaneous.BackColor = System.Drawing.Color.Transparent
        Me.TabPageMiscellaneous.Controls.Add(Me.BoilerplateSelectionControlMisc)
        Me.TabPageMiscellaneous.Controls.Add(Me.LabelMiscellaneousBoilerPlate)
        Me.TabPageMiscellaneous.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageMiscellaneous.Location = New System.Drawing.Point(4, 25)
        Me.TabPageMiscellaneous.Name = "TabPageMiscellaneous"
        Me.TabPageMiscellaneous.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMiscellaneous.Size = New System.Drawing.Size(942, 463)
        Me.TabPageMiscellaneous.TabIndex = 3
        Me.TabPageMiscellaneous.Text = "Miscellaneous Report Boilerplate"
        Me.TabPageMiscellaneous.UseVisualStyleBackColor = True
        '
        'BoilerplateSelectionControlMisc
        '
        Me.BoilerplateSelectionControlMisc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoilerplateSelectionControlMisc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BoilerplateSelectionControlMisc.Category = "misc"
        Me.BoilerplateSelectionControlMisc.Location = New System.Drawing.Point(6, 36)
        Me.BoilerplateSelectionControlMisc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BoilerplateSelectionControlMisc.Name = "BoilerplateSelectionControlMisc"
        Me.BoilerplateSelectionControlMisc.Size = New System.Drawing.Size(646, 371)
        Me.BoilerplateSelectionControlMisc.TabIndex = 30
        '
        'LabelMiscellaneousBoilerPlate
        '
        Me.LabelMiscellaneousBoilerPlate.AutoSize = True
        Me.LabelMiscellaneousBoilerPlate.Location = New System.Drawing.Point(3, 11)
        Me.LabelMiscellaneousBoilerPlate.Name = "LabelMiscellaneousBoilerPlate"
        Me.LabelMiscellaneousBoilerPlate.Size = New System.Drawing.Size(423, 14)
        Me.LabelMiscellaneousBoilerPlate.TabIndex = 29
        Me.LabelMiscellaneousBoilerPlate.Text = "Choose any general boilerplate sections to include at the end of the report:"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "IsCostEffectiveText"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.HeaderText = "Is Cost Effective?"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 85
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "SavingsAnnual"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle14.Format = "C0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn3.FillWeight = 92.7242!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Annual Savings"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "BreakEvenCost"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle18.Format = "C0"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn4.FillWeight = 121.8274!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Break-even Installed Cost"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "InstalledCost"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle12.Format = "C0"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ballpark Installed Cost"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "RatingPtIncrease"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle16.Format = "N1"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn6.FillWeight = 92.7242!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Rating Point Increase"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "FinalRatingText"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn7.HeaderText = "Final Rating"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "BCratio"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn8.FillWeight = 92.7242!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Savings to Investment, SIR"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "DesignHeatLoss"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Design Heat Loss After Improvement"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'CalculationResultsImprovementsControl2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.TabControlReportProject)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(580, 330)
        Me.Name = "CalculationResultsImprovementsControl2"
        Me.Size = New System.Drawing.Size(950, 492)
        Me.TabControlReportProject.ResumeLayout(False)
        Me.TabPageImprovements.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.DataGridViewImprovements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToImprovements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPageMiscellaneous.ResumeLayout(False)
        Me.TabPageMiscellaneous.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlReportProject As System.Windows.Forms.TabControl
    Friend WithEvents TabPageImprovements As System.Windows.Forms.TabPage
    Friend WithEvents TabPageMiscellaneous As System.Windows.Forms.TabPage
    Friend WithEvents LabelMiscellaneousBoilerPlate As System.Windows.Forms.Label
    Friend WithEvents BindingToImprovements As System.Windows.Forms.BindingSource
    Friend WithEvents BoilerplateSelectionControlMisc As AkWarmUI.BoilerplateSelectionControl
    Friend WithEvents ToolTipImprovement As System.Windows.Forms.ToolTip
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents RichTextBoxNote As System.Windows.Forms.RichTextBox
    Friend WithEvents BoilerplateSelectionControlImprovement As AkWarmUI.BoilerplateSelectionControl
    Friend WithEvents TextBoxLocation As System.Windows.Forms.TextBox
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewImprovements As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsCostEffectiveText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SavingsAnnual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BreakEvenCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCratio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RatingPtIncrease As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinalRatingText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesignHeatLoss As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelOverallSIR As System.Windows.Forms.Label

End Class
