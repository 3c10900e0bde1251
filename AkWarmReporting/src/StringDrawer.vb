''' <summary>
''' Draws strings on a Graphics at a movable cursor, tracking the current font, brush, alignment and
''' line spacing so callers can lay text out in columns and lines. Each Draw writes at CurX and
''' CurY, moves CurX right by the drawn width when alignment is Near, and steps CurY down a line
''' when AutoIncrementLine is on. A style change derives a new font from the current one and
''' disposes only fonts this class created. Numbers are formatted with the NumFormat pattern before
''' drawing.
''' </summary>
Public Class StringDrawer

    Private mG As Graphics
    Private mCurFont As Font
    ''' <summary>
    ''' Height of "X" in the current font, measured again each time CurFont is set; every line
    ''' advance is based on it.
    ''' </summary>
    Private mFontHeight As Single
    Private mCurBrush As SolidBrush = Brushes.Black
    Private mSF As New StringFormat
    Private mCurX As Single = 0.0!
    Private mCurY As Single = 0.0!
    Private mAutoIncrementLine As Boolean = False
    Private mLineSpacing As Single = 1.0!
    ' True when mCurFont was created by this class from a style change and may be disposed here.
    Private mOwnsCurFont As Boolean = False

    Public Sub New(ByVal g As Graphics, ByVal initialFont As Font)
        mG = g
        Me.CurFont = initialFont
        mSF.Alignment = StringAlignment.Near
    End Sub
    Public ReadOnly Property FontHeight() As Single
        Get
            Return mFontHeight
        End Get
    End Property
    Public Property CurFont() As Font
        Get
            Return mCurFont
        End Get
        Set(ByVal Value As Font)
            mCurFont = Value
            ' A font set from outside is not owned here, so it is never disposed by this class.
            mOwnsCurFont = False
            mFontHeight = mG.MeasurePageString("X", CurFont).Height
        End Set
    End Property
    Public Property CurBrush() As SolidBrush
        Get
            Return mCurBrush
        End Get
        Set(ByVal Value As SolidBrush)
            mCurBrush = Value
        End Set
    End Property
    Public Property Alignment() As StringAlignment
        Get
            Return mSF.Alignment
        End Get
        Set(ByVal Value As StringAlignment)
            mSF.Alignment = Value
        End Set
    End Property
    Public Sub ChangeFontStyle(ByVal style As FontStyle)
        ApplyFontStyle(style)
    End Sub
    Private Sub ApplyFontStyle(ByVal style As FontStyle)
        ' An unchanged style needs no new font.
        If mCurFont.Style = style Then Exit Sub
        Dim oldFont As Font = mCurFont
        Dim oldOwned As Boolean = mOwnsCurFont
        Me.CurFont = New Font(oldFont, style)
        mOwnsCurFont = True
        ' The previous font is disposed only when this class created it, so a font passed in by a
        ' caller stays usable.
        If oldOwned Then oldFont.Dispose()
    End Sub
    Public Property CurX() As Single
        Get
            Return mCurX
        End Get
        Set(ByVal Value As Single)
            mCurX = Value
        End Set
    End Property
    Public Property CurY() As Single
        Get
            Return mCurY
        End Get
        Set(ByVal Value As Single)
            mCurY = Value
        End Set
    End Property
    Public Sub IncrementLine(ByVal Optional LineCount As Single = 1.0!)
        ' The advance is font height times spacing times count, for example height 0.2 with
        ' spacing 1.5 and 2 lines moves down 0.6.
        CurY += mFontHeight * LineSpacing * LineCount
    End Sub
    Public Property AutoIncrementLine() As Boolean
        Get
            Return mAutoIncrementLine
        End Get
        Set(ByVal Value As Boolean)
            mAutoIncrementLine = Value
        End Set
    End Property
    Public Property LineSpacing() As Single
        Get
            Return mLineSpacing
        End Get
        Set(ByVal Value As Single)
            mLineSpacing = Value
        End Set
    End Property
    Public Sub Draw(ByVal s As String, ByVal NewStyle As FontStyle)
        ApplyFontStyle(NewStyle)
        Me.Draw(s)
    End Sub
    Public Sub Draw(ByVal s As String)
        mG.DrawPageString(s, CurFont, Me.CurBrush, Me.CurX, Me.CurY, mSF)
        ' Only left-aligned text moves the cursor; with Center or Far alignment the X position
        ' acts as an anchor and stays where it is.
        If Me.Alignment = StringAlignment.Near Then
            Me.CurX += mG.MeasurePageString(s, CurFont).Width
        End If
        If Me.AutoIncrementLine Then
            IncrementLine()
        End If
    End Sub
    Public Sub Draw(ByVal s As String, ByVal MoveToX As Single)
        Me.CurX = MoveToX
        Me.Draw(s)
    End Sub
    Public Sub Draw(ByVal s As String, ByVal NewStyle As FontStyle, ByVal MoveToX As Single)
        CurX = MoveToX
        Me.Draw(s, NewStyle)
    End Sub
    Private mNumFormat As String = ""
    Public Property NumFormat() As String
        Get
            Return mNumFormat
        End Get
        Set(value As String)
            mNumFormat = value
        End Set
    End Property
    Public Sub DrawNum(ByVal value As Double, ByVal MoveToX As Single)
        ' Every number drawn this way uses the same NumFormat pattern, so a column of values is
        ' formatted alike.
        Dim s As String = Format(value, Me.NumFormat)
        Me.Draw(s, MoveToX)
    End Sub

    Public Shared Sub AddToString(ByVal NewLine As String, ByRef s As String)
        ' Blank or whitespace-only lines are skipped; any other line is appended after a newline,
        ' so appending to an empty string leaves a leading newline.
        If NewLine.Trim.Length = 0 Then Exit Sub
        s &= vbNewLine & NewLine
    End Sub

End Class
