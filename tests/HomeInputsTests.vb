Imports System.IO
Imports Xunit
Imports AkWarmTests.HomeFormTests

''' <summary>Home form inputs that take effect through the form's own bindings.</summary>
Public Class HomeInputsTests

    ''' <summary>
    ''' User Override on the outdoor design temperature reaches the home before its handler reads
    ''' it: the box opens for input, and a temperature typed there changes the design heat loss.
    ''' </summary>
    <Fact>
    Public Sub AnOverriddenDesignTemperatureChangesTheDesignHeatLoss()
        WithSampleHome(Sub(home, calculate)
                           Dim before = calculate().Hm.EnrgResults.DesignHeatLossMainHome
                           Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = Find(Of TabPage)(home, "TabHotWater")
                           Application.DoEvents()
                           Dim temperature = Find(Of AkWarmUI.NumericTextBox)(home, "OutdoorTempNumericTextBox")
                           Find(Of RadioButton)(Find(Of AkWarmUI.RadioGroupBox)(home, "RadioGroupBoxOutdoorTemp"), "RadioButton4").Checked = True
                           Application.DoEvents()
                           Assert.True(temperature.Enabled)
                           temperature.Value = -40
                           Leave(temperature)
                           Assert.True(calculate().Hm.EnrgResults.DesignHeatLossMainHome > before)
                       End Sub)
    End Sub

    ''' <summary>
    ''' The sample's air tightening choice shows its reduction and cost, No hides them, Yes shows
    ''' them again, and a reduction typed there is the one evaluated.
    ''' </summary>
    <Fact>
    Public Sub AnAirLeakageImprovementShowsItsInputsAndIsEvaluated()
        WithSampleHome(Sub(home, calculate)
                           Find(Of TabControl)(home, "TabControlHomeInputs").SelectedTab = Find(Of TabPage)(home, "TabAir")
                           Application.DoEvents()
                           Dim inputs = Find(Of Panel)(home, "PanelAirLeakageImprovementInputs")
                           Dim choice = Find(Of AkWarmUI.ImprovementInputsControl)(home, "ImprovementInputsControlAirLeakage")
                           Dim air = home.ThisAkWarmProject.Hm.HmInputs.AirImprovement
                           Assert.Equal(-1S, air.ImproveID)
                           Assert.True(inputs.Visible)
                           choice.SelectedIndex = 1 - choice.SelectedIndex
                           Assert.Equal(0S, air.ImproveID)
                           Assert.False(inputs.Visible)
                           choice.SelectedIndex = 1 - choice.SelectedIndex
                           Assert.Equal(-1S, air.ImproveID)
                           Assert.True(inputs.Visible)
                           Dim reduction = Find(Of AkWarmUI.NumericTextBox)(home, "NumericTextBoxAirReduction")
                           reduction.Value = 900
                           Leave(reduction)
                           Dim results = Find(Of AkWarmUI.CalculationResultsControl)(home, "CalculationResultsControlHome")
                           calculate()
                           Assert.Contains(results.CalcResults.ImprovementCalculator.Improvements, Function(i) i.Description.EndsWith("by 900 CFM50"))
                       End Sub)
    End Sub

    ''' <summary>
    ''' Opens the sample home and runs a test on it, with dialogs answered OK; calculate returns
    ''' the home calculated from the form and brings the inputs back.
    ''' </summary>
    Private Shared Sub WithSampleHome(test As Action(Of AkWarmUI.Home, Func(Of AkWarmCalc.Project)))
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If f.Modal Then f.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            main.Show()
            Dim home = CType(main.OpenFile(ShellTests.Sample("Sample Home.hm2")), AkWarmUI.Home)
            Application.DoEvents()
            Dim calculate = Function()
                                Dim button = Find(Of Button)(home, "btnCalculate")
                                button.PerformClick()
                                button.PerformClick()
                                Return home.ThisAkWarmProject
                            End Function
            test(home, calculate)
            home.ThisAkWarmProject.UpdateLastSavedXML()
        End Using
    End Sub

End Class
