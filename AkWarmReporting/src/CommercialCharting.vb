Imports System.Windows.Forms.DataVisualization.Charting
Imports AkWarmCalc

''' <summary>
''' A column or pie chart that paints itself with GDI+, so it draws the same on screen, in an image
''' and under runtimes whose charting control draws nothing. It is a Chart, so screens place it
''' like one. Columns of several series stand side by side in each category.
''' </summary>
Public Class ReportChart
    Inherits Chart

    Public Enum ChartKind
        Column
        Pie
    End Enum

    ''' <summary>
    ''' Series (or pie slices) take their color by index modulo 10, so an eleventh series reuses the
    ''' first color.
    ''' </summary>
    Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick,
        Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray, Color.Sienna, Color.OliveDrab}

    Public Property Kind As ChartKind
    Public Property ChartTitle As String = ""
    ''' <summary>
    ''' This defaults to whole dollars, so callers that chart quantities must set their own format.
    ''' </summary>
    Public Property ValueFormat As String = "$#,##0"
    Public ReadOnly Property Categories As New List(Of String)
    Public ReadOnly Property SeriesNames As New List(Of String)
    ''' <summary>
    ''' One list of values a series, in category order.
    ''' </summary>
    Public ReadOnly Property Values As New List(Of List(Of Single))

    ''' <summary>
    ''' Nothing is drawn here. The size set here is the area that DrawChart fills later, on paint or
    ''' in ToBitmap.
    ''' </summary>
    Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal title As String, ByVal kind As ChartKind)
        Me.Size = New Size(width, height)
        ChartTitle = title
        Me.Kind = kind
        BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The values are copied at once, so a lazy query is run now. Each series needs a value for
    ''' every category, because the drawing looks them up by category index.
    ''' </summary>
    Public Sub AddSeries(ByVal name As String, ByVal seriesValues As IEnumerable(Of Single))
        SeriesNames.Add(name)
        Values.Add(seriesValues.ToList())
    End Sub

    ''' <summary>
    ''' The base painting is not called, so only what DrawChart draws appears on screen.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        DrawChart(e.Graphics)
    End Sub

    Public Function ToBitmap() As Bitmap
        ' The size is held at 1 or more, because a Bitmap cannot be created with a zero width or
        ' height.
        Dim bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
        Using g As Graphics = Graphics.FromImage(bmp)
            DrawChart(g)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Draws the chart in pixels over the control's size.
    ''' </summary>
    Public Sub DrawChart(ByVal g As Graphics)
        ' The surface is cleared first because a new bitmap starts out transparent.
        g.Clear(Color.White)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using titleFont As New Font("Arial", 10, FontStyle.Bold), fnt As New Font("Arial", 8)
            Dim sfCenter As New StringFormat With {.Alignment = StringAlignment.Center}
            g.DrawString(ChartTitle, titleFont, Brushes.Black, New RectangleF(0, 4, Width, 40), sfCenter)
            ' Content starts 8 pixels below the title's measured height, which allows for the
            ' title wrapping to the chart's width.
            Dim top As Single = 8 + g.MeasureString(ChartTitle, titleFont, Width).Height
            ' With no categories or no series, this early return keeps DrawColumns from dividing
            ' by zero and DrawPie from reading a missing first series.
            If Categories.Count = 0 OrElse Values.Count = 0 Then
                g.DrawString("No data", fnt, Brushes.Gray, Width / 2.0F, top + 20, sfCenter)
                Return
            End If
            If Kind = ChartKind.Pie Then
                DrawPie(g, fnt, top)
            Else
                DrawColumns(g, fnt, top)
            End If
        End Using
    End Sub

    Private Sub DrawPie(ByVal g As Graphics, ByVal fnt As Font, ByVal top As Single)
        ' A pie chart uses only the first series.
        Dim vals As List(Of Single) = Values(0)
        ' Only positive values count toward the total. A zero or negative category gets no slice
        ' but is still listed in the legend.
        Dim total As Single = vals.Where(Function(v) v > 0).Sum()
        Dim legendHeight As Single = Categories.Count * (fnt.GetHeight(g) + 2)
        ' The diameter fits the width less 20 and the height left after the title, the legend and
        ' a 10 pixel gap, with a floor of 10. For example, a 400x300 chart with top 24 and an 80
        ' pixel legend gives min(380, 186) = 186.
        Dim d As Single = Math.Max(10, Math.Min(Width - 20, Height - top - legendHeight - 10))
        Dim rect As New RectangleF((Width - d) / 2, top, d, d)
        ' Starting at -90 degrees puts the first slice at twelve o'clock, and the slices follow
        ' clockwise.
        Dim start As Single = -90
        Dim y As Single = top + d + 6
        For i As Integer = 0 To Categories.Count - 1
            Using b As New SolidBrush(Palette(i Mod Palette.Length))
                If total > 0 AndAlso vals(i) > 0 Then
                    ' For example, values 30 and 10 (total 40) sweep 270 and 90 degrees.
                    Dim sweep As Single = 360 * vals(i) / total
                    g.FillPie(b, rect.X, rect.Y, rect.Width, rect.Height, start, sweep)
                    start += sweep
                End If
                g.FillRectangle(b, 6, y + 2, 8, 8)
            End Using
            ' The percent format multiplies by 100, so 0.75 shows as " (75%)". Negative values
            ' show 0%, and with no positive total no percent is shown.
            Dim pct As String = If(total > 0, (Math.Max(0, vals(i)) / total).ToString(" (0%)"), "")
            g.DrawString(Categories(i) & ": " & Format(vals(i), ValueFormat) & pct, fnt, Brushes.Black, 18, y)
            y += fnt.GetHeight(g) + 2
        Next
    End Sub

    Private Sub DrawColumns(ByVal g As Graphics, ByVal fnt As Font, ByVal top As Single)
        Dim lineH As Single = fnt.GetHeight(g)
        Dim legendH As Single = If(SeriesNames.Count > 1, lineH + 4, 0)
        ' The scale top is at least 1, which avoids dividing by zero when all values are zero or
        ' negative.
        Dim maxV As Single = Math.Max(1, Values.SelectMany(Function(s) s).DefaultIfEmpty(0).Max())
        ' The value axis is as wide as the text of its top label, plus 4 pixels.
        Dim axisW As Single = g.MeasureString(Format(maxV, ValueFormat), fnt).Width + 4
        ' Category names stand under the columns, turned when they are too long for their slot.
        Dim slot As Single = (Width - axisW - 8) / Categories.Count
        ' This first holds the widest category name. If that is wider than its slot, the name is
        ' turned and its length becomes the label height; otherwise one line is enough. Either way
        ' it is capped at half the height below the title.
        Dim labelH As Single = Categories.Max(Function(c) g.MeasureString(c, fnt).Width)
        Dim turned As Boolean = labelH > slot
        If Not turned Then labelH = lineH
        labelH = Math.Min(labelH, (Height - top) / 2)
        ' The column baseline leaves room beneath it for the legend, the labels and a 6 pixel gap.
        Dim bottom As Single = Height - legendH - labelH - 6
        ' One text line is kept above the tallest column for the top axis label.
        Dim plotH As Single = Math.Max(1, bottom - top - lineH)
        Dim pen As New Pen(Color.Gray)
        g.DrawLine(pen, axisW, bottom, Width - 4, bottom)
        g.DrawLine(pen, axisW, bottom, axisW, bottom - plotH)
        g.DrawString(Format(maxV, ValueFormat), fnt, Brushes.Black, 0, bottom - plotH - lineH / 2)
        g.DrawString(Format(0, ValueFormat), fnt, Brushes.Black, 0, bottom - lineH / 2)
        ' The bars fill 80% of each slot, leaving 10% on each side. A 100 pixel slot with two
        ' series gives two 40 pixel bars starting 10 pixels in.
        Dim barW As Single = slot * 0.8F / Values.Count
        For c As Integer = 0 To Categories.Count - 1
            Dim x0 As Single = axisW + c * slot + slot * 0.1F
            For s As Integer = 0 To Values.Count - 1
                ' Negative values are drawn with zero height.
                Dim h As Single = plotH * Math.Max(0, Values(s)(c)) / maxV
                Using b As New SolidBrush(Palette(s Mod Palette.Length))
                    g.FillRectangle(b, x0 + s * barW, bottom - h, barW, h)
                End Using
            Next
            ' This is the middle of the bar group, 10% plus 40% of the slot from the slot's left
            ' edge.
            Dim cx As Single = x0 + slot * 0.4F
            If turned Then
                ' Turning by 90 degrees about a point just under the bars makes the name run
                ' downward. Restore undoes the transform before the next label is drawn.
                Dim state As Drawing2D.GraphicsState = g.Save()
                g.TranslateTransform(cx, bottom + 2)
                g.RotateTransform(90)
                g.DrawString(Categories(c), fnt, Brushes.Black, New RectangleF(0, -lineH / 2, labelH, lineH))
                g.Restore(state)
            Else
                g.DrawString(Categories(c), fnt, Brushes.Black, cx, bottom + 2, New StringFormat With {.Alignment = StringAlignment.Center})
            End If
        Next
        ' The legend is drawn only for two or more series, matching the space reserved for it in
        ' legendH.
        If SeriesNames.Count > 1 Then
            Dim x As Single = axisW
            For s As Integer = 0 To SeriesNames.Count - 1
                Using b As New SolidBrush(Palette(s Mod Palette.Length))
                    g.FillRectangle(b, x, Height - lineH - 2, 8, 8)
                End Using
                g.DrawString(SeriesNames(s), fnt, Brushes.Black, x + 10, Height - lineH - 4)
                ' The next entry starts after the 8 pixel swatch, a gap and this name's text.
                x += 18 + g.MeasureString(SeriesNames(s), fnt).Width
            Next
        End If
    End Sub

