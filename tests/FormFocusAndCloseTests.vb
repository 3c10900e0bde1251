Imports System.IO
Imports Xunit

''' <summary>The Home form closed as a user does it, under Mono.</summary>
Public Class FormFocusAndCloseTests

    Private Shared ReadOnly Sample As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sample Files", "Sample Home.hm2")

    ''' <summary>
    ''' A changed home with an empty Application # and no gas utility closes through its own
    ''' FormClosing: Cancel keeps it open and changed, Yes saves it and closes it.
    ''' </summary>
    <Fact>
    Public Sub AChangedHomeWithEmptyInputsClosesAsAnswered()
        Dim answers As New Queue(Of DialogResult)({DialogResult.Cancel, DialogResult.Yes})
        Dim saved = Path.Combine(Path.GetTempPath(), "FormCloseTest.hm2")
        File.Delete(saved)
        Using main As New AkWarmUI.MDImain, answer As New Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If f.Modal AndAlso answers.Count > 0 Then f.DialogResult = answers.Dequeue()
                                        Next
                                    End Sub
            answer.Start()
            main.Show()
            Dim home = CType(main.OpenFile(Sample), AkWarmUI.Home)
            Application.DoEvents()
            home.ThisAkWarmProject.FileName = saved
            HomeFormTests.Find(Of CheckBox)(home, "CheckBoxForEnergyRatingProgram").Checked = True
            Assert.Equal("", HomeFormTests.Find(Of AkWarmUI.NumericTextBox)(home, "NumericTextBoxApplicationId").Text)
            HomeFormTests.Find(Of ComboBox)(home, "cboGasUtility").SelectedIndex = -1
            Dim first = HomeFormTests.Find(Of TextBox)(home, "txtClientFirst")
            home.ActiveControl = first
            first.Text = "Zed"

            home.Close()
            Assert.False(home.IsDisposed)
            Assert.False(File.Exists(saved))
            home.Close()
            Assert.True(home.IsDisposed)
            Assert.Empty(answers)
            Dim inputs = AkWarmCalc.Project.OpenFromFile(saved).Hm.HmInputs
            Assert.Equal("Zed", inputs.ClientFirst)
            Assert.Null(inputs.ApplicationID)
            Assert.Equal(-99S, inputs.GasUtility)
        End Using
        File.Delete(saved)
    End Sub

End Class
