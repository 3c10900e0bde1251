Imports System.IO
Imports System.Xml.Serialization
Imports HPXML
Imports Xunit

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

    Private Shared ReadOnly Home As String =
        <HPXML xmlns="http://hpxmlonline.com/2023/09">
            <Building>
                <Site><Address><Address1>12 Birch Rd</Address1><CityMunicipality>Fairbanks</CityMunicipality><StateCode>AK</StateCode><ZipCode>99709</ZipCode></Address></Site>
                <BuildingDetails>
                    <BuildingSummary><BuildingConstruction><YearBuilt>1985</YearBuilt><ConditionedFloorArea>1800</ConditionedFloorArea></BuildingConstruction></BuildingSummary>
                    <Enclosure><Walls><Wall><Area>1400</Area><Insulation><AssemblyEffectiveRValue>19</AssemblyEffectiveRValue></Insulation></Wall></Walls>
                        <Windows><Window><Area>200</Area><UFactor>0.35</UFactor></Window></Windows></Enclosure>
                </BuildingDetails>
            </Building>
        </HPXML>.ToString()

    <Fact>
    Public Sub SubmitLabelAndRetrieveGiveTheHomesScore()
        Using hes As New HES_API("rater", "secret", _url, "test-key")
            Dim submit As New HES_API.result, label As New HES_API.result, results As New HES_API.result
            Assert.True(hes.submit_hpxml_inputs(submit, Home, ""))
            Assert.Equal(HES_API.result.HES_API_Status.success, submit.status)
            Assert.True(submit.building_id.HasValue)

            Assert.True(hes.generate_label(label, 0, True))
            Assert.StartsWith("http://127.0.0.1:", label.details)

            Assert.True(hes.retrieve_results(results, 0))
            Dim fields = results.API_Response_Fields
            Assert.Equal(1800, fields("conditioned_floor_area"))
            Assert.Equal("OfficialInitital", fields("assessment_type"))
            Assert.InRange(CInt(fields("base_score")), 1, 10)
            Assert.True(fields("package_score") >= fields("base_score"))
            Assert.True(fields("source_energy_total_base") > 0)

            ' The status is saved with the project (XmlSerializer) and reads back.
            Dim ser As New XmlSerializer(GetType(HES_API.result))
            Dim sw As New StringWriter
            ser.Serialize(sw, results)
            Assert.Equal(HES_API.result.HES_API_Status.success, CType(ser.Deserialize(New StringReader(sw.ToString)), HES_API.result).status)
        End Using
    End Sub

    <Fact>
    Public Sub WrongKeyGivesTheErrorsStatus()
        Using hes As New HES_API("rater", "secret", _url, "wrong-key")
            Dim submit As New HES_API.result
            Assert.False(hes.submit_hpxml_inputs(submit, Home, ""))
            Assert.Equal(HES_API.result.HES_API_Status.errors, submit.status)
            Assert.Contains("user_key", submit.message)
        End Using
    End Sub
End Class
