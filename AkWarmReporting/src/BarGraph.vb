''' <summary>
''' Draws a horizontal grouped bar chart in inches onto a Graphics, with one group per category and
''' one bar per series in each group. Draw first measures the category labels and each series' value
''' labels, so the bars get the width left over. It then has each BarGraphSeries draw its bars and
''' legend entry at computed positions. Every series needs a value for each category index, and the
''' caller's page unit and transform are restored on exit.
''' </summary>
Public Class BarGraph

    Private mCategories As New List(Of String)
    Public Property Categories As List(Of String)
        Get
            Return mCategories
        End Get
        Set(ByVal value As List(Of String))
            mCategories = value
        End Set
    End Property

    Private mSeries As New List(Of BarGraphSeries)
    Public Property Series As List(Of BarGraphSeries)
        Get
            Return mSeries
        End Get
        Set(ByVal value As List(Of BarGraphSeries))
            mSeries = value
        End Set
    End Property

    Private mBarSpacing As Single = 0.1F
    Public Property BarSpacing As Single
        Get
            Return mBarSpacing
        End Get
        Set(ByVal value As Single)
            mBarSpacing = value
        End Set
    End Property

    Private mCategoryFont As New Font("Arial", 0.13F, FontStyle.Regular, GraphicsUnit.Inch)
    Public Property CategoryFont As Font
        Get
            Return mCategoryFont
        End Get
        Set(ByVal value As Font)
            mCategoryFont = value
        End Set
    End Property

    Private mCategoryAngle As Single = 0.0F
    Public Property CategoryAngle As Single
        Get
            Return mCategoryAngle
        End Get
        Set(ByVal value As Single)
            mCategoryAngle = value
        End Set
    End Property

    Private mDrawAxis As Boolean = False
    Public Property DrawAxis As Boolean
        Get
            Return mDrawAxis
        End Get
        Set(ByVal value As Boolean)
            mDrawAxis = value
        End Set
    End Property

    Private mDrawLegend As Boolean = False
    Public Property DrawLegend As Boolean
        Get
            Return mDrawLegend
        End Get
        Set(ByVal value As Boolean)
            mDrawLegend = value
        End Set
    End Property

    Public Sub Draw(ByVal g As Graphics, ByVal Width As Single, ByVal Xoffset As Single, ByVal Yoffset As Single)
        Dim saveunit As GraphicsUnit = g.PageUnit
        Dim savematrix As System.Drawing.Drawing2D.Matrix = g.Transform
        g.PageUnit = System.Drawing.GraphicsUnit.Inch
        g.TranslateTransform(Xoffset, Yoffset)

        'Compute total group height.
        Dim groupHeight As Single = BarSpacing
        For Each s As BarGraphSeries In Series
            groupHeight += s.BarHeight
        Next

        'Find the width of the category title area to the left of the graph.
        Dim CategoryWidth As Single = 0
        For Each c As String In Categories
            Dim csize As SizeF = g.MeasurePageString(c, CategoryFont)
            ' This is the horizontal extent of a label rotated by CategoryAngle degrees: at 0
            ' degrees it is the text width, and at 90 degrees it is half the text height.
            Dim w As Single = csize.Width * Math.Cos(CategoryAngle * Math.PI / 180) + 0.5 * csize.Height * Math.Sin(CategoryAngle * Math.PI / 180)
            If w > CategoryWidth Then CategoryWidth = w
        Next

        'Find the max width of the value label and the largest value.
        Dim ValueSpace As Single = 0
        ' Starts at the lowest Single so that any value, negative ones included, replaces it.
        Dim MaxValue As Single = Single.MinValue
        For Each s As BarGraphSeries In Series
            Dim w As Single = s.MaxValueLabelWidth(g)
            If w > ValueSpace Then ValueSpace = w
            Dim m As Single = s.Values.Max
            If m > MaxValue Then MaxValue = m
        Next

        'Determine value scale factor.
        Dim ScaleMult As Single = (Width - CategoryWidth - ValueSpace - 0.05F) / MaxValue
        Dim x As Single = CategoryWidth + 0.05F

        'Draw series bars.
        Dim y As Single = BarSpacing / 2
        For i As Integer = 0 To Categories.Count - 1
            For Each s As BarGraphSeries In Series
                s.DrawBar(g, s.Values(i), ScaleMult, x, y)
                y += s.BarHeight
            Next
            y += BarSpacing
        Next

        'Optionally draw the axis.
        If DrawAxis Then
            Using pAxis As New Pen(Color.Black, 0.014F)
                g.DrawLine(pAxis, x, 0, x, groupHeight * Categories.Count)
            End Using
        End If

        'Draw category labels.
        Dim savematrix2 As System.Drawing.Drawing2D.Matrix = g.Transform
        Dim sf As New System.Drawing.StringFormat
        sf.Alignment = StringAlignment.Far
        sf.LineAlignment = StringAlignment.Center
        ' Labels are centred on each group; in the two-series example the first sits at 0.22, the
        ' middle of its bars (0.05 + 0.17).
        y = groupHeight / 2
        For Each c As String In Categories
            ' Far alignment makes each label end 0.05 inch left of the bars. The transform is
            ' reset after each label so the rotations do not pile up.
            g.TranslateTransform(x - 0.05F, y)
            g.RotateTransform(CategoryAngle)
            g.DrawPageString(c, CategoryFont, Brushes.Black, 0, 0, sf)
            g.Transform = savematrix2
            y += groupHeight
        Next

        'Optionally draw the series legend.
        If DrawLegend Then
            ' This first pass only measures: it adds 0.4-inch gaps between entries to each entry's
            ' width, so the row can be centred on Width below the last group.
            Dim w As Single = 0.4F * (Series.Count - 1)
            For Each s As BarGraphSeries In Series
                w += s.DrawLegend(g, 0, 0, True)
            Next
            x = (Width - w) / 2
            y = Categories.Count * groupHeight + BarSpacing
            For Each s As BarGraphSeries In Series
                x += s.DrawLegend(g, x, y) + 0.4F
            Next
        End If

        g.PageUnit = saveunit
        g.Transform = savematrix
    End Sub

End Class
