' Stand-in for the weather readings service that bill calibration reads (AkWarmCalc's Weather_Datasource,
' setting WeatherReadingsUrl), which this machine cannot reach. It listens on 127.0.0.1 and answers
' GET /api/v2/readings/?sensor_id=&averaging=&label_offset=&start_ts=&end_ts= with one reading
' every averaging period (1H: an hour) from start_ts to end_ts, labelled label_offset later, for
' each sensor in stations.csv beside it (the sensor, then its station's twelve monthly mean
' temperatures). A reading is the monthly means interpolated to its time, each mean standing at
' the middle of its month. An unknown sensor gets a 404 and no readings.
' Run: mono WeatherReadings.exe [port]   (default 8767, the setting's port)
Imports System.Globalization
Imports System.IO
Imports System.Net

Public Class StandIn
    Private ReadOnly _listener As New HttpListener
    Private ReadOnly _stations As New Dictionary(Of String, Double())

    Public Sub New(port As Integer)
        _listener.Prefixes.Add("http://127.0.0.1:" & port & "/api/v2/readings/")
        For Each line In File.ReadAllLines(Path.Combine(Path.GetDirectoryName(GetType(StandIn).Assembly.Location), "stations.csv"))
            Dim f = line.Split(","c)
            If f.Length = 13 Then _stations(f(0)) = f.Skip(1).Select(Function(x) Double.Parse(x, CultureInfo.InvariantCulture)).ToArray
        Next
    End Sub

    Public Shared Sub Main(args() As String)
        Dim s As New StandIn(If(args.Length > 0, CInt(args(0)), 8767))
        s.Start()
        Console.WriteLine("Weather readings stand-in at " & s._listener.Prefixes.First)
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
        Dim q = ctx.Request.QueryString, means As Double() = Nothing, body As String
        If _stations.TryGetValue(If(q("sensor_id"), ""), means) Then
            Dim stepSize = TimeSpan.FromHours(Double.Parse(If(q("averaging"), "1H").TrimEnd("H"c), CultureInfo.InvariantCulture))
            Dim offset = TimeSpan.FromMinutes(If(q("label_offset") Is Nothing, 0, Double.Parse(q("label_offset").Replace("min", ""), CultureInfo.InvariantCulture)))
            Dim idx As New List(Of String), vals As New List(Of String)
            Dim t = Date.Parse(q("start_ts")), last = Date.Parse(q("end_ts"))
            Do While t <= last
                Dim at = t + offset
                idx.Add("""" & at.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & """")
                vals.Add("[" & Math.Round(Temperature(means, at), 2).ToString(CultureInfo.InvariantCulture) & "]")
                t += stepSize
            Loop
            body = "{""status"":""success"",""data"":{""readings"":{""index"":[" & String.Join(",", idx) & "],""columns"":[""" & q("sensor_id") &
                   """],""data"":[" & String.Join(",", vals) & "]},""reading_timezone"":""" & q("timezone") & """}}"
        Else
            ctx.Response.StatusCode = 404
            body = "{""status"":""fail"",""data"":{""sensor_id"":""Unknown sensor.""}}"
        End If
        Dim bytes = Text.Encoding.UTF8.GetBytes(body)
        ctx.Response.ContentType = "application/json"
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    ''' <summary>The monthly means interpolated to a time, each mean at the middle of its month.</summary>
    Private Shared Function Temperature(means As Double(), t As Date) As Double
        Dim pos = t.Month - 1 + (t.Day - 1 + t.TimeOfDay.TotalDays) / Date.DaysInMonth(t.Year, t.Month) - 0.5
        Dim i = CInt(Math.Floor(pos)), frac = pos - Math.Floor(pos)
        Return means((i + 12) Mod 12) * (1 - frac) + means((i + 13) Mod 12) * frac
    End Function
End Class
