Imports System.IO
Imports Xunit
Imports AkWarmCalc

Public Class ShellTests

    ''' <summary>
    ''' The Home form's shell tab: Add Component adds each kind of component, shows its editor and
    ''' keeps every row of the grid; Delete Component removes it again.
    ''' </summary>
    <Fact>
    Public Sub EachKindOfComponentIsAddedAndDeletedThroughTheHomeForm()
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, AddressOf AnswerDialogs
            answer.Start()
            main.Show()
            Dim home = CType(main.OpenFile(Sample("Sample Home.hm2")), AkWarmUI.Home)
            Dim comps = home.ThisAkWarmProject.Hm.HmInputs.ShellComponents
            Dim count = comps.Count
            HomeFormTests.Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = HomeFormTests.Find(Of TabPage)(home, "TabShell")
            Application.DoEvents()
            Dim grid = HomeFormTests.Find(Of DataGridView)(home, "DataGridViewShellComponentsByCategory")
            Dim rows = grid.Rows.Count
            For Each kind In {"btnCeilingAttic", "btnCathedralCeiling", "btnAboveWall", "btnDoor", "btnWindow", "btnAboveFloor", "btnBelowWall", "btnBlwFloorPerim", "btnBlwFloorCenter", "btnGarageDoor"}
                NewKind = kind
                HomeFormTests.Find(Of Button)(home, "ButtonAddNewShellComponent").PerformClick()
                Assert.Equal(count + 1, comps.Count)
                Assert.Equal(rows + 1, grid.Rows.Count)
                Dim editor = HomeFormTests.Find(Of Panel)(home, "PanelShellInputs").Controls.OfType(Of AkWarmUI.ShellComponentControl).Single
                Assert.Same(comps.Last, editor.DataSource)
                If kind = "btnAboveFloor" Then
                    ' The floor's insulated sheathing list offers sheathing, not batts.
                    Dim sheathing = HomeFormTests.Find(Of ComboBox)(HomeFormTests.Find(Of AkWarmUI.InsulationInputControl)(editor, "InsulationInputControlSheathing"), "ComboBoxInsulationLayer")
                    Dim names = sheathing.Items.Cast(Of Object).Select(AddressOf sheathing.GetItemText).ToList
                    Assert.True(names.Count > 1)
                    Assert.DoesNotContain(names, Function(n) n.Contains("batt"))
                End If

                HomeFormTests.Find(Of Button)(home, "ButtonDeleteComponent").PerformClick()
                Assert.Equal(count, comps.Count)
                Assert.Equal(rows, grid.Rows.Count)
            Next
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' The sample home's wall, picked in the Home form's grid, shows its own inputs: the frame type
    ''' it holds, and each choice of its radio groups beside the one before it.
    ''' </summary>
    <Fact>
    Public Sub TheSampleWallShowsItsInputs()
        Using main As New AkWarmUI.MDImain
            main.Show()
            Dim home = CType(main.OpenFile(Sample("Sample Home.hm2")), AkWarmUI.Home)
            HomeFormTests.Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = HomeFormTests.Find(Of TabPage)(home, "TabShell")
            Application.DoEvents()
            Dim grid = HomeFormTests.Find(Of DataGridView)(home, "DataGridViewShellComponentsByCategory")
            Dim row = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("ColumnComponentName").Value) = "Walls")
            grid.CurrentCell = row.Cells("ColumnComponentType")
            row.Selected = True
            Dim editor = HomeFormTests.Find(Of Panel)(home, "PanelShellInputs").Controls.OfType(Of AkWarmUI.ShellAboveGradeWallControl).Single
            Dim inputs = editor.Controls.OfType(Of TableLayoutPanel).Single.Controls
            Assert.Contains("2x6", inputs.OfType(Of ComboBox).Select(Function(c) c.Text))
            For Each box In inputs.OfType(Of AkWarmUI.RadioGroupBox)
                Dim radios = box.Controls.OfType(Of RadioButton).ToList
                For i = 1 To radios.Count - 1
                    Assert.True(radios(i - 1).Right <= radios(i).Left, box.Text)
                Next
            Next
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' The Building form's shell tab: Add Component adds a window with its editor beside all the
    ''' building's rows, the name and area typed in the editor reach the building and its grid, and
    ''' Delete Component removes it.
    ''' </summary>
    <Fact>
    Public Sub AShellComponentAddedThroughTheBuildingFormReachesTheBuilding()
        NewKind = "btnWindow"
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, AddressOf AnswerDialogs
            answer.Start()
            main.Show()
            Dim b = CType(main.OpenFile(Sample("Sample Building.hmc")), AkWarmUI.Building)
            Dim comps = b.ThisAkWarmProject.Bldg.BldgInputs.ShellComponents
            Dim count = comps.Count
            HomeFormTests.Find(Of TabControl)(b, "TabControlHomeInputs").SelectedTab = HomeFormTests.Find(Of TabPage)(b, "TabShell")
            Application.DoEvents()
            Dim grid = HomeFormTests.Find(Of DataGridView)(b, "DataGridViewShellComponentsByCategory")
            Dim rows = grid.Rows.Count

            HomeFormTests.Find(Of Button)(b, "ButtonAddNewShellComponent").PerformClick()
            Application.DoEvents()
            Assert.Equal(count + 1, comps.Count)
            Assert.Equal(rows + 1, grid.Rows.Count)
            Dim editor = HomeFormTests.Find(Of Panel)(b, "PanelShellInputs").Controls.OfType(Of AkWarmUI.ShellComponentControl).Single
            Assert.Same(comps.Last, editor.DataSource)
            Dim name = HomeFormTests.Find(Of TextBox)(editor, "TextBoxName")
            name.Text = "New window"
            HomeFormTests.Leave(name)
            Dim size = HomeFormTests.Find(Of AkWarmUI.ArithExpressionControl)(editor, "ArithExpressionControlSize")
            size.Controls.OfType(Of TextBox).Single.Text = "4*5*6"
            HomeFormTests.Leave(size)
            Assert.Equal("New window", comps.Last.IDname)
            Assert.Equal(120.0F, comps.Last.GrossArea)
            Assert.Equal("New window", grid.Rows(grid.Rows.Count - 1).Cells("ColumnComponentName").Value)

            ' Deleted while its editor has the focus.
            b.ActiveControl = name
            HomeFormTests.Find(Of Button)(b, "ButtonDeleteComponent").PerformClick()
            Assert.Equal(count, comps.Count)
            Assert.Equal(rows, grid.Rows.Count)
            b.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' A number that can't be read keeps its error mark when another such entry follows, and the
    ''' stored value is left as it was.
    ''' </summary>
    <Fact>
    Public Sub AnUnreadableEntryKeepsItsErrorMark()
        NewKind = "btnBelowWall"
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, AddressOf AnswerDialogs
            answer.Start()
            main.Show()
            Dim home = CType(main.OpenFile(Sample("Sample Home.hm2")), AkWarmUI.Home)
            HomeFormTests.Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = HomeFormTests.Find(Of TabPage)(home, "TabShell")
            Application.DoEvents()
            HomeFormTests.Find(Of Button)(home, "ButtonAddNewShellComponent").PerformClick()
            Dim editor = HomeFormTests.Find(Of Panel)(home, "PanelShellInputs").Controls.OfType(Of AkWarmUI.ShellBelowGradeWallControl).Single
            Dim errors = CType(GetType(AkWarmUI.ShellComponentControl).GetProperty("ErrorProviderShellComponent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(editor), ErrorProvider)
            Dim height = HomeFormTests.Find(Of TextBox)(editor, "TextBoxAverageHeight")
            For Each typed In {"8", "eight", "8 ft"}
                height.Text = typed
                HomeFormTests.Leave(height)
            Next
            Assert.Equal(8.0F, CType(editor.DataSource, Sh_BelowWall).WallHeight)
            Assert.NotEqual("", errors.GetError(height))
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' Find Garage Components: the door moved to the garage list takes the garage's temperature
    ''' on OK, and moved back, the living space's.
    ''' </summary>
    <Fact>
    Public Sub FindGarageComponentsMovesTheChosenComponentsToTheGarageAndBack()
        Dim toGarage = True
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each f In Application.OpenForms.OfType(Of AkWarmUI.UpdateGargageShellComponents).ToList
                                            Dim list = HomeFormTests.Find(Of DataGridView)(f, If(toGarage, "ShellComponentLivingDataGridView", "ShellComponentGarageDataGridView"))
                                            list.CurrentCell = list.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = "Doors").Cells(2)
                                            HomeFormTests.Find(Of Button)(f, If(toGarage, "MoveRightButton", "MoveLeftButton")).PerformClick()
                                            HomeFormTests.Find(Of Button)(f, "btnOK").PerformClick()
                                        Next
                                    End Sub
            answer.Start()
            main.Show()
            Dim home = CType(main.OpenFile(Sample("Sample Home.hm2")), AkWarmUI.Home)
            Dim door = home.ThisAkWarmProject.Hm.HmInputs.ShellComponents.Single(Function(c) c.IDname = "Doors")
            HomeFormTests.Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = HomeFormTests.Find(Of TabPage)(home, "TabShell")
            Dim find = HomeFormTests.Find(Of Button)(home, "ButtonFindGarageComps")
            find.PerformClick()
            Assert.Equal(ShellComponent.IndoorTemp.Cool, door.Temp)
            toGarage = False
            find.PerformClick()
            Assert.Equal(ShellComponent.IndoorTemp.Living_Space, door.Temp)
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' The area calculator measures the shape drawn: sides A and B of the rectangle typed as 40
    ''' and 25 give 1000, leaving the sides given as "Same as" unchanged, and without its last two
    ''' sides it is a right triangle of 500. Each side typed rebuilds the side boxes.
    ''' </summary>
    <Fact>
    Public Sub TheAreaCalculatorMeasuresTheShapeDrawn()
        Using calc As New AkWarmUI.AreaCalculator2
            calc.Show()
            ' Each side is entered, typed (the text changes and is marked as modified) and left
            ' with Tab, the next side box taking the focus.
            For Each side In {"LineText0 40", "LineText1 25"}
                Dim box = HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(calc, side.Split(" "c)(0))
                box.Focus()
                box.Text = side.Split(" "c)(1)
                box.Modified = True
                calc.SelectNextControl(box, True, True, True, True)
                Application.DoEvents()
            Next
            Assert.Equal("1000", HomeFormTests.Find(Of TextBox)(calc, "TextBoxTotalArea").Text)
            ' Mono validates the disabled box of a side given as "Same as" too.
            HomeFormTests.Leave(HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(calc, "LineText3"))
            Assert.Equal("Same as: B", calc.CurrentShape(3).SegmentLengthExpression)
            calc.CurrentShape.RemoveAt(3)
            calc.CurrentShape.RemoveAt(2)
            Assert.Equal(500.0, calc.CurrentShape.FullArea)
        End Using
    End Sub

    ''' <summary>
    ''' An attic's top layer has no cavity: the thickness typed for blown cellulose is kept when the
    ''' layer is changed to blown fiberglass.
    ''' </summary>
    <Fact>
    Public Sub ALayerWithoutACavityKeepsItsThickness()
        Dim folder = Path.GetDirectoryName(GetType(ShellTests).Assembly.Location)
        EnergyUtil.SetEnergyLibrary(New AkWarmEnergyLibrary.EnergyLibrary(Path.Combine(folder, "LibraryFiles", "2026-07-02.lib")))
        Using f As New Form, layer As New AkWarmUI.InsulationInputControl
            f.Controls.Add(layer)
            f.Show()
            layer.LoadDropDown(AkWarmUI.InsulationInputControl.InsulCategories.Any)
            Dim combo = HomeFormTests.Find(Of ComboBox)(layer, "ComboBoxInsulationLayer")
            Dim inches = HomeFormTests.Find(Of NumericUpDown)(layer, "NumericUpDownInches")
            combo.SelectedIndex = combo.FindStringExact("Blown cellulose")
            inches.Value = 12
            combo.SelectedIndex = combo.FindStringExact("Blown fiberglass")
            Assert.Equal(12D, inches.Value)
        End Using
    End Sub

    Friend Shared Function Sample(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sample Files", name)
    End Function

    ''' <summary>The button of the kind of component Add Component picks.</summary>
    Private Shared NewKind As String

    ''' <summary>Answers the dialogs the shell tab opens: a component is added, a delete is confirmed.</summary>
    Private Shared Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf f Is AkWarmUI.AddShellComponentDialog2 Then
                HomeFormTests.Find(Of Button)(f, NewKind).PerformClick()
            ElseIf f.Modal Then
                f.DialogResult = DialogResult.Yes
            End If
        Next
    End Sub

End Class
