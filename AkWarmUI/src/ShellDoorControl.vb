Imports AkWarmCalc

''' <summary>Exterior door: door type from the library, air leakage, storm door and a certified U-value.</summary>
Public Class ShellDoorControl
    Inherits ShellComponentControl

    ''' <summary>
    ''' Same layout as the other shell controls: the table starts 160 pixels down, and the
    ''' constructor makes the control that offset plus the table's preferred height plus 6 tall.
    ''' </summary>
    Private ReadOnly Table As New TableLayoutPanel With {.Location = New Point(3, 160), .AutoSize = True, .ColumnCount = 2, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
    Private ReadOnly ComboBoxDoorType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxLeakage As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly CheckBoxStormDoor As New CheckBox With {.Text = "Has a storm door", .AutoSize = True}
    Private ReadOnly NumericTextBoxUValue As New NumericTextBox With {.AllowDecimal = True}

    Public Sub New()
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        AddRow(Table, "Door Type:", ComboBoxDoorType)
        AddRow(Table, "Air Leakage:", ComboBoxLeakage)
        AddRow(Table, "", CheckBoxStormDoor)
        ' A U-value of 0 means unknown, and the help text says the library value is then used.
        AddRow(Table, "Certified U-Value (0 if unknown):", NumericTextBoxUValue)
        Table.Width = Width - 6
        Controls.Add(Table)
        Height = 160 + Table.PreferredSize.Height + 6
    End Sub

    ''' <summary>
    ''' This runs for each new data source. The door list holds the library's active Door rows,
    ''' sorted by Order and shown by ValueShort, and DoorID picks the selected row.
    ''' </summary>
    Protected Overrides Sub Handle_DataSourceChanged()
        SetControlProperties(ComboBoxDoorType, "Select the type of door.", "DoorID", , , "doors")
        UI_Helpers.ListControl_SetListDatasource(ComboBoxDoorType, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("Door", "Active = True", "Order"), , "ValueShort")
        ' The leakage enum is written as "ShellComponent+LeakageAmount", the .NET name of a type
        ' nested in ShellComponent. Windows use the same enum.
        SetControlProperties(ComboBoxLeakage, "How much air leaks around the door.", "Leakage", "Enum", "ShellComponent+LeakageAmount", "doors")
        SetControlProperties(CheckBoxStormDoor, "Does the door have a storm door?", "HasStormDoor")
        SetControlProperties(NumericTextBoxUValue, "U-value from a certification label; 0 uses the library value.", "CertifiedUValue", , , "doors")
    End Sub
End Class
