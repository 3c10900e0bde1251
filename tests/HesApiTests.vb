Imports System.IO
Imports HPXML
Imports Xunit

' The calculation code keeps shared state (energy library, fuel prices), as the program runs it on
' one thread: test classes run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class HesApiTests
    Implements IDisposable

    Private ReadOnly _standIn As HesStandIn.StandIn
    Private ReadOnly _url As String

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        _standIn = New HesStandIn.StandIn(port, "test-key")
        _standIn.Start()
        _url = "http://127.0.0.1:" & port & "/st_api/serve"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _standIn.Stop()
    End Sub

    <Fact>
    Public Sub AHomeIsSubmittedLabelledAndScoredAndTheStatusIsSavedWithIt()
        Dim p = CalcTests.MakeHome()
        Call New AkWarmCalc.CalcController(p).Calculate()
        With p.HomeEnergyScoreResult
            Using hes As New HES_API("rater", "secret", _url, "test-key")
                Assert.True(hes.submit_hpxml_inputs(.status_submit_hpxml_inputs, p.AsHPXML(), ""))
                Assert.True(.status_submit_hpxml_inputs.building_id.HasValue)
                Assert.True(hes.generate_label(.status_generate_label, 0, True))
                Assert.StartsWith("http://127.0.0.1:", .status_generate_label.details)
                Assert.True(hes.retrieve_results(.status_retrieve_results, 0))
            End Using
            Dim fields = .status_retrieve_results.API_Response_Fields
            Assert.Equal(1500, fields("conditioned_floor_area"))
            Assert.Equal("OfficialInitital", fields("assessment_type"))
            Assert.InRange(CInt(fields("base_score")), 1, 10)
            Assert.True(fields("package_score") >= fields("base_score"))
            Assert.True(fields("source_energy_total_base") > 0)
        End With

        p.FileName = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".hm2")
        Assert.True(p.SaveToFile())
        Dim back = AkWarmCalc.Project.OpenFromFile(p.FileName).HomeEnergyScoreResult
        File.Delete(p.FileName)
        Assert.Equal(HES_API.result.HES_API_Status.success, back.status_retrieve_results.status)
        Assert.Equal(p.HomeEnergyScoreResult.status_submit_hpxml_inputs.building_id, back.status_submit_hpxml_inputs.building_id)
        Assert.Equal(HES_API.result.HES_API_Status.Unattempted, back.status_connect.status)
    End Sub

    <Fact>
    Public Sub WrongKeyGivesTheErrorsStatus()
        Using hes As New HES_API("rater", "secret", _url, "wrong-key")
            Dim submit As New HES_API.result
            Assert.False(hes.submit_hpxml_inputs(submit, CalcTests.MakeHome().AsHPXML(), ""))
            Assert.Equal(HES_API.result.HES_API_Status.errors, submit.status)
            Assert.Contains("user_key", submit.message)
        End Using
    End Sub
End Class
