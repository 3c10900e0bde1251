''' <summary>
''' Holds one series of a BarGraph: its values, bar size, colours and value-label format. It draws
''' its own bars, value labels and legend entry in whatever units BarGraph has set. BarGraph calls
''' MaxValueLabelWidth to reserve space, then DrawBar once per category, then DrawLegend twice,
''' first only to measure and then to draw.
''' </summary>
Public Class BarGraphSeries

    Private Const LBL_MARGIN As Single = 0.05F 'Gap between bar end and value label.

    Private mName As String = ""

    Public Property Name As String
        Get
            Return mName
        End Get
        Set(value As String)
            mName = value
        End Set
    End Property

    Private mValues As New List(Of Single)

    Public Property Values As List(Of Single)
        Get
            Return mValues
        End Get
        Set(ByVal value As List(Of Single))
            mValues = value
        End Set
    End Property

    Private mBarHeight As Single = 0.17F 'Height of bars.

    Public Property BarHeight As Single
        Get
            Return mBarHeight
        End Get
        Set(ByVal value As Single)
            mBarHeight = value
        End Set
    End Property

    Private mBarBrush As Brush = New SolidBrush(Color.LightGray)

    Public Property BarBrush As Brush
        Get
            Return mBarBrush
        End Get
        Set(ByVal value As Brush)
            mBarBrush = value
        End Set
    End Property

    Private mBarNegativeBrush As Brush = New SolidBrush(SOLNORIA_Style_Defaults.AHFCgreen)

    Public Property BarNegativeBrush As Brush
        Get
            Return mBarNegativeBrush
        End Get
        Set(ByVal value As Brush)
            mBarNegativeBrush = value
        End Set
    End Property

    Private mNegativeBarsToLeft As Boolean = False

    Public Property NegativeBarsToLeft As Boolean
        Get
            Return mNegativeBarsToLeft
        End Get
        Set(ByVal value As Boolean)
            mNegativeBarsToLeft = value
        End Set
    End Property

    Private mBarBorderColor As Color = Color.Black

    Public Property BarBorderColor As Color
        Get
            Return mBarBorderColor
        End Get
        Set(ByVal value As Color)
            mBarBorderColor = value
        End Set
    End Property

    Private mShowValueLabels As Boolean = True

    Public Property ShowValueLabels As Boolean
        Get
            Return mShowValueLabels
        End Get
        Set(ByVal value As Boolean)
            mShowValueLabels = value
        End Set
    End Property

    Private mValueLabelFormat As String = "{0}"

    Public Property ValueLabelFormat As String
        Get
            Return mValueLabelFormat
        End Get
        Set(ByVal value As String)
            mValueLabelFormat = value
        End Set
    End Property

    Private mValueLabelFont As New Font("Arial", 0.13F, FontStyle.Regular, GraphicsUnit.Inch)
    Public Property ValueLabelFont As Font
        Get
            Return mValueLabelFont
        End Get
        Set(ByVal value As Font)
            mValueLabelFont = value
        End Set
    End Property

    Private Const PEN_WIDTH As Single = 0.015F 'pen width for drawing bar outline.

    ''' <summary>
    ''' Returns the widest value label as ValueLabelFormat renders it, plus the margin. It returns 0
    ''' when labels are hidden, so BarGraph reserves no space for them.
    ''' </summary>
    Public Function MaxValueLabelWidth(ByVal G As Graphics) As Single
        If ShowValueLabels Then
            Dim maxWidth As Single = 0.0
            For Each v As Single In Values
                Dim s As String = String.Format(ValueLabelFormat, v)
                Dim sz As SizeF = G.MeasurePageString(s, ValueLabelFont)
                If sz.Width > maxWidth Then maxWidth = sz.Width
            Next
            MaxValueLabelWidth = maxWidth + LBL_MARGIN
        Else
            MaxValueLabelWidth = 0
        End If
    End Function

    Public Sub DrawBar(ByVal G As Graphics, ByVal v As Single, ByVal scaleMult As Single, ByVal xPos As Single, ByVal yPos As Single)
        'Draw the bar.
        Dim w As Single = scaleMult * v
        If w >= 0 Then
            G.FillRectangle(BarBrush, xPos, yPos, w, BarHeight)
        Else
            ' Negative bars use BarNegativeBrush. They either extend left from xPos + w or are
            ' flipped to extend right like positive ones.
            If NegativeBarsToLeft Then
                G.FillRectangle(BarNegativeBrush, xPos + w, yPos, -w, BarHeight)
            Else
                ' After this flip w is non-negative, so the outline and label below treat the bar
                ' as positive; only the leftward case keeps w negative.
                w = -1 * w
                G.FillRectangle(BarNegativeBrush, xPos, yPos, w, BarHeight)
            End If
        End If

        'Draw the outline.
        Using pBar As New Pen(BarBorderColor, PEN_WIDTH)
            ' The outline traces the same rectangle as the fill, and takes the leftward branch
            ' only when w stayed negative.
            If w >= 0 Then
                G.DrawRectangle(pBar, xPos, yPos, w, BarHeight)
            Else
                G.DrawRectangle(pBar, xPos + w, yPos, -w, BarHeight)
            End If
        End Using

        If ShowValueLabels Then
            ' The height of a capital letter is used to centre the label vertically on the bar.
            Dim v_height As Single = G.MeasurePageString("X", ValueLabelFont).Height
            ' The label shows the original signed value and starts LBL_MARGIN past the bar end, or
            ' past xPos for a leftward bar.
            G.DrawPageString(String.Format(ValueLabelFormat, v),
                         ValueLabelFont, Brushes.Black,
                         xPos + Math.Max(w, 0) + LBL_MARGIN, yPos + (BarHeight - v_height) / 2)
        End If
    End Sub

    Public Function DrawLegend(ByVal G As Graphics, ByVal xPos As Single, ByVal yPos As Single, Optional ByVal MeasureOnly As Boolean = False) As Single
        'The legend consists of a swatch followed by a series description.
        Dim CaptionFont As New Font(ValueLabelFont.FontFamily, BarHeight * 0.8F, FontStyle.Regular, GraphicsUnit.Inch)
        ' The caption font, built just above at 80 percent of BarHeight, is measured so the
        ' entry's size follows the bar height.
        Dim captionSize As SizeF = G.MeasurePageString(Name, CaptionFont)
        ' Half the caption height serves as the gap between the 0.37-inch swatch and the caption
        ' text.
        Dim LegendHgt As Single = captionSize.Height * 0.5F
        ' The width is swatch plus gap plus caption; a caption 1 inch wide and 0.2 inch high gives
        ' 0.37 + 0.1 + 1 = 1.47.
        Dim LegendWid As Single = 0.37F + LegendHgt + captionSize.Width
        ' With MeasureOnly set nothing is drawn, so BarGraph can total the widths before placing
        ' the entries.
        If Not MeasureOnly Then
            G.FillRectangle(BarBrush, xPos, yPos, 0.37F, BarHeight)
            Using pLgd As New Pen(BarBorderColor, PEN_WIDTH)
                G.DrawRectangle(pLgd, xPos, yPos, 0.37F, BarHeight)
            End Using
            G.DrawPageString(Name, CaptionFont, Brushes.Black, xPos + 0.37F + LegendHgt, yPos + (BarHeight - captionSize.Height) / 2)
        End If

        ' The caption font is made on each call and disposed here, after measuring and drawing are
        ' done.
        CaptionFont.Dispose()
        DrawLegend = LegendWid
    End Function

End Class
