<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogAdjustCost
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxDIYCosts = New System.Windows.Forms.CheckBox()
        Me.DataGridViewEfficiencyLevels = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Consider = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EfficiencyLevel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LibraryCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjustedCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DIYadjustment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RadioGroupBoxCostAdjustMethod = New AkWarmUI.RadioGroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericTextBoxCostAdjustmentDollar = New AkWarmUI.NumericTextBox()
        Me.NumericTextBoxCostAdjustmentPercent = New AkWarmUI.NumericTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioOptionCostAdjustmentDollar = New System.Windows.Forms.RadioButton()
        Me.RadioOptionCostAdjustmentPercent = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridViewEfficiencyLevels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadioGroupBoxCostAdjustMethod.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(288, 340)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 42)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.AutoSize = True
        Me.OK_Button.Location = New System.Drawing.Point(76, 6)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 30)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(140, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Improvement Costs"
        '
        'CheckBoxDIYCosts
        '
        Me.CheckBoxDIYCosts.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDIYCosts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxDIYCosts.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxDIYCosts.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDIYCosts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxDIYCosts.Location = New System.Drawing.Point(15, 34)
        Me.CheckBoxDIYCosts.Name = "CheckBoxDIYCosts"
        Me.CheckBoxDIYCosts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxDIYCosts.Size = New System.Drawing.Size(188, 23)
        Me.CheckBoxDIYCosts.TabIndex = 1
        Me.CheckBoxDIYCosts.Text = "Use Do-It-Yourself Costs?"
        Me.CheckBoxDIYCosts.UseVisualStyleBackColor = False
        '
        'DataGridViewEfficiencyLevels
        '
        Me.DataGridViewEfficiencyLevels.AllowUserToAddRows = False
        Me.DataGridViewEfficiencyLevels.AllowUserToDeleteRows = False
        Me.DataGridViewEfficiencyLevels.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.DataGridViewEfficiencyLevels.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridViewEfficiencyLevels.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewEfficiencyLevels.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewEfficiencyLevels.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewEfficiencyLevels.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Consider, Me.EfficiencyLevel, Me.LibraryCost, Me.AdjustedCost, Me.DIYadjustment})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewEfficiencyLevels.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewEfficiencyLevels.Location = New System.Drawing.Point(13, 181)
        Me.DataGridViewEfficiencyLevels.MultiSelect = False
        Me.DataGridViewEfficiencyLevels.Name = "DataGridViewEfficiencyLevels"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewEfficiencyLevels.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewEfficiencyLevels.RowHeadersVisible = False
        Me.DataGridViewEfficiencyLevels.Size = New System.Drawing.Size(418, 150)
        Me.DataGridViewEfficiencyLevels.TabIndex = 3
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.Visible = False
        '
        'Consider
        '
        Me.Consider.HeaderText = "Consider?"
        Me.Consider.Name = "Consider"
        Me.Consider.Width = 70
        '
        'EfficiencyLevel
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EfficiencyLevel.DefaultCellStyle = DataGridViewCellStyle4
        Me.EfficiencyLevel.HeaderText = "Efficiency Level"
        Me.EfficiencyLevel.Name = "EfficiencyLevel"
        Me.EfficiencyLevel.ReadOnly = True
        Me.EfficiencyLevel.Width = 168
        '
        'LibraryCost
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Format = "C2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.LibraryCost.DefaultCellStyle = DataGridViewCellStyle5
        Me.LibraryCost.HeaderText = "Library Cost"
        Me.LibraryCost.Name = "LibraryCost"
        Me.LibraryCost.ReadOnly = True
        Me.LibraryCost.Width = 80
        '
        'AdjustedCost
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.Format = "C2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.AdjustedCost.DefaultCellStyle = DataGridViewCellStyle6
        Me.AdjustedCost.HeaderText = "Adjusted Cost"
        Me.AdjustedCost.Name = "AdjustedCost"
        Me.AdjustedCost.ReadOnly = True
        Me.AdjustedCost.Width = 80
        '
        'DIYadjustment
        '
        Me.DIYadjustment.HeaderText = "DIY Adjustment"
        Me.DIYadjustment.Name = "DIYadjustment"
        Me.DIYadjustment.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn2.HeaderText = "Efficiency Level"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "$#,##0.00"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "Library Cost"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "C2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Adjusted Cost"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'RadioGroupBoxCostAdjustMethod
        '
        Me.RadioGroupBoxCostAdjustMethod.Controls.Add(Me.Label4)
        Me.RadioGroupBoxCostAdjustMethod.Controls.Add(Me.Label3)
        Me.RadioGroupBoxCostAdjustMethod.Controls.Add(Me.NumericTextBoxCostAdjustmentDollar)
        Me.RadioGroupBoxCostAdjustMethod.Controls.Add(Me.NumericTextBoxCostAdjustmentPercent)
        Me.RadioGroupBoxCostAdjustMethod.Controls.Add(Me.Label2)
        Me.RadioGroupBoxCostAdjustMethod.Controls.Add(Me.RadioOptionCostAdjustmentDollar)
        Me.RadioGroupBoxCostAdjustMethod.Controls.Add(Me.RadioOptionCostAdjustmentPercent)
        Me.RadioGroupBoxCostAdjustMethod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupBoxCostAdjustMethod.Location = New System.Drawing.Point(13, 64)
        Me.RadioGroupBoxCostAdjustMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxCostAdjustMethod.Name = "RadioGroupBoxCostAdjustMethod"
        Me.RadioGroupBoxCostAdjustMethod.Padding = New System.Windows.Forms.Padding(4)
        Me.RadioGroupBoxCostAdjustMethod.Size = New System.Drawing.Size(370, 99)
        Me.RadioGroupBoxCostAdjustMethod.TabIndex = 2
        Me.RadioGroupBoxCostAdjustMethod.TabStop = False
        Me.RadioGroupBoxCostAdjustMethod.Text = "Cost Adjust Method"
        Me.RadioGroupBoxCostAdjustMethod.Value = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(230, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(19, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(171, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(14, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "$"
        '
        'NumericTextBoxCostAdjustmentDollar
        '
        Me.NumericTextBoxCostAdjustmentDollar.AllowDecimal = True
        Me.NumericTextBoxCostAdjustmentDollar.AllowNegative = True
        Me.NumericTextBoxCostAdjustmentDollar.Enabled = False
        Me.NumericTextBoxCostAdjustmentDollar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxCostAdjustmentDollar.FormatString = ""
        Me.NumericTextBoxCostAdjustmentDollar.Location = New System.Drawing.Point(186, 65)
        Me.NumericTextBoxCostAdjustmentDollar.Name = "NumericTextBoxCostAdjustmentDollar"
        Me.NumericTextBoxCostAdjustmentDollar.Size = New System.Drawing.Size(63, 22)
        Me.NumericTextBoxCostAdjustmentDollar.TabIndex = 5
        Me.NumericTextBoxCostAdjustmentDollar.Text = "0"
        Me.NumericTextBoxCostAdjustmentDollar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxCostAdjustmentDollar.Value = 0
        '
        'NumericTextBoxCostAdjustmentPercent
        '
        Me.NumericTextBoxCostAdjustmentPercent.AllowDecimal = True
        Me.NumericTextBoxCostAdjustmentPercent.AllowNegative = True
        Me.NumericTextBoxCostAdjustmentPercent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBoxCostAdjustmentPercent.FormatString = ""
        Me.NumericTextBoxCostAdjustmentPercent.Location = New System.Drawing.Point(186, 17)
        Me.NumericTextBoxCostAdjustmentPercent.Name = "NumericTextBoxCostAdjustmentPercent"
        Me.NumericTextBoxCostAdjustmentPercent.Size = New System.Drawing.Size(42, 22)
        Me.NumericTextBoxCostAdjustmentPercent.TabIndex = 1
        Me.NumericTextBoxCostAdjustmentPercent.Text = "0"
        Me.NumericTextBoxCostAdjustmentPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBoxCostAdjustmentPercent.Value = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(62, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "- or -"
        '
        'RadioOptionCostAdjustmentDollar
        '
        Me.RadioOptionCostAdjustmentDollar.BackColor = System.Drawing.SystemColors.Control
        Me.RadioOptionCostAdjustmentDollar.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioOptionCostAdjustmentDollar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioOptionCostAdjustmentDollar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioOptionCostAdjustmentDollar.Location = New System.Drawing.Point(8, 62)
        Me.RadioOptionCostAdjustmentDollar.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioOptionCostAdjustmentDollar.Name = "RadioOptionCostAdjustmentDollar"
        Me.RadioOptionCostAdjustmentDollar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioOptionCostAdjustmentDollar.Size = New System.Drawing.Size(317, 26)
        Me.RadioOptionCostAdjustmentDollar.TabIndex = 3
        Me.RadioOptionCostAdjustmentDollar.Tag = "1"
        Me.RadioOptionCostAdjustmentDollar.Text = "$ Cost Adjustment:"
        Me.RadioOptionCostAdjustmentDollar.UseVisualStyleBackColor = False
        '
        'RadioOptionCostAdjustmentPercent
        '
        Me.RadioOptionCostAdjustmentPercent.BackColor = System.Drawing.SystemColors.Control
        Me.RadioOptionCostAdjustmentPercent.Checked = True
        Me.RadioOptionCostAdjustmentPercent.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioOptionCostAdjustmentPercent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioOptionCostAdjustmentPercent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadioOptionCostAdjustmentPercent.Location = New System.Drawing.Point(8, 14)
        Me.RadioOptionCostAdjustmentPercent.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioOptionCostAdjustmentPercent.Name = "RadioOptionCostAdjustmentPercent"
        Me.RadioOptionCostAdjustmentPercent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioOptionCostAdjustmentPercent.Size = New System.Drawing.Size(317, 26)
        Me.RadioOptionCostAdjustmentPercent.TabIndex = 0
        Me.RadioOptionCostAdjustmentPercent.TabStop = True
        Me.RadioOptionCostAdjustmentPercent.Tag = "0"
        Me.RadioOptionCostAdjustmentPercent.Text = "% Cost Adjustment:"
        Me.RadioOptionCostAdjustmentPercent.UseVisualStyleBackColor = False
        '
        'DialogAdjustCost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 394)
        Me.Controls.Add(Me.DataGridViewEfficiencyLevels)
        Me.Controls.Add(Me.CheckBoxDIYCosts)
        Me.Controls.Add(Me.RadioGroupBoxCostAdjustMethod)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "DialogAdjustCost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "View/Adjust Improvement Costs"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DataGridViewEfficiencyLevels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadioGroupBoxCostAdjustMethod.ResumeLayout(False)
        Me.RadioGroupBoxCostAdjustMethod.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioGroupBoxCostAdjustMethod As AkWarmUI.RadioGroupBox
    Public WithEvents RadioOptionCostAdjustmentDollar As System.Windows.Forms.RadioButton
    Public WithEvents RadioOptionCostAdjustmentPercent As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents NumericTextBoxCostAdjustmentPercent As AkWarmUI.NumericTextBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents NumericTextBoxCostAdjustmentDollar As AkWarmUI.NumericTextBox
    Private WithEvents CheckBoxDIYCosts As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewEfficiencyLevels As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Consider As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EfficiencyLevel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LibraryCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdjustedCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DIYadjustment As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents Label4 As System.Windows.Forms.Label

End Class