End Class

''' <summary>
''' The cost charts of a calculated building: existing costs, beside the retrofit's when the
''' improvements have been analyzed. Charts saved as images for a report are removed by
''' CleanChartingImages.
''' </summary>
Public Class CommercialCharting

    Private ReadOnly mProj As ProjectComm
    ''' <summary>
    ''' Paths of the images saved by GetImagePathFromChart, kept until CleanChartingImages deletes
    ''' them.
    ''' </summary>
    Private ReadOnly mImageFiles As New List(Of String)

    Public Sub New(ByVal proj As ProjectComm)
        mProj = proj
    End Sub

    ''' <summary>
    ''' This is read from the calculator on every access rather than stored.
    ''' </summary>
    Private ReadOnly Property Existing As BuildingEnergyUse
        Get
            Return mProj.EnergyCalculator.FuelSummary
        End Get
    End Property

    ''' <summary>
    ''' Nothing when the improvements have not been analyzed.
    ''' </summary>
    Private ReadOnly Property Retrofit As BuildingEnergyUse
        Get
            ' No analyzer, or an analyzer with no improved calculation, means there is no retrofit
            ' series to draw.
            If mProj.ImprovementAnalyzer Is Nothing OrElse mProj.ImprovementAnalyzer.ImprovedCalc Is Nothing Then Return Nothing
            Return mProj.ImprovementAnalyzer.ImprovedCalc.FuelSummary
        End Get
    End Property

    Public Function GetAnnualCostByEndUseChart(ByVal width As Integer, ByVal height As Integer) As Chart
        Dim chart As New ReportChart(width, height, "Annual Energy Costs by End Use", ReportChart.ChartKind.Column)
        Dim endUses As List(Of EnergyCalcComm.EndUses) = Existing.EndUsesPresent()
        ' An end use is dropped only when it costs nothing both before and after the retrofit, or
        ' before it when there is no retrofit.
        endUses.RemoveAll(Function(u) Existing.AnnualEnergyCost(u) = 0 AndAlso (Retrofit Is Nothing OrElse Retrofit.AnnualEnergyCost(u) = 0))
        chart.Categories.AddRange(endUses.Select(Function(u) DataAttributes.Utilities.GetEnumDescription(u).Replace("_", " ")))
        chart.AddSeries("Existing", endUses.Select(Function(u) Existing.AnnualEnergyCost(u)))
        If Retrofit IsNot Nothing Then chart.AddSeries("Retrofit", endUses.Select(Function(u) Retrofit.AnnualEnergyCost(u)))
        Return chart
    End Function

    Public Function GetAnnualCostByFuelTypeChart(ByVal width As Integer, ByVal height As Integer) As Chart
        Dim chart As New ReportChart(width, height, "Annual Energy Costs by Fuel", ReportChart.ChartKind.Column)
        Dim fuels As List(Of EnergyUtil.FuelType) = Existing.FuelsPresent()
        ' Union keeps the existing fuels in order and appends any fuel found only in the retrofit,
        ' without duplicates.
        If Retrofit IsNot Nothing Then fuels = fuels.Union(Retrofit.FuelsPresent()).ToList()
        chart.Categories.AddRange(fuels.Select(Function(f) EnergyUtil.FuelData(f).Name))
        chart.AddSeries("Existing", fuels.Select(Function(f) Existing.AnnualEnergyCost(f)))
        If Retrofit IsNot Nothing Then chart.AddSeries("Retrofit", fuels.Select(Function(f) Retrofit.AnnualEnergyCost(f)))
        Return chart
    End Function

    ''' <summary>
    ''' Space heating cost split by the building components that lose the heat.
    ''' </summary>
    Public Function GeSpaceHeatingCostByComponent(ByVal width As Integer, ByVal height As Integer) As Chart
        Dim chart As New ReportChart(width, height, "Annual Space Heating Cost by Component", ReportChart.ChartKind.Column)
        ' These six names must stay in the same order as the six values the parts function
        ' returns.
        chart.Categories.AddRange({"Floor", "Wall/Door", "Window", "Ceiling", "Air", "Heating System"})
        Dim parts = Function(c As SummaryByLoss) New Single() {c.Floor, c.WallDoor, c.Window, c.Ceiling, c.Air, c.HeatingSystem}
        chart.AddSeries("Existing", parts(mProj.Bldg.EnrgResults.CostByComponent))
        ' The retrofit series needs both the improved calculation and its results.
        If Retrofit IsNot Nothing AndAlso mProj.Bldg.ImpResults.AllEnrgResults IsNot Nothing Then
            chart.AddSeries("Retrofit", parts(mProj.Bldg.ImpResults.AllEnrgResults.CostByComponent))
        End If
        Return chart
    End Function

    ''' <summary>
    ''' Saves the chart as a PNG in the temporary folder and returns the file's path.
    ''' </summary>
    Public Function GetImagePathFromChart(ByVal chart As Chart) As String
        ' A GUID in the name keeps each saved chart's file distinct within the shared temporary
        ' folder.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "AkWarmChart_" & Guid.NewGuid().ToString("N") & ".png")
        ' Only a ReportChart can be saved; any other Chart fails this cast.
        Using bmp As Bitmap = CType(chart, ReportChart).ToBitmap()
            bmp.Save(path, Imaging.ImageFormat.Png)
        End Using
        mImageFiles.Add(path)
        Return path
    End Function

    Public Sub CleanChartingImages()
        For Each f As String In mImageFiles
            ' A file that cannot be deleted is left behind. The list is still cleared, so no later
            ' call tries it again.
            Try
                IO.File.Delete(f)
            Catch ex As Exception
            End Try
        Next
        mImageFiles.Clear()
    End Sub

End Class
