Imports AkWarmCalc

''' <summary>
''' Above-grade wall: wall and siding type, framing, cavity and sheathing insulation, header
''' insulation and quality. "Standard Walls..." fills these from a common wall (AboveGradeWallWizard).
''' </summary>
Public Class ShellAboveGradeWallControl
    Inherits ShellComponentControl

    ''' <summary>
    ''' The table starts 160 pixels down, and the constructor makes the control that offset plus the
    ''' table's preferred height plus 6 tall. The left and right anchors keep it as wide as the
    ''' control after a resize.
    ''' </summary>
    Private ReadOnly Table As New TableLayoutPanel With {.Location = New Point(3, 160), .AutoSize = True, .ColumnCount = 2, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
    Private WithEvents ButtonStandardWalls As New Button With {.Text = "Standard Walls...", .AutoSize = True}
    Private ReadOnly ComboBoxWallType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxSiding As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly ComboBoxFrameType As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' The tags "16" and "24" are compared as numbers with MainWall.Spacing by RadioGroupBox, so a
    ''' stored 16 checks the first button.
    ''' </summary>
    Private ReadOnly RadioGroupBoxStudSpacing As New RadioGroupBox With {.Text = "Stud Spacing", .Height = 44}
    Private ReadOnly InsulationInputControlCavity As New InsulationInputControl
    Private ReadOnly InsulationInputControlSheathing As New InsulationInputControl
    Private ReadOnly CheckBoxHeaderInsul As New CheckBox With {.Text = "Headers are insulated", .AutoSize = True}
    Private ReadOnly CheckBoxHasWindowsDoors As New CheckBox With {.Text = "This wall has windows or doors", .AutoSize = True}
    Private WithEvents RadioGroupBoxQuality As New RadioGroupBox With {.Text = "Insulation Quality", .Height = 44}
    ''' <summary>
    ''' This is set in the constructor to the last quality button. Because the field is WithEvents,
    ''' that assignment hooks up its Click handler.
    ''' </summary>
    Private WithEvents RadioButtonQualityVeryDamaged As RadioButton

    Public Sub New()
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        ' The tags and texts arrays are paired by index, so texts must have at least as many
        ' entries as tags.
        AddRadios(RadioGroupBoxStudSpacing, {"16", "24"}, {"16""", "24"""})
        AddRadios(RadioGroupBoxQuality, {"0", "1", "2"}, {"OK", "Damaged", "Very Damaged"})
        ' AddRadios adds buttons in array order, so the last RadioButton in the box is "Very
        ' Damaged".
        RadioButtonQualityVeryDamaged = RadioGroupBoxQuality.Controls.OfType(Of RadioButton).Last
        AddRow(Table, "", ButtonStandardWalls)
        AddRow(Table, "Wall Type:", ComboBoxWallType)
        AddRow(Table, "Siding:", ComboBoxSiding)
        AddRow(Table, "Frame Type:", ComboBoxFrameType)
        AddRow(Table, "", RadioGroupBoxStudSpacing)
        AddRow(Table, "Cavity Insulation:", InsulationInputControlCavity)
        AddRow(Table, "Insul. Sheathing:", InsulationInputControlSheathing)
        AddRow(Table, "", CheckBoxHeaderInsul)
        AddRow(Table, "", CheckBoxHasWindowsDoors)
        AddRow(Table, "", RadioGroupBoxQuality)
        ' The width is taken from the control's width at construction, and the anchors keep it in
        ' step after that.
        Table.Width = Width - 6
        Controls.Add(Table)
        Height = 160 + Table.PreferredSize.Height + 6
    End Sub

    ''' <summary>
    ''' Places the buttons left to right on one row 18 pixels down, starting at x = 20, with 20
    ''' pixels between them. With preferred widths of 40 and 50, they land at x = 20 and x = 80.
    ''' </summary>
    Friend Shared Sub AddRadios(box As RadioGroupBox, tags As String(), texts As String())
        Dim x = 20
        For i = 0 To tags.Length - 1
            Dim rb As New RadioButton With {.Tag = tags(i), .Text = texts(i), .AutoSize = True, .Location = New Point(x, 18)}
            ' Sized to its text: Mono keeps an auto-sized one at its default width, over the next.
            rb.Size = rb.PreferredSize
            box.Controls.Add(rb)
            x += rb.PreferredSize.Width + 20
        Next
    End Sub

    ''' <summary>
    ''' This runs again for each new data source, so every input is rebound to the current wall. The
    ''' frame list holds the library's active Framing rows, sorted by Order and shown by ValueShort.
    ''' </summary>
    Protected Overrides Sub Handle_DataSourceChanged()
        SetControlProperties(ComboBoxWallType, "Select the type of wall construction.", "WallType", "Enum", "Sh_AboveWall+AboveWallType", "ag-wall-construction")
        SetControlProperties(ComboBoxSiding, "Siding with or without sheathing.", "SidingConfig", "Enum", "Sh_AboveWall+SidingConfiguration", "ag-wall-construction")
        SetControlProperties(ComboBoxFrameType, "Select the type of framing.", "MainWall.FrameType")
        UI_Helpers.ListControl_SetListDatasource(ComboBoxFrameType, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("Framing", "Active = True", "Order"), , "ValueShort")
        SetControlProperties(RadioGroupBoxStudSpacing, "Spacing of framing members (inches).", "MainWall.Spacing")
        SetControlProperties(InsulationInputControlCavity, "Select the type and thickness of insulation in the wall cavity.", , , , "top-bottom-cavity-insul")
        InsulationInputControlCavity.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        ' Bound to the cavity's insulation layer itself: Mono's bindings don't follow a path three deep.
        Dim cavity = CType(DataSource, Sh_AboveWall).MainWall.Insulation
        ' WinForms raises an exception when two bindings on one control target the same property,
        ' so the bindings left from the previous wall are cleared before these two are added.
        InsulationInputControlCavity.DataBindings.Clear()
        InsulationInputControlCavity.DataBindings.Add("InsulTypeID", cavity, "InsulID", True)
        InsulationInputControlCavity.DataBindings.Add("Thickness", cavity, "Thickness", True)
        SetControlProperties(InsulationInputControlSheathing, "Select the type and thickness of insulated sheathing.", , , , "continuous-insulation")
        InsulationInputControlSheathing.LoadDropDown(InsulationInputControl.InsulCategories.Sheathing)
        ' The sheathing is bound through a path only two deep, "InsulSheathing.InsulID", so it can
        ' use the ordinary AddDatabinding helper.
        AddDatabinding(InsulationInputControlSheathing, "InsulTypeID", "InsulSheathing.InsulID", True)
        AddDatabinding(InsulationInputControlSheathing, "Thickness", "InsulSheathing.Thickness")
        SetControlProperties(CheckBoxHeaderInsul, "Are the headers over windows and doors insulated?", "HasHeaderInsul")
        SetControlProperties(CheckBoxHasWindowsDoors, "Does this wall have any windows or doors?", "HasWindowsDoors")
        SetControlProperties(RadioGroupBoxQuality, "Estimate the insulation quality.", "InsulQuality", , , "insulation-quality")
    End Sub

    Private Sub ButtonStandardWalls_Click(sender As Object, e As EventArgs) Handles ButtonStandardWalls.Click
        ' TryCast gives Nothing, and so an early return, when the data source is not an
        ' above-grade wall.
        Dim wall = TryCast(DataSource, Sh_AboveWall)
        If wall Is Nothing Then Return
        Using wizard As New AboveGradeWallWizard
            wizard.SelectedWall = wall
            If wizard.ShowDialog(Me) = DialogResult.OK Then
                ' The wall's inputs read again what the wizard wrote into it.
                For Each c As Control In Table.Controls
                    For Each b As Binding In c.DataBindings
                        b.ReadValue()
                    Next
                Next
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Click fires when the user clicks this button, but not when Value checks it in code, so
    ''' loading a wall already marked Very Damaged shows no warning.
    ''' </summary>
    Private Sub RadioButtonQualityVeryDamaged_Click(sender As Object, e As EventArgs) Handles RadioButtonQualityVeryDamaged.Click
        ShowVeryDamagedInsulationWarning()
    End Sub
End Class
