Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Opens a sample home in the main window, selects the Actual Consumption tabs and natural gas, and
''' imports a CSV through Import's modal dialog. A timer answers that dialog, so it is started
''' before the Import click. The test then types a fourth reading into a grid row and checks the
''' dates and quantities of all four natural gas readings, in order.
''' </summary>
Public Class ActualUsagesTests

    ''' <summary>
    ''' Meter readings through the home's Actual Consumption grid: a CSV chosen in Import's file
    ''' dialog, and a reading typed into the row the grid's + corner adds, reach the home.
    ''' </summary>
    <Fact>
    Public Sub ImportedAndTypedReadingsReachTheHome()
        ' Three dated readings under a header row; the test expects them back in the same order.
        Dim csv = Path.Combine(Path.GetTempPath(), "ActualUsagesTests.csv")
        File.WriteAllLines(csv, {"Date,Usage", "1/15/2024,120", "2/15/2024,110", "3/15/2024,95"})
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            ' Fires every 200 ms while a modal dialog runs its own message loop. On each modal
            ' form with an accept button, it types the CSV path into the one control that is
            ' exactly a ComboBox (not a subclass) with the DropDown style, then clicks accept.
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If f.Modal AndAlso f.AcceptButton IsNot Nothing Then
                                                f.Controls.OfType(Of ComboBox).Single(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = csv
                                                CType(f.AcceptButton, Button).PerformClick()
                                            End If
                                        Next
                                    End Sub
            answer.Start()
            main.Show()
            Dim home = CType(main.OpenFile(ShellTests.Sample("Sample Home.hm2")), AkWarmUI.Home)
            ' Selects the outer and inner tabs, then lets DoEvents handle the change before the
            ' usages control is looked up.
            HomeFormTests.Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = HomeFormTests.Find(Of TabPage)(home, "TabActualsRenewables")
            HomeFormTests.Find(Of TabControl)(home, "TabControlActualsRenewables").SelectedTab = HomeFormTests.Find(Of TabPage)(home, "TabPageActualConsumption")
            Application.DoEvents()
            Dim usages = HomeFormTests.Find(Of AkWarmUI.ActualUsagesControl)(home, "ActualUsagesControlHome")
            ' The commodity is chosen first, so the imported and typed readings are read back from
            ' the natural gas usages.
            HomeFormTests.Find(Of ComboBox)(usages, "ComboBoxCommodity").SelectedValue = AkWarmCalc.EnergyUtil.MeasuredUtility.Natural_Gas
            HomeFormTests.Find(Of Button)(usages, "Button_ImportData").PerformClick()

            Dim grid = HomeFormTests.Find(Of DataGridView)(usages, "DataGridViewUsages")
            ' Calls the protected OnMouseClick through reflection at (5, 5), the grid's top left
            ' corner, which the summary calls the + corner that adds a row.
            GetType(DataGridView).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            ' The date goes into the current cell. The loop then moves to the quantity column, so
            ' 70 is typed there on the second pass.
            For Each typed In {"4/15/2024", "70"}
                grid.BeginEdit(True)
                grid.EditingControl.Text = typed
                grid.EndEdit()
                grid.CurrentCell = grid.CurrentRow.Cells("UsageQuantityDataGridViewTextBoxColumn")
            Next

            Dim gas = home.ThisAkWarmProject.Hm.HmInputs.ActualUsages.CommodityUsage(AkWarmCalc.EnergyUtil.MeasuredUtility.Natural_Gas).Usages
            ' Only the date part is compared, so any time of day on a reading is ignored.
            Assert.Equal({#1/15/2024#, #2/15/2024#, #3/15/2024#, #4/15/2024#}, gas.Select(Function(u) u.ReadDate.Date))
            Assert.Equal({120.0, 110.0, 95.0, 70.0}, gas.Select(Function(u) u.UsageQuantity))
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

End Class
