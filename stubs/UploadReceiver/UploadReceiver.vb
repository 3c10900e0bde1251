' Stand-in for the site that receives error reports (ErrorReportingForm's Send File posts the
' project file to it with WebClient.UploadFile, as multipart/form-data). It listens on 127.0.0.1
' and saves each uploaded file, under its own name, into a folder.
' Run: mono UploadReceiver.exe [port [folder]]   (defaults 8769 and akwarm-uploads in the temp folder)
Imports System.IO
Imports System.Net
Imports System.Text

Public Class Receiver

    Public Shared Sub Main(args() As String)
        Dim port = If(args.Length > 0, CInt(args(0)), 8769)
        Dim folder = If(args.Length > 1, args(1), Path.Combine(Path.GetTempPath(), "akwarm-uploads"))
        Directory.CreateDirectory(folder)
        Dim listener As New HttpListener
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Console.WriteLine($"Error-report receiver at http://127.0.0.1:{port}/, saving into {folder}")
        Do
            Dim ctx = listener.GetContext()
            Try
                Dim saved = Save(ctx.Request, folder)
                Console.WriteLine("Received " & saved)
                Reply(ctx, 200, "Saved " & Path.GetFileName(saved))
            Catch ex As Exception
                Reply(ctx, 400, ex.Message)
            End Try
        Loop
    End Sub

    ''' <summary>Writes the first file part of a multipart/form-data POST into the folder.</summary>
    Private Shared Function Save(req As HttpListenerRequest, folder As String) As String
        If req.HttpMethod <> "POST" OrElse Not req.ContentType.StartsWith("multipart/form-data") Then
            Throw New InvalidDataException("Expected a multipart/form-data POST")
        End If
        Dim boundary = Encoding.ASCII.GetBytes(vbCrLf & "--" & req.ContentType.Split({"boundary="}, StringSplitOptions.None)(1).Trim(""""c))
        Dim body As New MemoryStream
        req.InputStream.CopyTo(body)
        Dim data = body.ToArray()
        ' Headers end at the first blank line; their filename="..." names the file.
        Dim headEnd = IndexOf(data, Encoding.ASCII.GetBytes(vbCrLf & vbCrLf), 0)
        Dim head = Encoding.UTF8.GetString(data, 0, Math.Max(headEnd, 0))
        Dim nameAt = head.IndexOf("filename=""")
        If nameAt < 0 Then Throw New InvalidDataException("No file in the upload")
        Dim name = Path.GetFileName(head.Substring(nameAt + 10).Split(""""c)(0).Replace("\"c, "/"c))
        Dim start = headEnd + 4
        Dim finish = IndexOf(data, boundary, start)
        If finish < 0 Then Throw New InvalidDataException("The upload has no closing boundary")
        Dim target = Path.Combine(folder, name)
        Using f = File.Create(target)
            f.Write(data, start, finish - start)
        End Using
        Return target
    End Function

    Private Shared Function IndexOf(data() As Byte, pattern() As Byte, from As Integer) As Integer
        For i = from To data.Length - pattern.Length
            Dim j = 0
            Do While j < pattern.Length AndAlso data(i + j) = pattern(j)
                j += 1
            Loop
            If j = pattern.Length Then Return i
        Next
        Return -1
    End Function

    Private Shared Sub Reply(ctx As HttpListenerContext, status As Integer, text As String)
        Dim b = Encoding.UTF8.GetBytes(text)
        ctx.Response.StatusCode = status
        ctx.Response.OutputStream.Write(b, 0, b.Length)
        ctx.Response.Close()
    End Sub
End Class
