' Fetches hourly-averaged sensor readings from a web service whose address comes from the
' application settings, and returns them as timestamp/value pairs. The public synchronous entry
' blocks on an async loader. The loader builds a URL-encoded query, sends one GET, and
' deserializes the JSON into nested private classes that mirror the response shape. Any exception
' during the request or parsing is swallowed, so callers get the pairs collected up to that point,
' possibly none.
Imports System.Net.Http
Imports System.Text.Json
Imports System.Threading.Tasks

Public Class Weather_Datasource

  Private Class BMONReadings
    Public Property index As List(Of String)
    Public Property columns As List(Of String)
    ''' <summary>
    ''' Rows are nullable so that JSON nulls deserialize as missing readings instead of failing.
    ''' </summary>
    Public Property data As List(Of List(Of Double?))
  End Class

  Private Class BMONData
    Public Property readings As BMONReadings
    Public Property reading_timezone As String
  End Class
  Private Class BMONApiResponse
    Public Property status As String
    Public Property data As BMONData
  End Class

  Public Shared Function GetWeatherData(sensor As String, from_date As String, to_date As String) As List(Of KeyValuePair(Of Date, Double?))
    ' Blocks the calling thread until loading finishes. The returned list is never Nothing.
    Return LoadBMONReadings(sensor, from_date, to_date).GetAwaiter().GetResult()

  End Function

  Private Shared Async Function LoadBMONReadings(sensor As String, from_date As String, to_date As String) As Task(Of List(Of KeyValuePair(Of Date, Double?)))
    Dim url As String = My.Settings.WeatherReadingsUrl
    Dim parameters = New Dictionary(Of String, String)() From {
      {"sensor_id", sensor},
      {"averaging", "1H"},
      {"label_offset", "30min"},
      {"timezone", "Etc/GMT+8"},
      {"start_ts", from_date},
      {"end_ts", to_date}
    }
    ' Only the values are URL-encoded, so timestamps containing spaces or colons survive the query
    ' string.
    Dim queryString = String.Join("&", parameters.Select(Function(kv) $"{kv.Key}={System.Web.HttpUtility.UrlEncode(kv.Value)}"))
    Dim fullUrl = $"{url}?{queryString}"

    Dim outputList As New List(Of KeyValuePair(Of Date, Double?))

    Using client As New HttpClient()

      Try
        Dim response As HttpResponseMessage = Await client.GetAsync(fullUrl).ConfigureAwait(False)
        response.EnsureSuccessStatusCode()

        Dim responseData = Await response.Content.ReadAsStringAsync()

        Dim options As New JsonSerializerOptions With {
          .PropertyNameCaseInsensitive = True
        }

        Dim apiResponse = JsonSerializer.Deserialize(Of BMONApiResponse)(responseData, options)

        If apiResponse IsNot Nothing AndAlso apiResponse.data IsNot Nothing Then
          Dim readings = apiResponse.data.readings

          For i As Integer = 0 To readings.index.Count - 1
            Dim dateString = readings.index(i)
            ' Only the first column of each row is kept. An empty row becomes Nothing rather than
            ' being skipped.
            Dim value = If(readings.data(i).Count > 0, readings.data(i)(0), CType(Nothing, Double?))

            ' If Date.Parse rejects a string, it throws and ends the loop. Earlier rows remain in
            ' the returned list.
            Dim parsedDate As Date = Date.Parse(dateString)

            outputList.Add(New KeyValuePair(Of Date, Double?)(parsedDate, value))
          Next
        End If

      Catch ex As Exception
      End Try
    End Using
    Return outputList
  End Function

End Class
