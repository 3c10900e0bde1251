Imports AkWarmCalc

''' <summary>
''' Window: orientation and outside shading, glass and frame from the library, gas fill and gap,
''' air leakage, certified U-value and SHGC, and interior shading by season.
''' </summary>
Public Class ShellWindowControl
    Inherits ShellComponentControl

    ''' <summary>
    ''' The table starts 160 pixels down, and the constructor makes the control that offset plus the
    ''' table's preferred height plus 6 tall. The left and right anchors keep it as wide as the
    ''' control.
    ''' </summary>
    Private ReadOnly Table As New TableLayoutPanel With {.Location = New Point(3, 160), .AutoSize = True, .ColumnCount = 2, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
    Private ReadOnly ComboBoxOrientation As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxShading As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxGlass As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxFrame As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxGap As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxGas As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxLeakage As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' The four numeric boxes accept decimals: two certified ratings where 0 means unknown, and two
    ''' interior shade fractions.
    ''' </summary>
    Private ReadOnly NumericTextBoxUValue As New NumericTextBox With {.AllowDecimal = True}
    Private ReadOnly NumericTextBoxSHGC As New NumericTextBox With {.AllowDecimal = True}
    Private ReadOnly NumericTextBoxShadeHeating As New NumericTextBox With {.AllowDecimal = True}
    Private ReadOnly NumericTextBoxShadeCooling As New NumericTextBox With {.AllowDecimal = True}

    Public Sub New()
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        AddRow(Table, "Orientation:", ComboBoxOrientation)
        AddRow(Table, "Outside Shading:", ComboBoxShading)
        AddRow(Table, "Glass:", ComboBoxGlass)
        AddRow(Table, "Frame:", ComboBoxFrame)
        AddRow(Table, "Gap Width:", ComboBoxGap)
        AddRow(Table, "Gas Fill:", ComboBoxGas)
        AddRow(Table, "Air Leakage:", ComboBoxLeakage)
        AddRow(Table, "Certified U-Value (0 if unknown):", NumericTextBoxUValue)
        AddRow(Table, "Certified SHGC (0 if unknown):", NumericTextBoxSHGC)
        AddRow(Table, "Interior Shading, Heating Season:", NumericTextBoxShadeHeating)
        AddRow(Table, "Interior Shading, Cooling Season:", NumericTextBoxShadeCooling)
        ' The width is set once from the control's width at construction, and after that the
        ' anchors follow any resize.
        Table.Width = Width - 6
        Controls.Add(Table)
        Height = 160 + Table.PreferredSize.Height + 6
    End Sub

    ''' <summary>
    ''' This runs for each new data source and rebinds all eleven inputs. Enum combo boxes name
    ''' their type in .NET nested form, so "Sh_Window+SurfaceOrientation" is SurfaceOrientation
    ''' declared inside Sh_Window.
    ''' </summary>
    Protected Overrides Sub Handle_DataSourceChanged()
        SetControlProperties(ComboBoxOrientation, "Direction the window faces.", "Orientation", "Enum", "Sh_Window+SurfaceOrientation", "windows")
        SetControlProperties(ComboBoxShading, "Shading of the window from outside.", "Shading", "Enum", "Sh_Window+ExternalShading", "windows")
        SetControlProperties(ComboBoxGlass, "Select the type of glazing.", "GlassID", , , "windows")
        ' The glass and frame lists each hold only the library's active rows, sorted by Order and
        ' shown by ValueShort. GlassID and FrameID pick the selected row.
        UI_Helpers.ListControl_SetListDatasource(ComboBoxGlass, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("WindowGlass", "Active = True", "Order"), , "ValueShort")
        SetControlProperties(ComboBoxFrame, "Select the type of window frame.", "FrameID", , , "windows")
        UI_Helpers.ListControl_SetListDatasource(ComboBoxFrame, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("WindowFrame", "Active = True", "Order"), , "ValueShort")
        SetControlProperties(ComboBoxGap, "Width of the gap between panes.", "Gap", "Enum", "Sh_Window+GasGap", "windows")
        SetControlProperties(ComboBoxGas, "Gas between the panes.", "Gas", "Enum", "Sh_Window+GasType", "windows")
        ' The leakage enum belongs to ShellComponent, so doors and windows offer the same choices.
        SetControlProperties(ComboBoxLeakage, "How much air leaks around the window.", "Leakage", "Enum", "ShellComponent+LeakageAmount", "windows")
        SetControlProperties(NumericTextBoxUValue, "U-value from a certification label; 0 uses the library value.", "CertifiedUValue", , , "windows")
        ' For both certified values, 0 means there is no label, and the help text says the
        ' library's figure for the chosen glass and frame is then used.
        SetControlProperties(NumericTextBoxSHGC, "Solar heat gain coefficient from a certification label; 0 uses the library value.", "CertSHGC", , , "windows")
        ' The heating and cooling shade fractions are bound separately, so each season keeps its
        ' own value.
        SetControlProperties(NumericTextBoxShadeHeating, "Fraction of the window covered by interior shades in the heating season.", "InteriorShadeFracHeating", , , "windows")
        SetControlProperties(NumericTextBoxShadeCooling, "Fraction of the window covered by interior shades in the cooling season.", "InteriorShadeFracCooling", , , "windows")
    End Sub
End Class
