Imports AkWarmCalc

''' <summary>
''' Edits one building space: its use, floor area, occupancy and its schedule, the heating and
''' cooling set points and a heating setback to evaluate.
''' </summary>
Public Class BldgSpaceControl
    Inherits BaseUserControl

    ''' <summary>Raised when the floor area changes, so the list can total the building's area.</summary>
    Public Event FloorAreaChanged()

    Friend WithEvents BldgSpaceBindingSource As New BindingSource
    Friend WithEvents DescriptionTextBox As New TextBox
    Private WithEvents FloorAreaArithExpression As New ArithExpressionControl With {.Title = "Floor Area, square feet:", .Height = 80}
    Private WithEvents ScheduleChooserOccupied As New ScheduleChooserControl
    Private WithEvents ComboBoxSpaceUse As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    ' Each input sits beside its label at a place of its own: in a table, Mono's error marks,
    ' which are controls put beside their inputs, take cells and push the rows out of line.
    ' NextTop is where the next row goes.
    Private ReadOnly Inputs As New List(Of Control)
    Private NextTop As Integer = 3

    Public Sub New()
        Width = 600
        BorderStyle = BorderStyle.FixedSingle
        Font = New Font("Tahoma", 9.0!)
        Dim massCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}

        AddRow("Space Description:", DescriptionTextBox, "Text", "Description", "Name or description of this space.")
        AddRow("Space Use:", ComboBoxSpaceUse, "SelectedValue", "SpaceUsage", "Main use of the space.")
        AddRow("Other Use:", New TextBox, "Text", "OtherUseDescription", "Describe the use when it is Other.")
        AddRow("", FloorAreaArithExpression, "ArithExpression", "FloorArea", "Floor area of the space. Expressions like 24 * 40 are valid.")
        AddRow("Occupied Schedule:", ScheduleChooserOccupied, "Schedule", "OccupiedSchedule", "Schedule of the hours the space is occupied.")
        AddRow("People, Occupied:", New NumericTextBox, "Value", "PeopleOccupied", "Average number of people while occupied.")
        AddRow("People, Unoccupied:", New NumericTextBox, "Value", "PeopleUnoccupied", "Average number of people while unoccupied.")
        AddRow("Heating Set Point, Occupied °F:", New NumericTextBox With {.AllowDecimal = True}, "Value", "HeatingSetpointOccupied", "Heating thermostat setting while occupied.")
        AddRow("Unoccupied °F:", New NumericTextBox With {.AllowDecimal = True}, "Value", "HeatingSetpointUnoccupied", "Heating thermostat setting while unoccupied.")
        AddRow("Cooling Set Point, Occupied °F:", New NumericTextBox With {.AllowDecimal = True}, "Value", "CoolingSetpointOccupied", "Cooling thermostat setting while occupied.")
        AddRow("Unoccupied °F:", New NumericTextBox With {.AllowDecimal = True}, "Value", "CoolingSetpointUnoccupied", "Cooling thermostat setting while unoccupied.")
        AddRow("", New CheckBox With {.Text = "Evaluate a heating setback", .AutoSize = True}, "Checked", "EvalHtgSetback", "Evaluate lowering the unoccupied heating set point.")
        AddRow("Setback Temperature °F:", New NumericTextBox With {.AllowDecimal = True}, "Value", "HtgSetbackTemp", "Unoccupied heating set point with the setback.")
        AddRow("Setback Cost, $:", New NumericTextBox With {.AllowDecimal = True}, "Value", "HtgSetbackCost", "Cost of the setback controls.")
        AddRow("Perimeter Floor Area, %:", New NumericTextBox With {.AllowDecimal = True}, "Value", "PercentPerimeter", "Percent of the floor area near outside walls.")
        AddRow("Thermal Mass:", massCombo, "SelectedValue", "MassLevel", "Level of thermal mass of the space.")
        AddRow("Notes:", New TextBox With {.Multiline = True, .Height = 40}, "Text", "Notes", "Notes about this space.")
        ' The lists are set once the combo boxes are in this control: Mono fills a combo box's items
        ' from its data source only when it has a binding context.
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxSpaceUse, GetType(BldgSpace.SpaceUse))
        UI_Helpers.ListControl_SetEnumDatasource(massCombo, GetType(BldgSpace.ThermalMassLevel))
        ' The inputs start right of the widest label and stretch with the editor, leaving room on
        ' their right for an error mark.
        Dim inputLeft As Integer = Controls.OfType(Of Label).Max(Function(l) l.PreferredWidth) + 10
        For Each ctl As Control In Inputs
            ctl.SetBounds(inputLeft, ctl.Top, Width - inputLeft - 24, ctl.Height)
            ctl.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Next
        Height = NextTop + 4
        SetupHandlers()
        DefaultHelpTopic = "com-building-spaces"
    End Sub

    Private Sub AddRow(caption As String, input As Control, boundProperty As String, member As String, hint As String)
        Dim lbl As New Label With {.Text = caption, .AutoSize = True, .Location = New Point(3, NextTop + 3)}
        input.Top = NextTop
        Controls.Add(lbl)
        Controls.Add(input)
        Inputs.Add(input)
        NextTop += Math.Max(input.Height, lbl.Height) + 4
        input.DataBindings.Add(boundProperty, BldgSpaceBindingSource, member, True, DataSourceUpdateMode.OnValidation)
        ToolTipHints.SetToolTip(input, hint)
    End Sub

    Public Property ScheduleList As UsageSchedulesList
        Get
            Return ScheduleChooserOccupied.ScheduleList
        End Get
        Set(value As UsageSchedulesList)
            ScheduleChooserOccupied.ScheduleList = value
        End Set
    End Property

    Private Sub FloorAreaArithExpression_Validated(sender As Object, e As EventArgs) Handles FloorAreaArithExpression.Validated
        RaiseEvent FloorAreaChanged()
    End Sub

    Private Sub BldgSpaceBindingSource_DataSourceChanged(sender As Object, e As EventArgs) Handles BldgSpaceBindingSource.DataSourceChanged
        ValidateControlInputs(BldgSpaceBindingSource, False)
    End Sub
End Class
