Imports AkWarmCalc

''' <summary>
''' Edits one pump or fan: what it is, its motor, where it sits and how it is run (always on, on
''' a schedule, a fixed duty cycle or varying with the heating or cooling load).
''' </summary>
Public Class PumpFanControl
    Inherits BaseUserControl

    ''' <summary>Which kinds of auxiliary the owner allows.</summary>
    Public Enum AuxChoices
        ''' <summary>
        ''' Only Pump_Or_Fan shows the Type row; the other two choices hide it.
        ''' </summary>
        Pump_Only
        Fan_Only
        Pump_Or_Fan
    End Enum

    ''' <summary>
    ''' Every input is bound to this binding source, so changing its DataSource moves all the inputs
    ''' to another pump or fan at once.
    ''' </summary>
    Friend WithEvents PumpFanBindingSource As New BindingSource
    ''' <summary>
    ''' Column 0 holds the captions and column 1 the inputs. The table sizes itself to its rows, and
    ''' the control's height follows it.
    ''' </summary>
    Private ReadOnly Table As New TableLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .ColumnCount = 2}
    Private WithEvents ComboBoxType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private WithEvents ComboBoxControl As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private WithEvents ComboBoxVaryLoadType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private WithEvents ScheduleChooserOperating As New ScheduleChooserControl
    Private ReadOnly NumericTextBoxDutyCycle As New NumericTextBox With {.AllowDecimal = True}
    Private ReadOnly NumericTextBoxVaryLoad As New NumericTextBox With {.AllowDecimal = True}
    ''' <summary>
    ''' Maps each input to its caption label, so ShowRow can hide or show the two together. An input
    ''' must have been added through AddRow before ShowRow can be used on it.
    ''' </summary>
    Private ReadOnly Rows As New Dictionary(Of Control, Label)

    Public Sub New()
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        ' The caption column fits its widest label, and the input column takes the remaining
        ' width.
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Controls.Add(Table)
        BorderStyle = BorderStyle.FixedSingle
        Font = New Font("Tahoma", 9.0!)


        ' Each AddRow call adds the next table row, so the order of these calls is the order of
        ' the rows on screen.
        AddRow("Type:", ComboBoxType, "SelectedValue", "AuxiliaryType", "Pump or fan.")
        AddRow("Description:", New TextBox, "Text", "Description", "Describe the pump or fan, e.g. its service.")
        AddRow("Nameplate Info:", New TextBox, "Text", "NameplateInfo", "Information from the motor nameplate.")
        AddRow("Motor HP:", New NumericTextBox With {.AllowDecimal = True}, "Value", "MotorHP", "Actual or estimated motor horsepower.")
        AddRow("Motor Efficiency, %:", New NumericTextBox With {.AllowDecimal = True}, "Value", "LabeledMotorEfficiency", "Labeled motor efficiency, percent.")
        AddRow("", New CheckBox With {.Text = "In conditioned space", .AutoSize = True}, "Checked", "InCondxSpace", "Check if the motor's heat stays in heated space.")
        AddRow("Control:", ComboBoxControl, "SelectedValue", "ControlStrategy", "How the pump or fan is run.")
        AddRow("Schedule:", ScheduleChooserOperating, "Schedule", "OperatingSchedule", "Operating schedule.")
        AddRow("Duty Cycle, %:", NumericTextBoxDutyCycle, "Value", "DutyCycle", "Percent of the time the motor runs.")
        AddRow("Load Varies with:", ComboBoxVaryLoadType, "SelectedValue", "VaryLoadType", "The load the pump or fan follows.")
        AddRow("Average Load, %:", NumericTextBoxVaryLoad, "Value", "VaryLoad", "Average percent of full power while the load lasts.")
        AddRow("Notes:", New TextBox With {.Multiline = True, .Height = 40}, "Text", "Notes", "Notes about this pump or fan.")
        ' The lists are set once the combo boxes are in this control: Mono fills a combo box's items
        ' from its data source only when it has a binding context.
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxType, GetType(PumpFan.AuxType))
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxControl, GetType(PumpFan.FanPumpControl))
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxVaryLoadType, GetType(PumpFan.LoadType))
        ' The height fits the table plus the border, and it is set again whenever rows are shown
        ' or hidden.
        Height = Table.PreferredSize.Height + 4
        SetupHandlers()
        DefaultHelpTopic = "pumps-and-fans"
    End Sub

    Private Sub AddRow(caption As String, input As Control, boundProperty As String, member As String, hint As String)
        Dim lbl As New Label With {.Text = caption, .AutoSize = True, .Anchor = AnchorStyles.Left}
        input.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        ' Each row's cells are named: under Mono an error mark takes the table's next free cell, which
        ' put the rows after a marked input out of step (labels on the right of their inputs).
        Table.Controls.Add(lbl, 0, Rows.Count)
        Table.Controls.Add(input, 1, Rows.Count)
        ' Rows.Count grows with each entry, so the next call places its label and input one row
        ' lower.
        Rows(input) = lbl
        ' With formatting on and OnValidation mode, an input's value reaches the pump or fan only
        ' when the input validates, such as when it loses focus, not on each keystroke.
        input.DataBindings.Add(boundProperty, PumpFanBindingSource, member, True, DataSourceUpdateMode.OnValidation)
        ToolTipHints.SetToolTip(input, hint)
    End Sub

    Private Sub ShowRow(input As Control, visible As Boolean)
        input.Visible = visible
        Rows(input).Visible = visible
    End Sub

    Public Property DataSource As PumpFan
        Get
            Return TryCast(PumpFanBindingSource.DataSource, PumpFan)
        End Get
        Set(value As PumpFan)
            PumpFanBindingSource.DataSource = value
            ShowControlInputs()
        End Set
    End Property

    Public Property ScheduleList As UsageSchedulesList
        Get
            Return ScheduleChooserOperating.ScheduleList
        End Get
        Set(value As UsageSchedulesList)
            ScheduleChooserOperating.ScheduleList = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to Pump_Or_Fan, so the Type row stays visible until the owner limits the choice.
    ''' Changing this value doesn't change the AuxiliaryType stored on the pump or fan.
    ''' </summary>
    Private _AuxOption As AuxChoices = AuxChoices.Pump_Or_Fan
    Public Property AuxOption As AuxChoices
        Get
            Return _AuxOption
        End Get
        Set(value As AuxChoices)
            _AuxOption = value
            ShowRow(ComboBoxType, value = AuxChoices.Pump_Or_Fan)
        End Set
    End Property

    ''' <summary>
    ''' This flag is read only when the control inputs are laid out, so changing it takes effect the
    ''' next time ShowControlInputs runs.
    ''' </summary>
    Public Property EnableVaryLoad As Boolean = True

    ''' <summary>Only the inputs of the chosen control strategy are shown.</summary>
    Private Sub ShowControlInputs()
        Dim pf = DataSource
        If pf Is Nothing Then Return
        ' SelectionChangeCommitted fires before the OnValidation binding has written the new
        ' choice, so it is written now to make ControlStrategy hold it. If the write fails, the
        ' rows follow the strategy that is still stored.
        If ComboBoxControl.SelectedValue IsNot Nothing Then
            Try
                ComboBoxControl.DataBindings(0).WriteValue()
            Catch ex As Exception
            End Try
        End If
        ' At most one of these groups is shown. For example, FixedDutyCycle shows only the duty
        ' cycle row, and Varies_With_Load shows both load rows, but only when EnableVaryLoad is
        ' True.
        ShowRow(ScheduleChooserOperating, pf.ControlStrategy = PumpFan.FanPumpControl.Scheduled)
        ShowRow(NumericTextBoxDutyCycle, pf.ControlStrategy = PumpFan.FanPumpControl.FixedDutyCycle)
        Dim varies = EnableVaryLoad AndAlso pf.ControlStrategy = PumpFan.FanPumpControl.Varies_With_Load
        ShowRow(ComboBoxVaryLoadType, varies)
        ShowRow(NumericTextBoxVaryLoad, varies)
        ' Hidden rows take no space in the auto-sized table, so the control shrinks or grows with
        ' the chosen strategy.
        Height = Table.PreferredSize.Height + 4
    End Sub

    Private Sub ComboBoxControl_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBoxControl.SelectionChangeCommitted
        ShowControlInputs()
    End Sub
End Class
