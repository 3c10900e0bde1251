Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class HomeFormTests

    ''' <summary>
    ''' A home through its form: the sample file opens bound into the form, an input typed in a
    ''' box reaches the project, a required input left empty is marked with its message, Save
    ''' writes a file that opens back with the input, Calculate shows results, and the HPXML
    ''' export writes the home. Dialogs the form raises are answered OK.
    ''' </summary>
    <Fact>
    Public Sub AHomeIsEnteredSavedCalculatedAndExportedThroughItsForm()
        Dim dialogs As New List(Of String)
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If f.Modal Then dialogs.Add(f.Text & ": " & Texts(f)) : f.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            main.Show()
            Dim sample = ShellTests.Sample("Sample Home.hm2")
            Dim home = CType(main.OpenFile(sample), AkWarmUI.Home)
            Application.DoEvents()
            Assert.True(home IsNot Nothing, String.Join(vbLf, dialogs))
            Dim inputs = home.ThisAkWarmProject.Hm.HmInputs
            Assert.Equal(inputs.ClientLast, Find(Of TextBox)(home, "txtClientLast").Text)

            Dim first = Find(Of TextBox)(home, "txtClientFirst")
            home.ActiveControl = first
            first.Text = "Zed"

            Dim saved = Path.Combine(Path.GetTempPath(), "HomeFormTests.hm2")
            home.ThisAkWarmProject.FileName = saved
            Assert.True(home.SaveProject())
            Assert.Equal("Zed", inputs.ClientFirst)
            Assert.Equal("Zed", AkWarmCalc.Project.OpenFromFile(saved).Hm.HmInputs.ClientFirst)

            Dim errors = CType(home.GetType.GetProperty("ErrorProvider1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(home), ErrorProvider)
            ' A tab's boxes are bound once it is shown.
            Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = Find(Of TabPage)(home, "tabGeneral")
            Application.DoEvents()
            Dim bedrooms = Find(Of AkWarmUI.NumericTextBox)(home, "NumericTextBoxBedrooms")
            Dim oldBedrooms = inputs.Bedrooms
            bedrooms.Value = 0
            Leave(bedrooms)
            Assert.Equal("Please enter the number of Bedrooms.", errors.GetError(bedrooms))
            bedrooms.Value = oldBedrooms
            Leave(bedrooms)
            Assert.Equal("", errors.GetError(bedrooms))

            Find(Of Button)(home, "btnCalculate").PerformClick()
            Dim results = Find(Of AkWarmUI.CalculationResultsControl)(home, "CalculationResultsControlHome")
            Assert.True(results.Visible, "results " & String.Join(vbLf, dialogs))
            Assert.True(home.ThisAkWarmProject.Hm.EnrgResults.EnergyCost > 0)

            Dim hpxml = Path.ChangeExtension(saved, ".xml")
            home.ExportHPXML(hpxml, AkWarmCalc.Project.hpxmlUseCase.Standard)
            Assert.Contains("<Building>", File.ReadAllText(hpxml))
            Assert.DoesNotContain(dialogs, Function(d) d.Contains("Couldn't"))
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>A consumption grid's fuel cell shows, and opens on, the name of the item's fuel.</summary>
    <Fact>
    Public Sub AConsumptionGridShowsTheItemsFuel()
        Dim items As New System.ComponentModel.BindingList(Of AkWarmCalc.LightOrApplianceConsumption)
        items.Add(New AkWarmCalc.LightOrApplianceConsumptionPerTimePeriod With {.CommodityType = "Natural_Gas"})
        Using f As New Form
            f.Controls.Add(New AkWarmUI.LightOrApplianceConsumptionPerTimePeriodInputsControl(items))
            f.Show()
            Dim grid = Find(Of DataGridView)(f, "DataGridViewConsumptionDetails")
            grid.CurrentCell = grid.Rows(0).Cells("ColumnCommodity")
            grid.BeginEdit(True)
            Assert.Equal("Natural Gas", grid.EditingControl.Text)
            grid.CurrentCell = grid.Rows(0).Cells("ColumnUnits")
            Assert.Equal("Natural Gas", grid.Rows(0).Cells("ColumnCommodity").FormattedValue)
            Assert.Equal("Natural_Gas", items(0).CommodityType)
        End Using
    End Sub

    ''' <summary>
    ''' The BEES checklist: Down pressed three times in provision 4's status list moves within that
    ''' list, and Enter gives provision 4 alone "Does not comply"; the rows below keep theirs.
    ''' </summary>
    <Fact>
    Public Sub ArrowKeysInAStatusListSetThatProvisionAlone()
        Dim items = CalcTests.MakeHome().Hm.HmInputs.BEES_MandatoryItems
        Using dialog As New AkWarmUI.DialogChecklistBEES(items)
            dialog.Show()
            Dim grid = Find(Of DataGridView)(dialog, "DataGridViewChecklist")
            grid.CurrentCell = grid.Rows(3).Cells("StatusDataGridViewTextBoxColumn")
            ' Each key as the grid receives it (WM_KEYDOWN).
            For Each key In {Keys.Down, Keys.Down, Keys.Down, Keys.Enter}
                GetType(DataGridView).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {Message.Create(grid.Handle, &H100, New IntPtr(key), IntPtr.Zero)})
            Next
            Dim s = AkWarmCalc.BEES_ChecklistItem.StatusValue.Not_Verified
            Assert.Equal({s, s, s, AkWarmCalc.BEES_ChecklistItem.StatusValue.Does_Not_Comply, s, s}, items.Select(Function(i) i.Status).ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' The heat distribution dialog: with 60% unconditioned, 30% semi-conditioned and 10%
    ''' conditioned, typing 100 unconditioned leaves nothing to the other two.
    ''' </summary>
    <Fact>
    Public Sub RaisingOneDistributionShareTakesTheExcessFromTheOther()
        Dim dist As New AkWarmCalc.HtrDistribution With {.LocationPctUnCondx = 60, .LocationPctSemiCondx = 30}
        Using dialog As New AkWarmUI.DialogHeatDistribution
            dialog.Distribution = dist
            Find(Of NumericUpDown)(dialog, "NumericUpDownUnconditionedPct").Value = 100
            Assert.Equal(0D, Find(Of NumericUpDown)(dialog, "NumericUpDownSemiConditionedPct").Value)
            Assert.Equal(0D, Find(Of NumericUpDown)(dialog, "NumericUpDownConditionedPct").Value)
            Assert.Equal({100.0F, 0.0F}, {dist.LocationPctUnCondx, dist.LocationPctSemiCondx})
        End Using
    End Sub

    ''' <summary>
    ''' A list of attachments given to its list control opens on the first: its entry has the focus,
    ''' so Delete takes that one.
    ''' </summary>
    <Fact>
    Public Sub AnAttachmentListOpensOnItsFirstEntry()
        Using f As New Form, links As New AkWarmUI.ImageLinkListControl With {.Dock = DockStyle.Fill}
            f.Controls.Add(links)
            f.Show()
            Dim list As New AkWarmCalc.ImageLinkList
            list.Add(New AkWarmCalc.ImageLink With {.Notes = "first"})
            list.Add(New AkWarmCalc.ImageLink With {.Notes = "second"})
            links.ImageLinkList = list
            Application.DoEvents()
            Dim entries = Find(Of FlowLayoutPanel)(links, "FlowLayoutPanel").Controls.OfType(Of AkWarmUI.ImageLinkControl).ToList
            Assert.True(entries(0).ContainsFocus)
            Assert.False(entries(1).ContainsFocus)
        End Using
    End Sub

    ''' <summary>A proposed power source shows the estimated cost it needs; an existing one hides it.</summary>
    <Fact>
    Public Sub AProposedPowerSourceShowsItsCost()
        Using f As New Form, producer As New AkWarmUI.RenewableElectricityProducerControl
            f.Controls.Add(producer)
            f.Show()
            producer.Datasource = New AkWarmCalc.RenewableElectrictyProducer(True)
            Dim status = Find(Of ComboBox)(producer, "ComboBoxStatus"), cost = Find(Of Panel)(producer, "PanelCost")
            status.SelectedIndex = AkWarmCalc.RenewableProduction.SystemStatus.Proposed_Addition
            Assert.True(cost.Visible)
            status.SelectedIndex = AkWarmCalc.RenewableProduction.SystemStatus.Existing
            Assert.False(cost.Visible)
        End Using
    End Sub

    Friend Shared Function Find(Of T As Control)(form As Control, name As String) As T
        Return CType(form.Controls.Find(name, True).Single, T)
    End Function

    ''' <summary>What leaving a box does: its value is validated, written and checked.</summary>
    Friend Shared Sub Leave(c As Control)
        For Each m In {"OnValidating", "OnValidated"}
            Dim args As EventArgs = If(m = "OnValidating", New System.ComponentModel.CancelEventArgs, EventArgs.Empty)
            GetType(Control).GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {args})
        Next
    End Sub

    Friend Shared Function Texts(c As Control) As String
        Dim msg = String.Join(" ", c.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(c))))
        Return c.Text & " " & msg & String.Join(" ", c.Controls.Cast(Of Control).Select(Function(x) Texts(x)))
    End Function

End Class
