' Stand-in for the Home Energy Score SOAP service, which this machine cannot reach. It listens on
' 127.0.0.1 and answers the calls HPXML.HES_API makes (get_session_token, submit_hpxml_inputs,
' calculate_base_building, commit_results, calculate_package_building, generate_label,
' retrieve_label_results, destroy_session_token) in the service's document/literal form. Scores are
' worked out from the HPXML it is sent: the envelope's heat loss (areas over R-values, window
' U-factors, air leakage), the climate zone, the heating and water heating efficiencies, the floor
' area and any solar panels. A user_key other than its own gets a fault, as does a commit of a
' building not calculated, or a label or results of one not committed.
' Run: mono HesStandIn.exe [port [key]]   (defaults 8765 and the HES_API setting's key)
Imports System.Globalization
Imports System.IO
Imports System.Net

Public Class StandIn
    Const Ns As String = "http://hesapi.labworks.org/st_api/serve"
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly _listener As New HttpListener
    Private ReadOnly _key As String
    Private ReadOnly _base As String
    Private ReadOnly _sessions As New HashSet(Of String)
    Private ReadOnly _labels As New Dictionary(Of Integer, XElement)
    Private ReadOnly _calculated As New HashSet(Of Integer)
    Private ReadOnly _committed As New HashSet(Of Integer)

    Public Sub New(port As Integer, key As String)
        _key = key
        _base = "http://127.0.0.1:" & port & "/"
        _listener.Prefixes.Add(_base)
    End Sub

    Public Shared Sub Main(args() As String)
        Dim s As New StandIn(If(args.Length > 0, CInt(args(0)), 8765), If(args.Length > 1, args(1), "local-stand-in"))
        s.Start()
        Console.WriteLine("Home Energy Score stand-in at " & s._base & "st_api/serve")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Sub Start()
        _listener.Start()
        Dim t As New Threading.Thread(
            Sub()
                While _listener.IsListening
                    Try
                        Serve(_listener.GetContext())
                    Catch ex As Exception
                        ' A request that can't be read is dropped; Stop ends the loop.
                    End Try
                End While
            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        _listener.Stop()
        _listener.Close()
    End Sub

    Private Sub Serve(ctx As HttpListenerContext)
        Dim reply As String, status As Integer = 200, type As String = "text/xml; charset=utf-8"
        If ctx.Request.HttpMethod = "GET" AndAlso ctx.Request.Url.AbsolutePath.StartsWith("/label/") Then
            ' The label the generate_label reply points at.
            Dim id As Integer = Val(ctx.Request.Url.AbsolutePath.Substring(7))
            Dim l = If(_labels.ContainsKey(id), _labels(id), Nothing)
            reply = If(l Is Nothing, "No such label", $"<html><body><h1>Home Energy Score {F(l, "base_score")} of 10</h1><p>Building {id}, {F(l, "address")}. Score with improvements: {F(l, "package_score")}. Source energy: {F(l, "source_energy_total_base")} MBtu a year.</p></body></html>")
            type = "text/html"
        Else
            Dim body As XElement = XDocument.Load(ctx.Request.InputStream).Root.Element(XName.Get("Body", SoapNs)).Elements().First()
            Try
                reply = Envelope(New XElement(XName.Get(body.Name.LocalName.Replace("Request", "Response"), Ns),
                                              Answer(body.Name.LocalName.Replace("Request", ""), body.Elements().First())))
            Catch ex As ArgumentException
                reply = Envelope(New XElement(XName.Get("Fault", SoapNs), New XElement("faultcode", "soap:Client"), New XElement("faultstring", ex.Message)))
                status = 500
            End Try
        End If
        Dim bytes = Text.Encoding.UTF8.GetBytes(reply)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = type
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Private Shared Function Envelope(content As XElement) As String
        Return New XElement(XName.Get("Envelope", SoapNs), New XAttribute(XNamespace.Xmlns + "soap", SoapNs),
                            New XElement(XName.Get("Body", SoapNs), content)).ToString()
    End Function

    Private Shared Function F(e As XElement, name As String) As String
        Return e.Elements().Where(Function(x) x.Name.LocalName = name).Select(Function(x) x.Value).FirstOrDefault()
    End Function

    Private Shared Function E(name As String, ParamArray content() As Object) As XElement
        Return New XElement(XName.Get(name, Ns), content)
    End Function

    ''' <summary>
    ''' Answers one operation; an ArgumentException becomes a SOAP fault.
    ''' </summary>
    Private Function Answer(op As String, args As XElement) As XElement
        If op = "get_session_token" Then
            If F(args, "user_name") = "" OrElse F(args, "password") = "" Then Throw New ArgumentException("Invalid user name or password")
            Dim token = Guid.NewGuid().ToString("N")
            _sessions.Add(token)
            Return E("get_session_token_result", E("session_token", token))
        End If
        If Not _sessions.Contains(F(args, "session_token")) Then Throw New ArgumentException("Invalid session token")
        If op = "destroy_session_token" Then
            _sessions.Remove(F(args, "session_token"))
            Return E("destroy_session_token_result", E("result", "OK"))
        End If
        If F(args, "user_key") <> _key Then Throw New ArgumentException("Invalid user_key")
        Select Case op
            Case "submit_hpxml_inputs"
                Dim hpxml = XDocument.Parse(Text.Encoding.UTF8.GetString(Convert.FromBase64String(F(args, "hpxml")))).Root
                Dim id = _labels.Count + 1
                ' The label, holding both the base and the package score, is worked out here at
                ' submit time. The calculate calls that follow only check that the building
                ' exists, and calculate_package_building records nothing, so a commit needs only
                ' calculate_base_building.
                Dim label = Rate(hpxml, id)
                If label Is Nothing Then Return E("submit_hpxml_inputs_result", E("building_id", 0), E("result", "FAIL"), E("message", "The HPXML has no ConditionedFloorArea"))
                _labels(id) = label
                Return E("submit_hpxml_inputs_result", E("building_id", id), E("result", "OK"), E("message", "Building " & id & " created"))
            Case "calculate_base_building", "calculate_package_building"
                Dim id = CInt(F(args, "building_id"))
                If Not _labels.ContainsKey(id) Then Throw New ArgumentException("No building " & id)
                If op = "calculate_base_building" Then _calculated.Add(id)
                Return E("calculate_result", E("result", "OK"), E("message", ""))
            Case "commit_results"
                Dim id = CInt(F(args, "building_id"))
                If Not _calculated.Contains(id) Then Throw New ArgumentException("Building " & id & " is not calculated")
                _committed.Add(id)
                Return _labels(id)
            Case "generate_label"
                Dim id = CInt(F(args, "building_id"))
                If Not _labels.ContainsKey(id) Then Throw New ArgumentException("No building " & id)
                If Not _committed.Contains(id) Then Throw New ArgumentException("Building " & id & " is not committed")
                ' The one file listed is typed pdf, but the page at its URL is an HTML summary
                ' built from the stored label, served by the GET branch of Serve.
                Return E("building_label_result", E("result", "OK"), E("message", ""),
                         E("file", E("type", "pdf"), E("url", _base & "label/" & id)))
            Case "retrieve_label_results"
                Dim id = CInt(F(args, "building_id"))
                If Not _labels.ContainsKey(id) Then Throw New ArgumentException("No building " & id)
                If Not _committed.Contains(id) Then Throw New ArgumentException("Building " & id & " is not committed")
                Return _labels(id)
        End Select
        Throw New ArgumentException("Operation not served: " & op)
    End Function

    ''' <summary>
    ''' Works out the label of a home from its HPXML; Nothing when it has no floor area.
    ''' </summary>
    Private Shared Function Rate(hpxml As XElement, id As Integer) As XElement
        Dim all = hpxml.Descendants().ToList()
        Dim named = Function(n As String) all.Where(Function(x) x.Name.LocalName = n)
        Dim num = Function(x As XElement) As Double
                      Dim v As Double = 0
                      If x IsNot Nothing Then Double.TryParse(x.Value, NumberStyles.Float, CultureInfo.InvariantCulture, v)
                      Return v
                  End Function
        Dim first = Function(n As String) num(named(n).FirstOrDefault())
        Dim txt = Function(n As String) named(n).Select(Function(x) x.Value).FirstOrDefault()
        Dim area = first("ConditionedFloorArea")
        If area <= 0 Then Return Nothing

        ' Heat loss (Btu/h-F): every element with an Area and an R-value or U-factor.
        Dim ua As Double = 0
        For Each a In named("Area")
            Dim p = a.Parent
            Dim r = num(p.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = "AssemblyEffectiveRValue"))
            Dim u = num(p.Elements().FirstOrDefault(Function(x) x.Name.LocalName = "UFactor"))
            If r > 0 Then ua += num(a) / r Else ua += num(a) * u
        Next
        If ua = 0 Then ua = area * 0.25
        ' Air leakage at 50 Pa, in CFM or air changes an hour; a twentieth of it leaks naturally.
        Dim volume = first("InfiltrationVolume")
        For Each l In named("AirLeakage")
            Dim unit = l.Parent.Elements().FirstOrDefault(Function(x) x.Name.LocalName = "UnitofMeasure")?.Value
            ua += 1.08 * If(unit = "ACH", num(l) * If(volume > 0, volume, area * 8) / 60, If(unit = "CFM", num(l), 0)) / 20
        Next
        Dim zone = Val(txt("ClimateZone"))
        Dim hdd = 1500 * If(zone > 0, zone, 5)

        Dim eff = 0.8, electric = False
        Dim he = named("AnnualHeatingEfficiency").FirstOrDefault()
        If he IsNot Nothing Then
            Dim v = num(he.Elements().FirstOrDefault(Function(x) x.Name.LocalName = "Value"))
            Select Case he.Elements().Where(Function(x) x.Name.LocalName = "Units").Select(Function(x) x.Value).FirstOrDefault()
                Case "HSPF", "HSPF2" : eff = v / 3.412 : electric = True
                Case "COP" : eff = v : electric = True
                Case "Percent" : eff = v
                Case Else : eff = If(v > 1, v / 100, v)
            End Select
        End If
        electric = electric OrElse named("HeatingSystemFuel").Any(Function(x) x.Value = "electricity")
        If eff <= 0 Then eff = 0.8
        Dim ef = first("UniformEnergyFactor")
        If ef = 0 Then ef = first("EnergyFactor")
        If ef = 0 Then ef = 0.6
        Dim pv = named("MaxPowerOutput").Sum(Function(x) num(x)) * 1.2 * 3412 / 1000000.0

        ' Source energy (MBtu a year): heating, hot water, and lights and appliances by floor area.
        Dim source = Function(uaX As Double, effX As Double) (uaX * 24 * hdd / 1000000.0 / effX) * If(electric, 3.15, 1.09) + 12 / ef * 1.09 + (10 + 0.004 * area) * 3.15
        Dim score = Function(mbtu As Double) Math.Max(1, Math.Min(10, 10 - CInt(Math.Floor(mbtu * 1000 / area / 25))))
        Dim total = source(ua, eff)
        Dim improved = source(ua * 0.75, Math.Max(eff, If(electric, 3.0, 0.95)))

        Dim assessment = If(txt("TransactionType") = "update", "Official - Corrected",
                         If(txt("EventType") = "quality assurance/monitoring", "QA",
                         If(txt("EventType") = "preconstruction", "Preconstruction", "Official - Initital")))
        Dim state = txt("StateCode")
        Return E("label_result",
                 E("address", txt("Address1")), E("city", txt("CityMunicipality")),
                 If(state?.Length = 2, E("state", state), Nothing), E("zip_code", txt("ZipCode")),
                 E("conditioned_floor_area", CInt(area)), E("year_built", CInt(first("YearBuilt"))),
                 E("cooling_present", If(named("CoolingSystem").Any() OrElse named("HeatPump").Any(), 1, 0)),
                 E("base_score", score(total)), E("package_score", score(improved)),
                 E("cost_savings", CInt((total - improved) / 1.09 * 15)),
                 E("assessment_type", assessment), E("assessment_date", Date.Today.ToString("yyyy-MM-dd")),
                 E("label_number", id), E("hescore_version", "stand-in"),
                 E("source_energy_total_base", CInt(total)), E("source_energy_asset_base", CInt(total - pv * 3.15)))
    End Function
End Class
