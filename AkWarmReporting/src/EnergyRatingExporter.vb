''' <summary>
''' Renders the energy rating certificate page of a report into a PNG image and packages it as an
''' EnergyRatingCertificate. The constructor restricts the report to the rating certificate and runs
''' its setup once, so every later render draws only that page. ExportToPNG renders the page twice,
''' each time into a fresh 1275 by 1650 pixel white bitmap, once with ExcludePII False and once with
''' it True.
''' </summary>
Public Class EnergyRatingExporter
    Private _report As ReportEnergyRating

    Public Sub New(ByVal report As ReportEnergyRating)
        _report = report
        _report.WhatToPrint = ReportEnergyRating.PrintRange.Rating_Certificate
        _report.SetUp()
    End Sub


    Private Function GenerateByteArray(ExcludePII As Boolean)
        ' Create and initialize to 8.5 x 11 in.
        Dim ImageWidth As Single = 8.5
        Dim ImageHeight As Single = 11
        Dim Dpi As Single = 150
        ' 8.5 in at 150 dpi gives 1275 pixels wide, and 11 in gives 1650 pixels high.
        Dim PixelWidth As Integer = CInt(ImageWidth * Dpi)
        Dim PixelHeight As Integer = CInt(ImageHeight * Dpi)
        Using BmMain As Bitmap = New Bitmap(PixelWidth, PixelHeight)
            ' Set the resolution (dpi).
            BmMain.SetResolution(Dpi, Dpi)
            Using GrMain As Graphics = Graphics.FromImage(BmMain)
                ' Drawing is in inches. SetResolution must match Dpi so that one inch equals 150
                ' pixels.
                GrMain.PageUnit = GraphicsUnit.Inch
                GrMain.Clear(Color.White)

                ' Draw the rating certificate.
                _report.PrintRatingCertificate(GrMain, True, ExcludePII)
        End Using
        Using stream As IO.MemoryStream = New IO.MemoryStream()
            ' Encoding runs only after the Graphics object has been disposed, once the certificate
            ' has been drawn onto the bitmap.
            BmMain.Save(stream, System.Drawing.Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
        End Using
    End Function

    Public Function ExportToPNG() As AkWarmCalc.EnergyRatingCertificate
        ' ByteArrComplete holds the render with ExcludePII False, and ByteArr holds the render
        ' with it True.
        Return New AkWarmCalc.EnergyRatingCertificate With
        {
            .FileType = AkWarmCalc.EnergyRatingCertificate.FileTypes.PNG,
            .ByteArrComplete = GenerateByteArray(False),
            .ByteArr = GenerateByteArray(True)
        }
    End Function

End Class
