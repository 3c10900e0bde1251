Imports System.IO
Imports HPXML
Imports Xunit

' The calculation code keeps shared state (energy library, fuel prices), as the program runs it on
' one thread: test classes run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class HesApiTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so each test gets its own started
    ''' StandIn, and Dispose stops it afterwards.
    ''' </summary>
    Private ReadOnly _standIn As HesStandIn.StandIn

    ''' <summary>
    ''' The stand-in at the address and with the key of HES_API's settings, which a caller passing
    ''' none (the dialog) gets.
    ''' </summary>
    Public Sub New()
        ' Port 8765 is the one the label_url check below expects.
        _standIn = New HesStandIn.StandIn(8765, "local-stand-in")
        _standIn.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping it frees the port for the next test's constructor.
        _standIn.Stop()
    End Sub

    <Fact>
    Public Sub TheDialogSubmitsAHomeShowsItsScoreAndTheStatusIsSavedWithIt()
        Dim p = CalcTests.MakeHome()
        Call New AkWarmCalc.CalcController(p).Calculate()
        Using dlg As New AkWarmUI.DialogHomeEnergyScore(p)
            dlg.Show()
            ' Controls.Find with True also searches nested containers; Single throws if the name
            ' is missing or used twice.
            Dim find = Function(name As String) dlg.Controls.Find(name, True).Single()
            find("TextBoxUsername").Text = "rater"
            find("TextBoxPassword").Text = "secret"
            ' The assertions read p.HomeEnergyScoreResult right after the click, so the whole
            ' submit and retrieve sequence has to be finished when PerformClick returns.
            CType(find("ButtonHES"), Button).PerformClick()
            With p.HomeEnergyScoreResult
                Assert.Equal(HES_API.result.HES_API_Status.success, .status_calculate_base_building.status)
                Assert.Equal(HES_API.result.HES_API_Status.success, .status_commit_results.status)
                Assert.Equal(HES_API.result.HES_API_Status.success, .status_calculate_package_building.status)
                Assert.Equal(HES_API.result.HES_API_Status.success, .status_retrieve_results.status)
                Assert.StartsWith("http://127.0.0.1:8765/label/", .label_url)
                Assert.Equal("OfficialInitital", .assessment_type)
                Assert.InRange(.base_score.Value, 1, 10)
                Assert.True(.package_score >= .base_score)
                Assert.Equal(.base_score.ToString(), find("TextBoxBaseScore").Text)
                Assert.Equal(.building_id.ToString(), find("TextBoxBuildingID").Text)
            End With
        End Using

        ' A Guid in N format gives a fresh file name on each run, so runs don't reuse one
        ' another's file.
        p.FileName = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".hm2")
        Assert.True(p.SaveToFile())
        Dim back = AkWarmCalc.Project.OpenFromFile(p.FileName).HomeEnergyScoreResult
        File.Delete(p.FileName)
        Assert.Equal(HES_API.result.HES_API_Status.success, back.status_retrieve_results.status)
        Assert.Equal(p.HomeEnergyScoreResult.base_score, back.base_score)
        ' After reopening, the building id is read from the submit step's status rather than from
        ' building_id.
        Assert.Equal(p.HomeEnergyScoreResult.building_id, back.status_submit_hpxml_inputs.building_id)
    End Sub

    <Fact>
    Public Sub WrongKeyGivesTheErrorsStatus()
        Using hes As New HES_API("rater", "secret", "", "wrong-key")
            Dim submit As New HES_API.result
            ' With a rejected key the submit returns False and fills submit with the errors status
            ' and a message naming user_key.
            Assert.False(hes.submit_hpxml_inputs(submit, CalcTests.MakeHome().AsHPXML(), ""))
            Assert.Equal(HES_API.result.HES_API_Status.errors, submit.status)
            Assert.Contains("user_key", submit.message)
        End Using
    End Sub
End Class
