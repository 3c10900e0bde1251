Imports System.Drawing.Drawing2D

''' <summary>
''' Text on pages drawn in inches. Mono's drawing library places and measures text in the
''' surface's own units (pixels on a picture or preview, points on paper) whatever the page unit,
''' sizes fonts as if there were 96 of those units an inch, and loses text drawn into rectangles
''' given in inches. So on an inch page the text is drawn and measured in the surface's units at
''' the place the inches name.
''' </summary>
Public Module PageText

    Private ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    ''' <summary>
    ''' The page being printed on paper, set by PrintableReport; under Mono it is laid out in points.
    ''' </summary>
    Friend PaperPage As Graphics

    ''' <summary>
    ''' On an inch page, sets the page unit to the surface's own and returns how many of them make
    ''' an inch, with the font sized for them; on other pages returns 1 and leaves both as they are.
    ''' </summary>
    Private Function ToSurfaceUnits(ByVal g As Graphics, ByRef font As Font) As Single
        If g.PageUnit <> GraphicsUnit.Inch Then Return 1
        Dim onPaper As Boolean = OnMono AndAlso g Is PaperPage
        Dim perInch As Single = If(onPaper, 72, g.DpiX)
        If OnMono AndAlso perInch <> 96 Then font = New Font(font.FontFamily, font.SizeInPoints * perInch / 96, font.Style, GraphicsUnit.Point)
        Dim k As Single = g.PageScale * perInch
        g.PageUnit = If(onPaper, GraphicsUnit.Point, GraphicsUnit.Pixel)
        g.PageScale = 1
        Return k
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Sub DrawPageString(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single, Optional ByVal format As StringFormat = Nothing)
        g.DrawPageString(s, font, brush, New RectangleF(x, y, 0, 0), format)
    End Sub

    ''' <summary>
    ''' A rectangle of no size places the text at its corner without wrapping, as DrawString at a
    ''' point does.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Sub DrawPageString(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal layout As RectangleF, Optional ByVal format As StringFormat = Nothing)
        Dim state As GraphicsState = g.Save()
        ' The world transform keeps its rotation; its shift is turned into the surface's units.
        Dim m() As Single = g.Transform.Elements
        Dim k As Single = ToSurfaceUnits(g, font)
        g.Transform = New Matrix(m(0), m(1), m(2), m(3), m(4) * k, m(5) * k)
        g.DrawString(s, font, brush, New RectangleF(layout.X * k, layout.Y * k, layout.Width * k, layout.Height * k), format)
        g.Restore(state)
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Function MeasurePageString(ByVal g As Graphics, ByVal s As String, ByVal font As Font, Optional ByVal layoutArea As SizeF = Nothing, Optional ByVal format As StringFormat = Nothing) As SizeF
        Dim state As GraphicsState = g.Save()
        Dim k As Single = ToSurfaceUnits(g, font)
        Dim size As SizeF = g.MeasureString(s, font, New SizeF(layoutArea.Width * k, layoutArea.Height * k), format)
        g.Restore(state)
        Return New SizeF(size.Width / k, size.Height / k)
    End Function

End Module
