Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class BuildingFormTests

    ''' <summary>
    ''' A building through the Building form's own code: the sample opens bound into the form, a
    ''' name typed into the form is saved by File > Save to an .hmc that opens back with it, a new
    ''' building shows its missing required inputs, and Calculate shows the results.
    ''' </summary>
    <Fact>
    Public Sub TheBuildingFormBindsSavesReopensAndCalculates()
        Dim saved = Path.Combine(Path.GetTempPath(), "BuildingFormTest.hmc")
        Using main As New AkWarmUI.MDImain
            main.Show()
            Application.DoEvents()
            Dim sample = ShellTests.Sample("Sample Building.hmc")
            Dim b = Assert.IsType(Of AkWarmUI.Building)(main.OpenFile(sample))
            Application.DoEvents()
            Dim bi = b.ThisAkWarmProject.Bldg.BldgInputs
            Assert.False(b.ThisAkWarmProject.IsDirty)
            Dim name = Member(Of TextBox)(b, "txtBldgName")
            Assert.Equal(bi.BldgName, name.Text)
            Assert.Equal(bi.ReferenceCity, CShort(Member(Of ComboBox)(b, "cboReferenceCity").SelectedValue))

            b.ActiveControl = name
            name.Text = "Form Test Building"
            b.ThisAkWarmProject.FileName = saved
            Member(Of ToolStripMenuItem)(b, "SaveToolStripMenuItem").PerformClick()
            Dim reopened = Assert.IsType(Of AkWarmUI.Building)(main.OpenFile(saved))
            Application.DoEvents()
            Assert.Equal("Form Test Building", Member(Of TextBox)(reopened, "txtBldgName").Text)
            Assert.Equal(bi.BldgSpaceList.Count, reopened.ThisAkWarmProject.Bldg.BldgInputs.BldgSpaceList.Count)

            ' A new building marks its empty required name.
            Dim blank = main.NewBuilding()
            Application.DoEvents()
            Assert.Equal("Please enter the Building's Name.", Member(Of ErrorProvider)(blank, "ErrorProvider1").GetError(Member(Of TextBox)(blank, "txtBldgName")))

            Member(Of Button)(reopened, "btnCalculate").PerformClick()
            Application.DoEvents()
            Assert.True(Member(Of Control)(reopened, "CalculationResultsControl").Visible)
            Assert.NotNull(reopened.ThisAkWarmProject.EnergyCalculator)
        End Using
        File.Delete(saved)
    End Sub

    ''' <summary>
    ''' A new building's zip code typed into the Building form looks up its city and reference
    ''' city, and the marks of the inputs so filled go once the form validates again.
    ''' </summary>
    <Fact>
    Public Sub AZipCodeFillsItsCityAndFilledInputsLoseTheirMarks()
        Using main As New AkWarmUI.MDImain
            main.Show()
            Dim b = main.NewBuilding()
            Application.DoEvents()
            Dim marks = Member(Of ErrorProvider)(b, "ErrorProvider1")
            Dim zip = Member(Of MaskedTextBox)(b, "txtBldgZip")
            Dim name = Member(Of TextBox)(b, "txtBldgName")
            Dim city = Member(Of ComboBox)(b, "ComboBoxBldgCity")
            Dim refCity = Member(Of ComboBox)(b, "cboReferenceCity")
            Assert.NotEqual("", marks.GetError(city))
            b.ActiveControl = name
            name.Text = "Zip Test Building"
            b.ActiveControl = zip
            zip.Text = "99701"
            b.ActiveControl = name
            Application.DoEvents()
            Dim bi = b.ThisAkWarmProject.Bldg.BldgInputs
            Assert.Equal("99701", bi.BldgZip)
            Assert.Equal("Fairbanks", city.Text)
            Assert.StartsWith("Fairbanks", refCity.Text)
            Assert.Equal(bi.ReferenceCity, CShort(refCity.SelectedValue))
            Assert.Equal("", marks.GetError(name))
            Assert.Equal("", marks.GetError(city))
            b.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' What the Building form works out from its inputs shows there: the sample's heating plant
    ''' load sum, and a new fuel record's annual quantity once two months are entered.
    ''' </summary>
    <Fact>
    Public Sub SumsAndTotalsFollowTheirInputs()
        Using main As New AkWarmUI.MDImain
            main.Show()
            Dim sample = ShellTests.Sample("Sample Building.hmc")
            Dim b = Assert.IsType(Of AkWarmUI.Building)(main.OpenFile(sample))
            Application.DoEvents()
            Assert.Equal("Sum: 100", b.Controls.Find("HeatPlantLoadSumLabel", True).First.Text)

            Dim fuelList = Member(Of Control)(b, "FuelUseListControl")
            Dim fuelTab = Member(Of TabPage)(b, "TabFuelUse")
            CType(fuelTab.Parent, TabControl).SelectedTab = fuelTab
            Application.DoEvents()
            Member(Of ToolStripButton)(fuelList, "BindingNavigatorAddNewItem").PerformClick()
            Application.DoEvents()
            For Each m As String In {"January", "March"}
                Dim qty = HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(fuelList, "NumTextBoxQty" & m)
                qty.Value = 1000
                HomeFormTests.Leave(qty)
            Next
            Assert.Equal(2000D, CDec(HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(fuelList, "NumTextBoxQtyAnnual").Value))
            b.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' A refrigeration load added on the Building form takes the annual kWh typed into its editor,
    ''' which works out its watts and clears its mark, and the savings typed into its controls.
    ''' </summary>
    <Fact>
    Public Sub ARefrigerationLoadTakesItsAnnualKWH()
        Using main As New AkWarmUI.MDImain
            main.Show()
            Dim sample = ShellTests.Sample("Sample Building.hmc")
            Dim b = Assert.IsType(Of AkWarmUI.Building)(main.OpenFile(sample))
            Dim tab = Member(Of TabPage)(b, "TabPageElectricalLoads")
            CType(tab.Parent, TabControl).SelectedTab = tab
            Application.DoEvents()
            Dim loads = Member(Of Control)(b, "ElectricalLoadsControlHome")
            Dim field = Function(n As String) loads.GetType.GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(loads)
            CType(field("ButtonAdd"), ToolStripDropDownButton).DropDownItems(1).PerformClick()
            Application.DoEvents()
            Dim kwh = HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(loads, "NumericTextBoxAnnualKWH")
            Dim marks = Member(Of ErrorProvider)(field("_Editor"), "ErrorProviderElectricalLoad")
            Assert.NotEqual("", marks.GetError(kwh))
            kwh.Value = 8766
            HomeFormTests.Leave(kwh)
            Dim load = Assert.IsType(Of AkWarmCalc.RefrigerationLoad)(b.ThisAkWarmProject.Bldg.BldgInputs.ElectricalLoads.Last.ExistingLoad)
            Assert.Equal(8766.0F, load.AnnualKWH)
            Assert.Equal("1,000", HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(loads, "NumericTextBoxWatts").Text)
            Assert.Equal("", marks.GetError(kwh))
            Dim shutdown = HomeFormTests.Find(Of AkWarmUI.LightingControlControl)(loads, "LightingControlControlSeasonalShutdownSavings")
            HomeFormTests.Find(Of CheckBox)(shutdown, "CheckBoxIsUsed").Checked = True
            Dim lowTime = HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(shutdown, "NumericTextBoxLowUsePctTimeReduction")
            lowTime.Value = 40
            HomeFormTests.Leave(lowTime)
            Assert.Equal(60.0F, load.LowUse_PctOn, 3)
            b.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

    ''' <summary>
    ''' A schedule chooser whose load has no schedule picks none by itself: taking the focus opens
    ''' no New schedule dialog, and given the building's schedules it leaves none chosen.
    ''' </summary>
    <Fact>
    Public Sub AScheduleChooserPicksNoScheduleByItself()
        Dim opened = 0
        Dim schedules As New AkWarmCalc.UsageSchedulesList
        schedules.Add(New AkWarmCalc.UsageSchedule With {.Name = "Office hours"})
        Using f As New Form, chooser As New AkWarmUI.ScheduleChooserControl, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each d In Application.OpenForms.OfType(Of AkWarmUI.ScheduleDetailsForm).ToList
                                            opened += 1 : d.DialogResult = DialogResult.Cancel
                                        Next
                                    End Sub
            answer.Start()
            f.Controls.Add(chooser)
            f.Show()
            chooser.ScheduleList = schedules
            Application.DoEvents()
            Assert.Equal(0, opened)
            Assert.Null(chooser.Schedule)
            Assert.Equal(-1, HomeFormTests.Find(Of ComboBox)(chooser, "ComboBoxScheduleList").SelectedIndex)
        End Using
    End Sub

    Private Shared Function Member(Of T)(o As Object, name As String) As T
        Return CType(o.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(o), T)
    End Function

End Class
