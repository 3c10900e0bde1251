Imports AkWarmEnergyLibraryEntities

''' <summary>
''' The rating scale of the certificate: a bar from 0 to 100 points divided at each star level,
''' with the level names under it and a pointer at the home's points.
''' </summary>
Public Class RatingLineDrawing

    Public Enum ColorChoice
        Black_and_White
        Color
    End Enum

    Private ReadOnly mG As Graphics
    Private ReadOnly mWidth As Single
    Private ReadOnly mLeft As Single
    Private ReadOnly mTop As Single

    Public Sub New(ByVal G As Graphics, ByVal Width As Single, ByVal Left As Single, ByVal Top As Single)
        mG = G
        mWidth = Width
        mLeft = Left
        mTop = Top
    End Sub

    Public Sub Draw(ByVal RatingPoints As Single, ByVal Colors As ColorChoice)
        Dim ri As RatingInfo = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of RatingInfo)(1)
        Const BarHeight As Single = 0.2F
        Dim fnt As New Font("Arial", 0.1F, FontStyle.Regular, GraphicsUnit.Inch)
        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center}
        Dim pen As New Pen(Color.Black, 0.01F)
        Dim xOf = Function(pts As Single) mLeft + mWidth * Math.Max(0, Math.Min(100, pts)) / 100

        ' One segment a level, shaded darker (or greener) for the better levels.
        Dim levels As New List(Of Single)
        For lvl As Single = 1 To ri.MaximumLevel() Step 0.5F
            levels.Add(lvl)
        Next
        For n As Integer = 0 To levels.Count - 1
            Dim x1 As Single = xOf(ri.MinPointsForLevel(levels(n)))
            Dim x2 As Single = If(n < levels.Count - 1, xOf(ri.MinPointsForLevel(levels(n + 1))), mLeft + mWidth)
            Dim shade As Integer = 235 - CInt(150 * n / Math.Max(1, levels.Count - 1))
            Dim fill As Color = If(Colors = ColorChoice.Color, Color.FromArgb(255 - shade \ 3, shade, 80), Color.FromArgb(shade, shade, shade))
            Using b As New SolidBrush(fill)
                mG.FillRectangle(b, x1, mTop, x2 - x1, BarHeight)
            End Using
            mG.DrawRectangle(pen, x1, mTop, x2 - x1, BarHeight)
            Dim label As String = levels(n).ToString("0.#").Replace(".5", "+")
            mG.DrawPageString(label, fnt, Brushes.Black, (x1 + x2) / 2, mTop + BarHeight + 0.02F, sf)
        Next

        ' The pointer: a triangle above the bar at the home's points.
        Dim px As Single = xOf(RatingPoints)
        Dim tri As PointF() = {New PointF(px, mTop), New PointF(px - 0.08F, mTop - 0.15F), New PointF(px + 0.08F, mTop - 0.15F)}
        mG.FillPolygon(If(Colors = ColorChoice.Color, Brushes.DarkRed, Brushes.Black), tri)
        mG.DrawPageString("0", fnt, Brushes.Black, mLeft, mTop + BarHeight + 0.17F, sf)
        mG.DrawPageString("100 points", fnt, Brushes.Black, mLeft + mWidth, mTop + BarHeight + 0.17F, sf)
    End Sub

End Class
