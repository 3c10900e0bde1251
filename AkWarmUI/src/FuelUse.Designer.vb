<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FuelUse
    Inherits BaseUserControl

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
        Me.ComboBoxFuelType = New System.Windows.Forms.ComboBox()
        Me.LabelID = New System.Windows.Forms.Label()
        Me.TextBoxID = New System.Windows.Forms.TextBox()
        Me.FuelUseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelNotes = New System.Windows.Forms.Label()
        Me.TextBoxNotes = New System.Windows.Forms.TextBox()
        Me.LabelQty = New System.Windows.Forms.Label()
        Me.LabelkWDemand = New System.Windows.Forms.Label()
        Me.LabelAnnual = New System.Windows.Forms.Label()
        Me.LabelSeptember = New System.Windows.Forms.Label()
        Me.LabelOctober = New System.Windows.Forms.Label()
        Me.LabelNovember = New System.Windows.Forms.Label()
        Me.LabelDecember = New System.Windows.Forms.Label()
        Me.LabelAugust = New System.Windows.Forms.Label()
        Me.LabelJuly = New System.Windows.Forms.Label()
        Me.LabelJune = New System.Windows.Forms.Label()
        Me.LabelMay = New System.Windows.Forms.Label()
        Me.LabelApril = New System.Windows.Forms.Label()
        Me.LabelMarch = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelJanuary = New System.Windows.Forms.Label()
        Me.TextBoxUniqueID = New System.Windows.Forms.TextBox()
        Me.LabelUnits = New System.Windows.Forms.Label()
        Me.LabelCost = New System.Windows.Forms.Label()
        Me.LabelYear = New System.Windows.Forms.Label()
        Me.NumTextBoxQtyDecember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyNovember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyOctober = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtySeptember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyAugust = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyJuly = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyJune = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyMay = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyApril = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyMarch = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyFebuary = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyJanuary = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxQtyAnnual = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandDecember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandNovember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandOctober = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandSeptember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandAugust = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandJuly = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandJune = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandMay = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandApril = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandMarch = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandFebuary = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandJanuary = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxkWDemandAnnual = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostDecember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostNovember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostOctober = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostSeptember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostAugust = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostJuly = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostJune = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostMay = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostApril = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostMarch = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostFebuary = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostJanuary = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxCostAnnual = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrDecember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrNovember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrOctober = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrSeptember = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrAugust = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrJuly = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrJune = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrMay = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrApril = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrMarch = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrFebuary = New AkWarmUI.NumericTextBox()
        Me.NumTextBoxYrJanuary = New AkWarmUI.NumericTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxRateScheduleType = New System.Windows.Forms.TextBox()
        CType(Me.FuelUseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBoxFuelType
        '
        Me.ComboBoxFuelType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFuelType.DropDownWidth = 90
        Me.ComboBoxFuelType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFuelType.FormattingEnabled = True
        Me.ComboBoxFuelType.Location = New System.Drawing.Point(3, 4)
        Me.ComboBoxFuelType.Name = "ComboBoxFuelType"
        Me.ComboBoxFuelType.Size = New System.Drawing.Size(95, 22)
        Me.ComboBoxFuelType.TabIndex = 0
        ToolTipHints.SetToolTip(Me.ComboBoxFuelType, "Select the Fuel or Utility Type.")
        '
        'LabelID
        '
        Me.LabelID.AutoSize = True
        Me.LabelID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID.Location = New System.Drawing.Point(98, 7)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Size = New System.Drawing.Size(23, 14)
        Me.LabelID.TabIndex = 1
        Me.LabelID.Text = "ID:"
        '
        'TextBoxID
        '
        Me.TextBoxID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FuelUseBindingSource, "ID", True))
        Me.TextBoxID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxID.Location = New System.Drawing.Point(112, 4)
        Me.TextBoxID.Name = "TextBoxID"
        Me.TextBoxID.Size = New System.Drawing.Size(100, 22)
        Me.TextBoxID.TabIndex = 2
        ToolTipHints.SetToolTip(Me.TextBoxID, "Enter a Meter ID or other ID that identifies this Fuel/Water Bill.")
        '
        'FuelUseBindingSource
        '
        Me.FuelUseBindingSource.DataSource = GetType(AkWarmCalc.FuelRecord)
        '
        'LabelNotes
        '
        Me.LabelNotes.AutoSize = True
        Me.LabelNotes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNotes.Location = New System.Drawing.Point(212, 7)
        Me.LabelNotes.Name = "LabelNotes"
        Me.LabelNotes.Size = New System.Drawing.Size(43, 14)
        Me.LabelNotes.TabIndex = 3
        Me.LabelNotes.Text = "Notes:"
        '
        'TextBoxNotes
        '
        Me.TextBoxNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FuelUseBindingSource, "Notes", True))
        Me.TextBoxNotes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNotes.Location = New System.Drawing.Point(243, 4)
        Me.TextBoxNotes.Name = "TextBoxNotes"
        Me.TextBoxNotes.Size = New System.Drawing.Size(180, 22)
        Me.TextBoxNotes.TabIndex = 4
        ToolTipHints.SetToolTip(Me.TextBoxNotes, "Enter any Notes about this Fuel Use record.")
        '
        'LabelQty
        '
        Me.LabelQty.AutoSize = True
        Me.LabelQty.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQty.Location = New System.Drawing.Point(41, 42)
        Me.LabelQty.Name = "LabelQty"
        Me.LabelQty.Size = New System.Drawing.Size(27, 14)
        Me.LabelQty.TabIndex = 18
        Me.LabelQty.Text = "Qty"
        '
        'LabelkWDemand
        '
        Me.LabelkWDemand.AutoSize = True
        Me.LabelkWDemand.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelkWDemand.Location = New System.Drawing.Point(6, 62)
        Me.LabelkWDemand.Name = "LabelkWDemand"
        Me.LabelkWDemand.Size = New System.Drawing.Size(74, 14)
        Me.LabelkWDemand.TabIndex = 33
        Me.LabelkWDemand.Text = "kW Demand"
        '
        'LabelAnnual
        '
        Me.LabelAnnual.AutoSize = True
        Me.LabelAnnual.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnnual.Location = New System.Drawing.Point(589, 27)
        Me.LabelAnnual.Name = "LabelAnnual"
        Me.LabelAnnual.Size = New System.Drawing.Size(44, 14)
        Me.LabelAnnual.TabIndex = 17
        Me.LabelAnnual.Text = "Annual"
        '
        'LabelSeptember
        '
        Me.LabelSeptember.AutoSize = True
        Me.LabelSeptember.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSeptember.Location = New System.Drawing.Point(412, 27)
        Me.LabelSeptember.Name = "LabelSeptember"
        Me.LabelSeptember.Size = New System.Drawing.Size(28, 14)
        Me.LabelSeptember.TabIndex = 13
        Me.LabelSeptember.Text = "Sep"
        '
        'LabelOctober
        '
        Me.LabelOctober.AutoSize = True
        Me.LabelOctober.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOctober.Location = New System.Drawing.Point(455, 27)
        Me.LabelOctober.Name = "LabelOctober"
        Me.LabelOctober.Size = New System.Drawing.Size(27, 14)
        Me.LabelOctober.TabIndex = 14
        Me.LabelOctober.Text = "Oct"
        '
        'LabelNovember
        '
        Me.LabelNovember.AutoSize = True
        Me.LabelNovember.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNovember.Location = New System.Drawing.Point(497, 27)
        Me.LabelNovember.Name = "LabelNovember"
        Me.LabelNovember.Size = New System.Drawing.Size(28, 14)
        Me.LabelNovember.TabIndex = 15
        Me.LabelNovember.Text = "Nov"
        '
        'LabelDecember
        '
        Me.LabelDecember.AutoSize = True
        Me.LabelDecember.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDecember.Location = New System.Drawing.Point(538, 27)
        Me.LabelDecember.Name = "LabelDecember"
        Me.LabelDecember.Size = New System.Drawing.Size(28, 14)
        Me.LabelDecember.TabIndex = 16
        Me.LabelDecember.Text = "Dec"
        '
        'LabelAugust
        '
        Me.LabelAugust.AutoSize = True
        Me.LabelAugust.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAugust.Location = New System.Drawing.Point(370, 27)
        Me.LabelAugust.Name = "LabelAugust"
        Me.LabelAugust.Size = New System.Drawing.Size(29, 14)
        Me.LabelAugust.TabIndex = 12
        Me.LabelAugust.Text = "Aug"
        '
        'LabelJuly
        '
        Me.LabelJuly.AutoSize = True
        Me.LabelJuly.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJuly.Location = New System.Drawing.Point(334, 27)
        Me.LabelJuly.Name = "LabelJuly"
        Me.LabelJuly.Size = New System.Drawing.Size(21, 14)
        Me.LabelJuly.TabIndex = 11
        Me.LabelJuly.Text = "Jul"
        '
        'LabelJune
        '
        Me.LabelJune.AutoSize = True
        Me.LabelJune.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJune.Location = New System.Drawing.Point(289, 27)
        Me.LabelJune.Name = "LabelJune"
        Me.LabelJune.Size = New System.Drawing.Size(26, 14)
        Me.LabelJune.TabIndex = 10
        Me.LabelJune.Text = "Jun"
        '
        'LabelMay
        '
        Me.LabelMay.AutoSize = True
        Me.LabelMay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMay.Location = New System.Drawing.Point(247, 27)
        Me.LabelMay.Name = "LabelMay"
        Me.LabelMay.Size = New System.Drawing.Size(28, 14)
        Me.LabelMay.TabIndex = 9
        Me.LabelMay.Text = "May"
        '
        'LabelApril
        '
        Me.LabelApril.AutoSize = True
        Me.LabelApril.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelApril.Location = New System.Drawing.Point(205, 27)
        Me.LabelApril.Name = "LabelApril"
        Me.LabelApril.Size = New System.Drawing.Size(26, 14)
        Me.LabelApril.TabIndex = 8
        Me.LabelApril.Text = "Apr"
        '
        'LabelMarch
        '
        Me.LabelMarch.AutoSize = True
        Me.LabelMarch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMarch.Location = New System.Drawing.Point(161, 27)
        Me.LabelMarch.Name = "LabelMarch"
        Me.LabelMarch.Size = New System.Drawing.Size(26, 14)
        Me.LabelMarch.TabIndex = 7
        Me.LabelMarch.Text = "Mar"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(120, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 14)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Feb"
        '
        'LabelJanuary
        '
        Me.LabelJanuary.AutoSize = True
        Me.LabelJanuary.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJanuary.Location = New System.Drawing.Point(77, 27)
        Me.LabelJanuary.Name = "LabelJanuary"
        Me.LabelJanuary.Size = New System.Drawing.Size(25, 14)
        Me.LabelJanuary.TabIndex = 5
        Me.LabelJanuary.Text = "Jan"
        '
        'TextBoxUniqueID
        '
        Me.TextBoxUniqueID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxUniqueID.Location = New System.Drawing.Point(608, 2)
        Me.TextBoxUniqueID.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxUniqueID.Name = "TextBoxUniqueID"
        Me.TextBoxUniqueID.Size = New System.Drawing.Size(0, 20)
        Me.TextBoxUniqueID.TabIndex = 75
        '
        'LabelUnits
        '
        Me.LabelUnits.AutoSize = True
        Me.LabelUnits.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnits.Location = New System.Drawing.Point(628, 42)
        Me.LabelUnits.Name = "LabelUnits"
        Me.LabelUnits.Size = New System.Drawing.Size(0, 14)
        Me.LabelUnits.TabIndex = 32
        '
        'LabelCost
        '
        Me.LabelCost.AutoSize = True
        Me.LabelCost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCost.Location = New System.Drawing.Point(38, 82)
        Me.LabelCost.Name = "LabelCost"
        Me.LabelCost.Size = New System.Drawing.Size(31, 14)
        Me.LabelCost.TabIndex = 47
        Me.LabelCost.Text = "Cost"
        '
        'LabelYear
        '
        Me.LabelYear.AutoSize = True
        Me.LabelYear.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelYear.Location = New System.Drawing.Point(37, 102)
        Me.LabelYear.Name = "LabelYear"
        Me.LabelYear.Size = New System.Drawing.Size(32, 14)
        Me.LabelYear.TabIndex = 61
        Me.LabelYear.Text = "Year"
        '
        'NumTextBoxQtyDecember
        '
        Me.NumTextBoxQtyDecember.AllowDecimal = True
        Me.NumTextBoxQtyDecember.AllowNegative = True
        Me.NumTextBoxQtyDecember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity12", True))
        Me.NumTextBoxQtyDecember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyDecember.FormatString = "#,##0.0"
        Me.NumTextBoxQtyDecember.Location = New System.Drawing.Point(528, 42)
        Me.NumTextBoxQtyDecember.Name = "NumTextBoxQtyDecember"
        Me.NumTextBoxQtyDecember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyDecember.TabIndex = 30
        Me.NumTextBoxQtyDecember.Text = "0.0"
        Me.NumTextBoxQtyDecember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyDecember, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyDecember.Value = 0
        '
        'NumTextBoxQtyNovember
        '
        Me.NumTextBoxQtyNovember.AllowDecimal = True
        Me.NumTextBoxQtyNovember.AllowNegative = True
        Me.NumTextBoxQtyNovember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity11", True))
        Me.NumTextBoxQtyNovember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyNovember.FormatString = "#,##0.0"
        Me.NumTextBoxQtyNovember.Location = New System.Drawing.Point(486, 42)
        Me.NumTextBoxQtyNovember.Name = "NumTextBoxQtyNovember"
        Me.NumTextBoxQtyNovember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyNovember.TabIndex = 29
        Me.NumTextBoxQtyNovember.Text = "0.0"
        Me.NumTextBoxQtyNovember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyNovember, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyNovember.Value = 0
        '
        'NumTextBoxQtyOctober
        '
        Me.NumTextBoxQtyOctober.AllowDecimal = True
        Me.NumTextBoxQtyOctober.AllowNegative = True
        Me.NumTextBoxQtyOctober.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity10", True))
        Me.NumTextBoxQtyOctober.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyOctober.FormatString = "#,##0.0"
        Me.NumTextBoxQtyOctober.Location = New System.Drawing.Point(444, 42)
        Me.NumTextBoxQtyOctober.Name = "NumTextBoxQtyOctober"
        Me.NumTextBoxQtyOctober.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyOctober.TabIndex = 28
        Me.NumTextBoxQtyOctober.Text = "0.0"
        Me.NumTextBoxQtyOctober.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyOctober, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyOctober.Value = 0
        '
        'NumTextBoxQtySeptember
        '
        Me.NumTextBoxQtySeptember.AllowDecimal = True
        Me.NumTextBoxQtySeptember.AllowNegative = True
        Me.NumTextBoxQtySeptember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity9", True))
        Me.NumTextBoxQtySeptember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtySeptember.FormatString = "#,##0.0"
        Me.NumTextBoxQtySeptember.Location = New System.Drawing.Point(402, 42)
        Me.NumTextBoxQtySeptember.Name = "NumTextBoxQtySeptember"
        Me.NumTextBoxQtySeptember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtySeptember.TabIndex = 27
        Me.NumTextBoxQtySeptember.Text = "0.0"
        Me.NumTextBoxQtySeptember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtySeptember, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtySeptember.Value = 0
        '
        'NumTextBoxQtyAugust
        '
        Me.NumTextBoxQtyAugust.AllowDecimal = True
        Me.NumTextBoxQtyAugust.AllowNegative = True
        Me.NumTextBoxQtyAugust.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity8", True))
        Me.NumTextBoxQtyAugust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyAugust.FormatString = "#,##0.0"
        Me.NumTextBoxQtyAugust.Location = New System.Drawing.Point(360, 42)
        Me.NumTextBoxQtyAugust.Name = "NumTextBoxQtyAugust"
        Me.NumTextBoxQtyAugust.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyAugust.TabIndex = 26
        Me.NumTextBoxQtyAugust.Text = "0.0"
        Me.NumTextBoxQtyAugust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyAugust, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyAugust.Value = 0
        '
        'NumTextBoxQtyJuly
        '
        Me.NumTextBoxQtyJuly.AllowDecimal = True
        Me.NumTextBoxQtyJuly.AllowNegative = True
        Me.NumTextBoxQtyJuly.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity7", True))
        Me.NumTextBoxQtyJuly.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyJuly.FormatString = "#,##0.0"
        Me.NumTextBoxQtyJuly.Location = New System.Drawing.Point(318, 42)
        Me.NumTextBoxQtyJuly.Name = "NumTextBoxQtyJuly"
        Me.NumTextBoxQtyJuly.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyJuly.TabIndex = 25
        Me.NumTextBoxQtyJuly.Text = "0.0"
        Me.NumTextBoxQtyJuly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyJuly, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyJuly.Value = 0
        '
        'NumTextBoxQtyJune
        '
        Me.NumTextBoxQtyJune.AllowDecimal = True
        Me.NumTextBoxQtyJune.AllowNegative = True
        Me.NumTextBoxQtyJune.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity6", True))
        Me.NumTextBoxQtyJune.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyJune.FormatString = "#,##0.0"
        Me.NumTextBoxQtyJune.Location = New System.Drawing.Point(276, 42)
        Me.NumTextBoxQtyJune.Name = "NumTextBoxQtyJune"
        Me.NumTextBoxQtyJune.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyJune.TabIndex = 24
        Me.NumTextBoxQtyJune.Text = "0.0"
        Me.NumTextBoxQtyJune.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyJune, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyJune.Value = 0
        '
        'NumTextBoxQtyMay
        '
        Me.NumTextBoxQtyMay.AllowDecimal = True
        Me.NumTextBoxQtyMay.AllowNegative = True
        Me.NumTextBoxQtyMay.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity5", True))
        Me.NumTextBoxQtyMay.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyMay.FormatString = "#,##0.0"
        Me.NumTextBoxQtyMay.Location = New System.Drawing.Point(234, 42)
        Me.NumTextBoxQtyMay.Name = "NumTextBoxQtyMay"
        Me.NumTextBoxQtyMay.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyMay.TabIndex = 23
        Me.NumTextBoxQtyMay.Text = "0.0"
        Me.NumTextBoxQtyMay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyMay, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyMay.Value = 0
        '
        'NumTextBoxQtyApril
        '
        Me.NumTextBoxQtyApril.AllowDecimal = True
        Me.NumTextBoxQtyApril.AllowNegative = True
        Me.NumTextBoxQtyApril.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity4", True))
        Me.NumTextBoxQtyApril.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyApril.FormatString = "#,##0.0"
        Me.NumTextBoxQtyApril.Location = New System.Drawing.Point(192, 42)
        Me.NumTextBoxQtyApril.Name = "NumTextBoxQtyApril"
        Me.NumTextBoxQtyApril.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyApril.TabIndex = 22
        Me.NumTextBoxQtyApril.Text = "0.0"
        Me.NumTextBoxQtyApril.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyApril, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyApril.Value = 0
        '
        'NumTextBoxQtyMarch
        '
        Me.NumTextBoxQtyMarch.AllowDecimal = True
        Me.NumTextBoxQtyMarch.AllowNegative = True
        Me.NumTextBoxQtyMarch.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity3", True))
        Me.NumTextBoxQtyMarch.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyMarch.FormatString = "#,##0.0"
        Me.NumTextBoxQtyMarch.Location = New System.Drawing.Point(150, 42)
        Me.NumTextBoxQtyMarch.Name = "NumTextBoxQtyMarch"
        Me.NumTextBoxQtyMarch.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyMarch.TabIndex = 21
        Me.NumTextBoxQtyMarch.Text = "0.0"
        Me.NumTextBoxQtyMarch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyMarch, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyMarch.Value = 0
        '
        'NumTextBoxQtyFebuary
        '
        Me.NumTextBoxQtyFebuary.AllowDecimal = True
        Me.NumTextBoxQtyFebuary.AllowNegative = True
        Me.NumTextBoxQtyFebuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity2", True))
        Me.NumTextBoxQtyFebuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyFebuary.FormatString = "#,##0.0"
        Me.NumTextBoxQtyFebuary.Location = New System.Drawing.Point(108, 42)
        Me.NumTextBoxQtyFebuary.Name = "NumTextBoxQtyFebuary"
        Me.NumTextBoxQtyFebuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyFebuary.TabIndex = 20
        Me.NumTextBoxQtyFebuary.Text = "0.0"
        Me.NumTextBoxQtyFebuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyFebuary, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyFebuary.Value = 0
        '
        'NumTextBoxQtyJanuary
        '
        Me.NumTextBoxQtyJanuary.AllowDecimal = True
        Me.NumTextBoxQtyJanuary.AllowNegative = True
        Me.NumTextBoxQtyJanuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Quantity1", True))
        Me.NumTextBoxQtyJanuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyJanuary.FormatString = "#,##0.0"
        Me.NumTextBoxQtyJanuary.Location = New System.Drawing.Point(66, 42)
        Me.NumTextBoxQtyJanuary.Name = "NumTextBoxQtyJanuary"
        Me.NumTextBoxQtyJanuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyJanuary.TabIndex = 19
        Me.NumTextBoxQtyJanuary.Text = "0.0"
        Me.NumTextBoxQtyJanuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxQtyJanuary, "Enter the Quantity of Fuel or Water consumed in this month.")
        Me.NumTextBoxQtyJanuary.Value = 0
        '
        'NumTextBoxQtyAnnual
        '
        Me.NumTextBoxQtyAnnual.AllowDecimal = True
        Me.NumTextBoxQtyAnnual.AllowNegative = True
        Me.NumTextBoxQtyAnnual.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "AnnualQuantity", True))
        Me.NumTextBoxQtyAnnual.Enabled = False
        Me.NumTextBoxQtyAnnual.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxQtyAnnual.FormatString = "#,##0.0"
        Me.NumTextBoxQtyAnnual.Location = New System.Drawing.Point(583, 42)
        Me.NumTextBoxQtyAnnual.Name = "NumTextBoxQtyAnnual"
        Me.NumTextBoxQtyAnnual.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxQtyAnnual.TabIndex = 31
        Me.NumTextBoxQtyAnnual.Text = "0.0"
        Me.NumTextBoxQtyAnnual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTextBoxQtyAnnual.Value = 0
        '
        'NumTextBoxkWDemandDecember
        '
        Me.NumTextBoxkWDemandDecember.AllowDecimal = True
        Me.NumTextBoxkWDemandDecember.AllowNegative = True
        Me.NumTextBoxkWDemandDecember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand12", True))
        Me.NumTextBoxkWDemandDecember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandDecember.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandDecember.Location = New System.Drawing.Point(528, 60)
        Me.NumTextBoxkWDemandDecember.Name = "NumTextBoxkWDemandDecember"
        Me.NumTextBoxkWDemandDecember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandDecember.TabIndex = 45
        Me.NumTextBoxkWDemandDecember.Text = "0.0"
        Me.NumTextBoxkWDemandDecember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandDecember, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandDecember.Value = 0
        '
        'NumTextBoxkWDemandNovember
        '
        Me.NumTextBoxkWDemandNovember.AllowDecimal = True
        Me.NumTextBoxkWDemandNovember.AllowNegative = True
        Me.NumTextBoxkWDemandNovember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand11", True))
        Me.NumTextBoxkWDemandNovember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandNovember.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandNovember.Location = New System.Drawing.Point(486, 60)
        Me.NumTextBoxkWDemandNovember.Name = "NumTextBoxkWDemandNovember"
        Me.NumTextBoxkWDemandNovember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandNovember.TabIndex = 44
        Me.NumTextBoxkWDemandNovember.Text = "0.0"
        Me.NumTextBoxkWDemandNovember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandNovember, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandNovember.Value = 0
        '
        'NumTextBoxkWDemandOctober
        '
        Me.NumTextBoxkWDemandOctober.AllowDecimal = True
        Me.NumTextBoxkWDemandOctober.AllowNegative = True
        Me.NumTextBoxkWDemandOctober.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand10", True))
        Me.NumTextBoxkWDemandOctober.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandOctober.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandOctober.Location = New System.Drawing.Point(444, 60)
        Me.NumTextBoxkWDemandOctober.Name = "NumTextBoxkWDemandOctober"
        Me.NumTextBoxkWDemandOctober.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandOctober.TabIndex = 43
        Me.NumTextBoxkWDemandOctober.Text = "0.0"
        Me.NumTextBoxkWDemandOctober.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandOctober, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandOctober.Value = 0
        '
        'NumTextBoxkWDemandSeptember
        '
        Me.NumTextBoxkWDemandSeptember.AllowDecimal = True
        Me.NumTextBoxkWDemandSeptember.AllowNegative = True
        Me.NumTextBoxkWDemandSeptember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand9", True))
        Me.NumTextBoxkWDemandSeptember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandSeptember.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandSeptember.Location = New System.Drawing.Point(402, 60)
        Me.NumTextBoxkWDemandSeptember.Name = "NumTextBoxkWDemandSeptember"
        Me.NumTextBoxkWDemandSeptember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandSeptember.TabIndex = 42
        Me.NumTextBoxkWDemandSeptember.Text = "0.0"
        Me.NumTextBoxkWDemandSeptember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandSeptember, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandSeptember.Value = 0
        '
        'NumTextBoxkWDemandAugust
        '
        Me.NumTextBoxkWDemandAugust.AllowDecimal = True
        Me.NumTextBoxkWDemandAugust.AllowNegative = True
        Me.NumTextBoxkWDemandAugust.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand8", True))
        Me.NumTextBoxkWDemandAugust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandAugust.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandAugust.Location = New System.Drawing.Point(360, 60)
        Me.NumTextBoxkWDemandAugust.Name = "NumTextBoxkWDemandAugust"
        Me.NumTextBoxkWDemandAugust.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandAugust.TabIndex = 41
        Me.NumTextBoxkWDemandAugust.Text = "0.0"
        Me.NumTextBoxkWDemandAugust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandAugust, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandAugust.Value = 0
        '
        'NumTextBoxkWDemandJuly
        '
        Me.NumTextBoxkWDemandJuly.AllowDecimal = True
        Me.NumTextBoxkWDemandJuly.AllowNegative = True
        Me.NumTextBoxkWDemandJuly.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand7", True))
        Me.NumTextBoxkWDemandJuly.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandJuly.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandJuly.Location = New System.Drawing.Point(318, 60)
        Me.NumTextBoxkWDemandJuly.Name = "NumTextBoxkWDemandJuly"
        Me.NumTextBoxkWDemandJuly.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandJuly.TabIndex = 40
        Me.NumTextBoxkWDemandJuly.Text = "0.0"
        Me.NumTextBoxkWDemandJuly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandJuly, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandJuly.Value = 0
        '
        'NumTextBoxkWDemandJune
        '
        Me.NumTextBoxkWDemandJune.AllowDecimal = True
        Me.NumTextBoxkWDemandJune.AllowNegative = True
        Me.NumTextBoxkWDemandJune.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand6", True))
        Me.NumTextBoxkWDemandJune.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandJune.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandJune.Location = New System.Drawing.Point(276, 60)
        Me.NumTextBoxkWDemandJune.Name = "NumTextBoxkWDemandJune"
        Me.NumTextBoxkWDemandJune.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandJune.TabIndex = 39
        Me.NumTextBoxkWDemandJune.Text = "0.0"
        Me.NumTextBoxkWDemandJune.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandJune, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandJune.Value = 0
        '
        'NumTextBoxkWDemandMay
        '
        Me.NumTextBoxkWDemandMay.AllowDecimal = True
        Me.NumTextBoxkWDemandMay.AllowNegative = True
        Me.NumTextBoxkWDemandMay.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand5", True))
        Me.NumTextBoxkWDemandMay.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandMay.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandMay.Location = New System.Drawing.Point(234, 60)
        Me.NumTextBoxkWDemandMay.Name = "NumTextBoxkWDemandMay"
        Me.NumTextBoxkWDemandMay.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandMay.TabIndex = 38
        Me.NumTextBoxkWDemandMay.Text = "0.0"
        Me.NumTextBoxkWDemandMay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandMay, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandMay.Value = 0
        '
        'NumTextBoxkWDemandApril
        '
        Me.NumTextBoxkWDemandApril.AllowDecimal = True
        Me.NumTextBoxkWDemandApril.AllowNegative = True
        Me.NumTextBoxkWDemandApril.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand4", True))
        Me.NumTextBoxkWDemandApril.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandApril.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandApril.Location = New System.Drawing.Point(192, 60)
        Me.NumTextBoxkWDemandApril.Name = "NumTextBoxkWDemandApril"
        Me.NumTextBoxkWDemandApril.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandApril.TabIndex = 37
        Me.NumTextBoxkWDemandApril.Text = "0.0"
        Me.NumTextBoxkWDemandApril.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandApril, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandApril.Value = 0
        '
        'NumTextBoxkWDemandMarch
        '
        Me.NumTextBoxkWDemandMarch.AllowDecimal = True
        Me.NumTextBoxkWDemandMarch.AllowNegative = True
        Me.NumTextBoxkWDemandMarch.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand3", True))
        Me.NumTextBoxkWDemandMarch.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandMarch.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandMarch.Location = New System.Drawing.Point(150, 60)
        Me.NumTextBoxkWDemandMarch.Name = "NumTextBoxkWDemandMarch"
        Me.NumTextBoxkWDemandMarch.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandMarch.TabIndex = 36
        Me.NumTextBoxkWDemandMarch.Text = "0.0"
        Me.NumTextBoxkWDemandMarch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandMarch, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandMarch.Value = 0
        '
        'NumTextBoxkWDemandFebuary
        '
        Me.NumTextBoxkWDemandFebuary.AllowDecimal = True
        Me.NumTextBoxkWDemandFebuary.AllowNegative = True
        Me.NumTextBoxkWDemandFebuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand2", True))
        Me.NumTextBoxkWDemandFebuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandFebuary.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandFebuary.Location = New System.Drawing.Point(108, 60)
        Me.NumTextBoxkWDemandFebuary.Name = "NumTextBoxkWDemandFebuary"
        Me.NumTextBoxkWDemandFebuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandFebuary.TabIndex = 35
        Me.NumTextBoxkWDemandFebuary.Text = "0.0"
        Me.NumTextBoxkWDemandFebuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandFebuary, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandFebuary.Value = 0
        '
        'NumTextBoxkWDemandJanuary
        '
        Me.NumTextBoxkWDemandJanuary.AllowDecimal = True
        Me.NumTextBoxkWDemandJanuary.AllowNegative = True
        Me.NumTextBoxkWDemandJanuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "kWDemand1", True))
        Me.NumTextBoxkWDemandJanuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandJanuary.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandJanuary.Location = New System.Drawing.Point(66, 60)
        Me.NumTextBoxkWDemandJanuary.Name = "NumTextBoxkWDemandJanuary"
        Me.NumTextBoxkWDemandJanuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandJanuary.TabIndex = 34
        Me.NumTextBoxkWDemandJanuary.Text = "0.0"
        Me.NumTextBoxkWDemandJanuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxkWDemandJanuary, "Enter the kW Peak Demand for this month.")
        Me.NumTextBoxkWDemandJanuary.Value = 0
        '
        'NumTextBoxkWDemandAnnual
        '
        Me.NumTextBoxkWDemandAnnual.AllowDecimal = True
        Me.NumTextBoxkWDemandAnnual.AllowNegative = True
        Me.NumTextBoxkWDemandAnnual.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "AnnualkWDemand", True))
        Me.NumTextBoxkWDemandAnnual.Enabled = False
        Me.NumTextBoxkWDemandAnnual.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxkWDemandAnnual.FormatString = "#,##0.0"
        Me.NumTextBoxkWDemandAnnual.Location = New System.Drawing.Point(583, 60)
        Me.NumTextBoxkWDemandAnnual.Name = "NumTextBoxkWDemandAnnual"
        Me.NumTextBoxkWDemandAnnual.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxkWDemandAnnual.TabIndex = 46
        Me.NumTextBoxkWDemandAnnual.Text = "0.0"
        Me.NumTextBoxkWDemandAnnual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTextBoxkWDemandAnnual.Value = 0
        '
        'NumTextBoxCostDecember
        '
        Me.NumTextBoxCostDecember.AllowDecimal = True
        Me.NumTextBoxCostDecember.AllowNegative = True
        Me.NumTextBoxCostDecember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost12", True))
        Me.NumTextBoxCostDecember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostDecember.FormatString = "#,##0"
        Me.NumTextBoxCostDecember.Location = New System.Drawing.Point(528, 80)
        Me.NumTextBoxCostDecember.Name = "NumTextBoxCostDecember"
        Me.NumTextBoxCostDecember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostDecember.TabIndex = 59
        Me.NumTextBoxCostDecember.Text = "0"
        Me.NumTextBoxCostDecember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostDecember, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostDecember.Value = 0
        '
        'NumTextBoxCostNovember
        '
        Me.NumTextBoxCostNovember.AllowDecimal = True
        Me.NumTextBoxCostNovember.AllowNegative = True
        Me.NumTextBoxCostNovember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost11", True))
        Me.NumTextBoxCostNovember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostNovember.FormatString = "#,##0"
        Me.NumTextBoxCostNovember.Location = New System.Drawing.Point(486, 80)
        Me.NumTextBoxCostNovember.Name = "NumTextBoxCostNovember"
        Me.NumTextBoxCostNovember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostNovember.TabIndex = 58
        Me.NumTextBoxCostNovember.Text = "0"
        Me.NumTextBoxCostNovember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostNovember, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostNovember.Value = 0
        '
        'NumTextBoxCostOctober
        '
        Me.NumTextBoxCostOctober.AllowDecimal = True
        Me.NumTextBoxCostOctober.AllowNegative = True
        Me.NumTextBoxCostOctober.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost10", True))
        Me.NumTextBoxCostOctober.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostOctober.FormatString = "#,##0"
        Me.NumTextBoxCostOctober.Location = New System.Drawing.Point(444, 80)
        Me.NumTextBoxCostOctober.Name = "NumTextBoxCostOctober"
        Me.NumTextBoxCostOctober.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostOctober.TabIndex = 57
        Me.NumTextBoxCostOctober.Text = "0"
        Me.NumTextBoxCostOctober.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostOctober, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostOctober.Value = 0
        '
        'NumTextBoxCostSeptember
        '
        Me.NumTextBoxCostSeptember.AllowDecimal = True
        Me.NumTextBoxCostSeptember.AllowNegative = True
        Me.NumTextBoxCostSeptember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost9", True))
        Me.NumTextBoxCostSeptember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostSeptember.FormatString = "#,##0"
        Me.NumTextBoxCostSeptember.Location = New System.Drawing.Point(402, 80)
        Me.NumTextBoxCostSeptember.Name = "NumTextBoxCostSeptember"
        Me.NumTextBoxCostSeptember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostSeptember.TabIndex = 56
        Me.NumTextBoxCostSeptember.Text = "0"
        Me.NumTextBoxCostSeptember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostSeptember, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostSeptember.Value = 0
        '
        'NumTextBoxCostAugust
        '
        Me.NumTextBoxCostAugust.AllowDecimal = True
        Me.NumTextBoxCostAugust.AllowNegative = True
        Me.NumTextBoxCostAugust.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost8", True))
        Me.NumTextBoxCostAugust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostAugust.FormatString = "#,##0"
        Me.NumTextBoxCostAugust.Location = New System.Drawing.Point(360, 80)
        Me.NumTextBoxCostAugust.Name = "NumTextBoxCostAugust"
        Me.NumTextBoxCostAugust.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostAugust.TabIndex = 55
        Me.NumTextBoxCostAugust.Text = "0"
        Me.NumTextBoxCostAugust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostAugust, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostAugust.Value = 0
        '
        'NumTextBoxCostJuly
        '
        Me.NumTextBoxCostJuly.AllowDecimal = True
        Me.NumTextBoxCostJuly.AllowNegative = True
        Me.NumTextBoxCostJuly.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost7", True))
        Me.NumTextBoxCostJuly.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostJuly.FormatString = "#,##0"
        Me.NumTextBoxCostJuly.Location = New System.Drawing.Point(318, 80)
        Me.NumTextBoxCostJuly.Name = "NumTextBoxCostJuly"
        Me.NumTextBoxCostJuly.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostJuly.TabIndex = 54
        Me.NumTextBoxCostJuly.Text = "0"
        Me.NumTextBoxCostJuly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostJuly, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostJuly.Value = 0
        '
        'NumTextBoxCostJune
        '
        Me.NumTextBoxCostJune.AllowDecimal = True
        Me.NumTextBoxCostJune.AllowNegative = True
        Me.NumTextBoxCostJune.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost6", True))
        Me.NumTextBoxCostJune.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostJune.FormatString = "#,##0"
        Me.NumTextBoxCostJune.Location = New System.Drawing.Point(276, 80)
        Me.NumTextBoxCostJune.Name = "NumTextBoxCostJune"
        Me.NumTextBoxCostJune.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostJune.TabIndex = 53
        Me.NumTextBoxCostJune.Text = "0"
        Me.NumTextBoxCostJune.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostJune, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostJune.Value = 0
        '
        'NumTextBoxCostMay
        '
        Me.NumTextBoxCostMay.AllowDecimal = True
        Me.NumTextBoxCostMay.AllowNegative = True
        Me.NumTextBoxCostMay.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost5", True))
        Me.NumTextBoxCostMay.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostMay.FormatString = "#,##0"
        Me.NumTextBoxCostMay.Location = New System.Drawing.Point(234, 80)
        Me.NumTextBoxCostMay.Name = "NumTextBoxCostMay"
        Me.NumTextBoxCostMay.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostMay.TabIndex = 52
        Me.NumTextBoxCostMay.Text = "0"
        Me.NumTextBoxCostMay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostMay, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostMay.Value = 0
        '
        'NumTextBoxCostApril
        '
        Me.NumTextBoxCostApril.AllowDecimal = True
        Me.NumTextBoxCostApril.AllowNegative = True
        Me.NumTextBoxCostApril.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost4", True))
        Me.NumTextBoxCostApril.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostApril.FormatString = "#,##0"
        Me.NumTextBoxCostApril.Location = New System.Drawing.Point(192, 80)
        Me.NumTextBoxCostApril.Name = "NumTextBoxCostApril"
        Me.NumTextBoxCostApril.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostApril.TabIndex = 51
        Me.NumTextBoxCostApril.Text = "0"
        Me.NumTextBoxCostApril.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostApril, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostApril.Value = 0
        '
        'NumTextBoxCostMarch
        '
        Me.NumTextBoxCostMarch.AllowDecimal = True
        Me.NumTextBoxCostMarch.AllowNegative = True
        Me.NumTextBoxCostMarch.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost3", True))
        Me.NumTextBoxCostMarch.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostMarch.FormatString = "#,##0"
        Me.NumTextBoxCostMarch.Location = New System.Drawing.Point(150, 80)
        Me.NumTextBoxCostMarch.Name = "NumTextBoxCostMarch"
        Me.NumTextBoxCostMarch.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostMarch.TabIndex = 50
        Me.NumTextBoxCostMarch.Text = "0"
        Me.NumTextBoxCostMarch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostMarch, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostMarch.Value = 0
        '
        'NumTextBoxCostFebuary
        '
        Me.NumTextBoxCostFebuary.AllowDecimal = True
        Me.NumTextBoxCostFebuary.AllowNegative = True
        Me.NumTextBoxCostFebuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost2", True))
        Me.NumTextBoxCostFebuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostFebuary.FormatString = "#,##0"
        Me.NumTextBoxCostFebuary.Location = New System.Drawing.Point(108, 80)
        Me.NumTextBoxCostFebuary.Name = "NumTextBoxCostFebuary"
        Me.NumTextBoxCostFebuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostFebuary.TabIndex = 49
        Me.NumTextBoxCostFebuary.Text = "0"
        Me.NumTextBoxCostFebuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostFebuary, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostFebuary.Value = 0
        '
        'NumTextBoxCostJanuary
        '
        Me.NumTextBoxCostJanuary.AllowDecimal = True
        Me.NumTextBoxCostJanuary.AllowNegative = True
        Me.NumTextBoxCostJanuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Cost1", True))
        Me.NumTextBoxCostJanuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostJanuary.FormatString = "#,##0"
        Me.NumTextBoxCostJanuary.Location = New System.Drawing.Point(66, 80)
        Me.NumTextBoxCostJanuary.Name = "NumTextBoxCostJanuary"
        Me.NumTextBoxCostJanuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostJanuary.TabIndex = 48
        Me.NumTextBoxCostJanuary.Text = "0"
        Me.NumTextBoxCostJanuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxCostJanuary, "Enter the Total Cost of the Fuel/Water used in this month.")
        Me.NumTextBoxCostJanuary.Value = 0
        '
        'NumTextBoxCostAnnual
        '
        Me.NumTextBoxCostAnnual.AllowDecimal = True
        Me.NumTextBoxCostAnnual.AllowNegative = True
        Me.NumTextBoxCostAnnual.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "AnnualCost", True))
        Me.NumTextBoxCostAnnual.Enabled = False
        Me.NumTextBoxCostAnnual.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxCostAnnual.FormatString = "#,##0"
        Me.NumTextBoxCostAnnual.Location = New System.Drawing.Point(583, 80)
        Me.NumTextBoxCostAnnual.Name = "NumTextBoxCostAnnual"
        Me.NumTextBoxCostAnnual.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxCostAnnual.TabIndex = 60
        Me.NumTextBoxCostAnnual.Text = "0"
        Me.NumTextBoxCostAnnual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumTextBoxCostAnnual.Value = 0
        '
        'NumTextBoxYrDecember
        '
        Me.NumTextBoxYrDecember.AllowDecimal = True
        Me.NumTextBoxYrDecember.AllowNegative = True
        Me.NumTextBoxYrDecember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year12", True))
        Me.NumTextBoxYrDecember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrDecember.FormatString = "####"
        Me.NumTextBoxYrDecember.Location = New System.Drawing.Point(528, 100)
        Me.NumTextBoxYrDecember.Name = "NumTextBoxYrDecember"
        Me.NumTextBoxYrDecember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrDecember.TabIndex = 73
        Me.NumTextBoxYrDecember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrDecember, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrDecember.Value = 0
        '
        'NumTextBoxYrNovember
        '
        Me.NumTextBoxYrNovember.AllowDecimal = True
        Me.NumTextBoxYrNovember.AllowNegative = True
        Me.NumTextBoxYrNovember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year11", True))
        Me.NumTextBoxYrNovember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrNovember.FormatString = "####"
        Me.NumTextBoxYrNovember.Location = New System.Drawing.Point(486, 100)
        Me.NumTextBoxYrNovember.Name = "NumTextBoxYrNovember"
        Me.NumTextBoxYrNovember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrNovember.TabIndex = 72
        Me.NumTextBoxYrNovember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrNovember, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrNovember.Value = 0
        '
        'NumTextBoxYrOctober
        '
        Me.NumTextBoxYrOctober.AllowDecimal = True
        Me.NumTextBoxYrOctober.AllowNegative = True
        Me.NumTextBoxYrOctober.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year10", True))
        Me.NumTextBoxYrOctober.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrOctober.FormatString = "####"
        Me.NumTextBoxYrOctober.Location = New System.Drawing.Point(444, 100)
        Me.NumTextBoxYrOctober.Name = "NumTextBoxYrOctober"
        Me.NumTextBoxYrOctober.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrOctober.TabIndex = 71
        Me.NumTextBoxYrOctober.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrOctober, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrOctober.Value = 0
        '
        'NumTextBoxYrSeptember
        '
        Me.NumTextBoxYrSeptember.AllowDecimal = True
        Me.NumTextBoxYrSeptember.AllowNegative = True
        Me.NumTextBoxYrSeptember.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year9", True))
        Me.NumTextBoxYrSeptember.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrSeptember.FormatString = "####"
        Me.NumTextBoxYrSeptember.Location = New System.Drawing.Point(402, 100)
        Me.NumTextBoxYrSeptember.Name = "NumTextBoxYrSeptember"
        Me.NumTextBoxYrSeptember.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrSeptember.TabIndex = 70
        Me.NumTextBoxYrSeptember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrSeptember, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrSeptember.Value = 0
        '
        'NumTextBoxYrAugust
        '
        Me.NumTextBoxYrAugust.AllowDecimal = True
        Me.NumTextBoxYrAugust.AllowNegative = True
        Me.NumTextBoxYrAugust.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year8", True))
        Me.NumTextBoxYrAugust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrAugust.FormatString = "####"
        Me.NumTextBoxYrAugust.Location = New System.Drawing.Point(360, 100)
        Me.NumTextBoxYrAugust.Name = "NumTextBoxYrAugust"
        Me.NumTextBoxYrAugust.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrAugust.TabIndex = 69
        Me.NumTextBoxYrAugust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrAugust, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrAugust.Value = 0
        '
        'NumTextBoxYrJuly
        '
        Me.NumTextBoxYrJuly.AllowDecimal = True
        Me.NumTextBoxYrJuly.AllowNegative = True
        Me.NumTextBoxYrJuly.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year7", True))
        Me.NumTextBoxYrJuly.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrJuly.FormatString = "####"
        Me.NumTextBoxYrJuly.Location = New System.Drawing.Point(318, 100)
        Me.NumTextBoxYrJuly.Name = "NumTextBoxYrJuly"
        Me.NumTextBoxYrJuly.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrJuly.TabIndex = 68
        Me.NumTextBoxYrJuly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrJuly, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrJuly.Value = 0
        '
        'NumTextBoxYrJune
        '
        Me.NumTextBoxYrJune.AllowDecimal = True
        Me.NumTextBoxYrJune.AllowNegative = True
        Me.NumTextBoxYrJune.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year6", True))
        Me.NumTextBoxYrJune.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrJune.FormatString = "####"
        Me.NumTextBoxYrJune.Location = New System.Drawing.Point(276, 100)
        Me.NumTextBoxYrJune.Name = "NumTextBoxYrJune"
        Me.NumTextBoxYrJune.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrJune.TabIndex = 67
        Me.NumTextBoxYrJune.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrJune, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrJune.Value = 0
        '
        'NumTextBoxYrMay
        '
        Me.NumTextBoxYrMay.AllowDecimal = True
        Me.NumTextBoxYrMay.AllowNegative = True
        Me.NumTextBoxYrMay.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year5", True))
        Me.NumTextBoxYrMay.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrMay.FormatString = "####"
        Me.NumTextBoxYrMay.Location = New System.Drawing.Point(234, 100)
        Me.NumTextBoxYrMay.Name = "NumTextBoxYrMay"
        Me.NumTextBoxYrMay.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrMay.TabIndex = 66
        Me.NumTextBoxYrMay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrMay, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrMay.Value = 0
        '
        'NumTextBoxYrApril
        '
        Me.NumTextBoxYrApril.AllowDecimal = True
        Me.NumTextBoxYrApril.AllowNegative = True
        Me.NumTextBoxYrApril.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year4", True))
        Me.NumTextBoxYrApril.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrApril.FormatString = "####"
        Me.NumTextBoxYrApril.Location = New System.Drawing.Point(192, 100)
        Me.NumTextBoxYrApril.Name = "NumTextBoxYrApril"
        Me.NumTextBoxYrApril.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrApril.TabIndex = 65
        Me.NumTextBoxYrApril.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrApril, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrApril.Value = 0
        '
        'NumTextBoxYrMarch
        '
        Me.NumTextBoxYrMarch.AllowDecimal = True
        Me.NumTextBoxYrMarch.AllowNegative = True
        Me.NumTextBoxYrMarch.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year3", True))
        Me.NumTextBoxYrMarch.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrMarch.FormatString = "####"
        Me.NumTextBoxYrMarch.Location = New System.Drawing.Point(150, 100)
        Me.NumTextBoxYrMarch.Name = "NumTextBoxYrMarch"
        Me.NumTextBoxYrMarch.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrMarch.TabIndex = 64
        Me.NumTextBoxYrMarch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrMarch, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrMarch.Value = 0
        '
        'NumTextBoxYrFebuary
        '
        Me.NumTextBoxYrFebuary.AllowDecimal = True
        Me.NumTextBoxYrFebuary.AllowNegative = True
        Me.NumTextBoxYrFebuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year2", True))
        Me.NumTextBoxYrFebuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrFebuary.FormatString = "####"
        Me.NumTextBoxYrFebuary.Location = New System.Drawing.Point(108, 100)
        Me.NumTextBoxYrFebuary.Name = "NumTextBoxYrFebuary"
        Me.NumTextBoxYrFebuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrFebuary.TabIndex = 63
        Me.NumTextBoxYrFebuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrFebuary, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrFebuary.Value = 0
        '
        'NumTextBoxYrJanuary
        '
        Me.NumTextBoxYrJanuary.AllowDecimal = True
        Me.NumTextBoxYrJanuary.AllowNegative = True
        Me.NumTextBoxYrJanuary.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.FuelUseBindingSource, "Year1", True))
        Me.NumTextBoxYrJanuary.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumTextBoxYrJanuary.FormatString = "####"
        Me.NumTextBoxYrJanuary.Location = New System.Drawing.Point(66, 100)
        Me.NumTextBoxYrJanuary.Name = "NumTextBoxYrJanuary"
        Me.NumTextBoxYrJanuary.Size = New System.Drawing.Size(42, 20)
        Me.NumTextBoxYrJanuary.TabIndex = 62
        Me.NumTextBoxYrJanuary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ToolTipHints.SetToolTip(Me.NumTextBoxYrJanuary, "Enter the Year associated with this Actual Fuel/Water Usage record.")
        Me.NumTextBoxYrJanuary.Value = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(424, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 14)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Rate Schedule Type:"
        '
        'TextBoxRateScheduleType
        '
        Me.TextBoxRateScheduleType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FuelUseBindingSource, "RateScheduleType", True))
        Me.TextBoxRateScheduleType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRateScheduleType.Location = New System.Drawing.Point(514, 4)
        Me.TextBoxRateScheduleType.Name = "TextBoxRateScheduleType"
        Me.TextBoxRateScheduleType.Size = New System.Drawing.Size(136, 22)
        Me.TextBoxRateScheduleType.TabIndex = 77
        ToolTipHints.SetToolTip(Me.TextBoxRateScheduleType, "Enter a Meter ID or other ID that identifies this Fuel/Water Bill.")
        '
        'FuelUse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.TextBoxRateScheduleType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumTextBoxQtyDecember)
        Me.Controls.Add(Me.NumTextBoxQtyNovember)
        Me.Controls.Add(Me.NumTextBoxQtyOctober)
        Me.Controls.Add(Me.NumTextBoxQtySeptember)
        Me.Controls.Add(Me.NumTextBoxQtyAugust)
        Me.Controls.Add(Me.NumTextBoxQtyJuly)
        Me.Controls.Add(Me.NumTextBoxQtyJune)
        Me.Controls.Add(Me.NumTextBoxQtyMay)
        Me.Controls.Add(Me.NumTextBoxQtyApril)
        Me.Controls.Add(Me.NumTextBoxQtyMarch)
        Me.Controls.Add(Me.NumTextBoxQtyFebuary)
        Me.Controls.Add(Me.NumTextBoxQtyJanuary)
        Me.Controls.Add(Me.NumTextBoxQtyAnnual)
        Me.Controls.Add(Me.NumTextBoxkWDemandDecember)
        Me.Controls.Add(Me.NumTextBoxkWDemandNovember)
        Me.Controls.Add(Me.NumTextBoxkWDemandOctober)
        Me.Controls.Add(Me.NumTextBoxkWDemandSeptember)
        Me.Controls.Add(Me.NumTextBoxkWDemandAugust)
        Me.Controls.Add(Me.NumTextBoxkWDemandJuly)
        Me.Controls.Add(Me.NumTextBoxkWDemandJune)
        Me.Controls.Add(Me.NumTextBoxkWDemandMay)
        Me.Controls.Add(Me.NumTextBoxkWDemandApril)
        Me.Controls.Add(Me.NumTextBoxkWDemandMarch)
        Me.Controls.Add(Me.NumTextBoxkWDemandFebuary)
        Me.Controls.Add(Me.NumTextBoxkWDemandJanuary)
        Me.Controls.Add(Me.NumTextBoxkWDemandAnnual)
        Me.Controls.Add(Me.NumTextBoxCostDecember)
        Me.Controls.Add(Me.NumTextBoxCostNovember)
        Me.Controls.Add(Me.NumTextBoxCostOctober)
        Me.Controls.Add(Me.NumTextBoxCostSeptember)
        Me.Controls.Add(Me.NumTextBoxCostAugust)
        Me.Controls.Add(Me.NumTextBoxCostJuly)
        Me.Controls.Add(Me.NumTextBoxCostJune)
        Me.Controls.Add(Me.NumTextBoxCostMay)
        Me.Controls.Add(Me.NumTextBoxCostApril)
        Me.Controls.Add(Me.NumTextBoxCostMarch)
        Me.Controls.Add(Me.NumTextBoxCostFebuary)
        Me.Controls.Add(Me.NumTextBoxCostJanuary)
        Me.Controls.Add(Me.NumTextBoxCostAnnual)
        Me.Controls.Add(Me.NumTextBoxYrDecember)
        Me.Controls.Add(Me.NumTextBoxYrNovember)
        Me.Controls.Add(Me.NumTextBoxYrOctober)
        Me.Controls.Add(Me.NumTextBoxYrSeptember)
        Me.Controls.Add(Me.NumTextBoxYrAugust)
        Me.Controls.Add(Me.NumTextBoxYrJuly)
        Me.Controls.Add(Me.NumTextBoxYrJune)
        Me.Controls.Add(Me.NumTextBoxYrMay)
        Me.Controls.Add(Me.NumTextBoxYrApril)
        Me.Controls.Add(Me.NumTextBoxYrMarch)
        Me.Controls.Add(Me.NumTextBoxYrFebuary)
        Me.Controls.Add(Me.NumTextBoxYrJanuary)
        Me.Controls.Add(Me.LabelYear)
        Me.Controls.Add(Me.LabelCost)
        Me.Controls.Add(Me.LabelUnits)
        Me.Controls.Add(Me.TextBoxUniqueID)
        Me.Controls.Add(Me.LabelApril)
        Me.Controls.Add(Me.LabelMarch)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelJanuary)
        Me.Controls.Add(Me.LabelAugust)
        Me.Controls.Add(Me.LabelJuly)
        Me.Controls.Add(Me.LabelJune)
        Me.Controls.Add(Me.LabelMay)
        Me.Controls.Add(Me.LabelDecember)
        Me.Controls.Add(Me.LabelNovember)
        Me.Controls.Add(Me.LabelOctober)
        Me.Controls.Add(Me.LabelSeptember)
        Me.Controls.Add(Me.LabelAnnual)
        Me.Controls.Add(Me.LabelkWDemand)
        Me.Controls.Add(Me.LabelQty)
        Me.Controls.Add(Me.TextBoxNotes)
        Me.Controls.Add(Me.LabelNotes)
        Me.Controls.Add(Me.TextBoxID)
        Me.Controls.Add(Me.LabelID)
        Me.Controls.Add(Me.ComboBoxFuelType)
        Me.Name = "FuelUse"
        Me.Size = New System.Drawing.Size(717, 121)
        CType(Me.FuelUseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxFuelType As System.Windows.Forms.ComboBox
    Friend WithEvents LabelID As System.Windows.Forms.Label
    Friend WithEvents TextBoxID As System.Windows.Forms.TextBox
    Friend WithEvents LabelNotes As System.Windows.Forms.Label
    Friend WithEvents TextBoxNotes As System.Windows.Forms.TextBox
    Friend WithEvents LabelQty As System.Windows.Forms.Label
    Friend WithEvents LabelkWDemand As System.Windows.Forms.Label
    Friend WithEvents LabelAnnual As System.Windows.Forms.Label
    Friend WithEvents LabelSeptember As System.Windows.Forms.Label
    Friend WithEvents LabelOctober As System.Windows.Forms.Label
    Friend WithEvents LabelNovember As System.Windows.Forms.Label
    Friend WithEvents LabelDecember As System.Windows.Forms.Label
    Friend WithEvents LabelAugust As System.Windows.Forms.Label
    Friend WithEvents LabelJuly As System.Windows.Forms.Label
    Friend WithEvents LabelJune As System.Windows.Forms.Label
    Friend WithEvents LabelMay As System.Windows.Forms.Label
    Friend WithEvents LabelApril As System.Windows.Forms.Label
    Friend WithEvents LabelMarch As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelJanuary As System.Windows.Forms.Label
    Friend WithEvents TextBoxUniqueID As System.Windows.Forms.TextBox
    Friend WithEvents LabelUnits As System.Windows.Forms.Label
    Friend WithEvents LabelCost As System.Windows.Forms.Label
    Friend WithEvents LabelYear As System.Windows.Forms.Label
    Friend WithEvents NumTextBoxYrJanuary As NumericTextBox
    Friend WithEvents NumTextBoxYrFebuary As NumericTextBox
    Friend WithEvents NumTextBoxYrMarch As NumericTextBox
    Friend WithEvents NumTextBoxYrJune As NumericTextBox
    Friend WithEvents NumTextBoxYrMay As NumericTextBox
    Friend WithEvents NumTextBoxYrApril As NumericTextBox
    Friend WithEvents NumTextBoxYrSeptember As NumericTextBox
    Friend WithEvents NumTextBoxYrAugust As NumericTextBox
    Friend WithEvents NumTextBoxYrJuly As NumericTextBox
    Friend WithEvents NumTextBoxYrDecember As NumericTextBox
    Friend WithEvents NumTextBoxYrNovember As NumericTextBox
    Friend WithEvents NumTextBoxYrOctober As NumericTextBox
    Friend WithEvents NumTextBoxCostAnnual As NumericTextBox
    Friend WithEvents NumTextBoxCostDecember As NumericTextBox
    Friend WithEvents NumTextBoxCostNovember As NumericTextBox
    Friend WithEvents NumTextBoxCostOctober As NumericTextBox
    Friend WithEvents NumTextBoxCostSeptember As NumericTextBox
    Friend WithEvents NumTextBoxCostAugust As NumericTextBox
    Friend WithEvents NumTextBoxCostJuly As NumericTextBox
    Friend WithEvents NumTextBoxCostJune As NumericTextBox
    Friend WithEvents NumTextBoxCostMay As NumericTextBox
    Friend WithEvents NumTextBoxCostApril As NumericTextBox
    Friend WithEvents NumTextBoxCostMarch As NumericTextBox
    Friend WithEvents NumTextBoxCostFebuary As NumericTextBox
    Friend WithEvents NumTextBoxCostJanuary As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandDecember As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandNovember As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandOctober As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandSeptember As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandAugust As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandJuly As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandJune As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandMay As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandApril As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandMarch As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandFebuary As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandJanuary As NumericTextBox
    Friend WithEvents NumTextBoxkWDemandAnnual As NumericTextBox
    Friend WithEvents NumTextBoxQtyDecember As NumericTextBox
    Friend WithEvents NumTextBoxQtyNovember As NumericTextBox
    Friend WithEvents NumTextBoxQtyOctober As NumericTextBox
    Friend WithEvents NumTextBoxQtySeptember As NumericTextBox
    Friend WithEvents NumTextBoxQtyAugust As NumericTextBox
    Friend WithEvents NumTextBoxQtyJuly As NumericTextBox
    Friend WithEvents NumTextBoxQtyJune As NumericTextBox
    Friend WithEvents NumTextBoxQtyMay As NumericTextBox
    Friend WithEvents NumTextBoxQtyApril As NumericTextBox
    Friend WithEvents NumTextBoxQtyMarch As NumericTextBox
    Friend WithEvents NumTextBoxQtyFebuary As NumericTextBox
    Friend WithEvents NumTextBoxQtyJanuary As NumericTextBox
    Friend WithEvents NumTextBoxQtyAnnual As NumericTextBox
    Friend WithEvents FuelUseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxRateScheduleType As TextBox
End Class
