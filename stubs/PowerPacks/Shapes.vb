' Stand-in for Microsoft.VisualBasic.PowerPacks (not available here): ShapeContainer and LineShape,
' with only the members AreaCalculator2 uses. The container draws its lines and passes mouse
' clicks, double clicks and focus to the line under the pointer.
Imports System.Drawing.Drawing2D

''' <summary>
''' Holds a list of line shapes, paints each in list order, and passes mouse down, double click and
''' focus changes to the topmost line within its hit distance, tracking the focused line in
''' _Focused. LineShape's Parent setter keeps that list in step. LineShape's MouseDown coordinates
''' are relative to the top left of the line's bounding box. SelectionColor is stored, but no code
''' here draws with it or marks the focused line.
''' </summary>
Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As New List(Of LineShape)
    Private _Focused As LineShape

    Public Sub New()
        Dock = DockStyle.Fill
        DoubleBuffered = True
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        For Each line In Shapes
            Using p As New Pen(line.BorderColor, line.BorderWidth)
                p.DashStyle = line.BorderStyle
                e.Graphics.DrawLine(p, line.StartPoint, line.EndPoint)
            End Using
        Next
    End Sub

    ''' <summary>The topmost line within a few pixels of the point, or Nothing.</summary>
    Public Function LineAt(pt As Point) As LineShape
        For i = Shapes.Count - 1 To 0 Step -1
            If Shapes(i).HitTest(pt) Then Return Shapes(i)
        Next
        Return Nothing
    End Function

    Friend Sub FocusLine(line As LineShape)
        If line Is _Focused Then Return
        Dim old = _Focused
        _Focused = line
        If old IsNot Nothing Then old.RaiseLostFocus()
        If line IsNot Nothing Then line.RaiseGotFocus()
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim line = LineAt(e.Location)
        Cursor = If(line Is Nothing, Cursors.Default, line.Cursor)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Dim line = LineAt(e.Location)
        If line IsNot Nothing Then
            FocusLine(line)
            line.RaiseMouseDown(New MouseEventArgs(e.Button, e.Clicks, e.X - Math.Min(line.X1, line.X2), e.Y - Math.Min(line.Y1, line.Y2), e.Delta))
        End If
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        Dim line = LineAt(e.Location)
        If line IsNot Nothing Then line.RaiseDoubleClick()
    End Sub
End Class

Public Class LineShape
    Public Event DoubleClick As EventHandler
    Public Event GotFocus As EventHandler
    Public Event LostFocus As EventHandler
    Public Event MouseDown As MouseEventHandler

    Public Property Name As String = ""
    Public Property Tag As Object
    Public Property Cursor As Cursor = Cursors.Default
    Public Property SelectionColor As Color = SystemColors.Highlight
    Public Property BorderWidth As Integer = 1
    Public Property BorderStyle As DashStyle = DashStyle.Solid
    Public Property StartPoint As Point
    Public Property EndPoint As Point

    Private _BorderColor As Color = SystemColors.ControlText
    Public Property BorderColor As Color
        Get
            Return _BorderColor
        End Get
        Set(value As Color)
            _BorderColor = value
            If _Parent IsNot Nothing Then _Parent.Invalidate()
        End Set
    End Property

    Private _Parent As ShapeContainer
    Public Property Parent As ShapeContainer
        Get
            Return _Parent
        End Get
        Set(value As ShapeContainer)
            If _Parent IsNot Nothing Then _Parent.Shapes.Remove(Me)
            _Parent = value
            If value IsNot Nothing Then value.Shapes.Add(Me) : value.Invalidate()
        End Set
    End Property

    Public ReadOnly Property X1 As Integer
        Get
            Return StartPoint.X
        End Get
    End Property
    Public ReadOnly Property Y1 As Integer
        Get
            Return StartPoint.Y
        End Get
    End Property
    Public ReadOnly Property X2 As Integer
        Get
            Return EndPoint.X
        End Get
    End Property
    Public ReadOnly Property Y2 As Integer
        Get
            Return EndPoint.Y
        End Get
    End Property

    Public Function Focus() As Boolean
        If _Parent Is Nothing Then Return False
        _Parent.FocusLine(Me)
        Return True
    End Function

    ''' <summary>True when the point lies within the line's width plus 3 pixels of the segment.</summary>
    Public Function HitTest(pt As Point) As Boolean
        Dim dx As Double = X2 - X1, dy As Double = Y2 - Y1
        Dim len2 = dx * dx + dy * dy
        Dim t As Double = If(len2 = 0, 0, Math.Max(0, Math.Min(1, ((pt.X - X1) * dx + (pt.Y - Y1) * dy) / len2)))
        Dim cx = X1 + t * dx, cy = Y1 + t * dy
        Return Math.Sqrt((pt.X - cx) ^ 2 + (pt.Y - cy) ^ 2) <= BorderWidth / 2 + 3
    End Function

    Friend Sub RaiseDoubleClick()
        RaiseEvent DoubleClick(Me, EventArgs.Empty)
    End Sub
    Friend Sub RaiseGotFocus()
        RaiseEvent GotFocus(Me, EventArgs.Empty)
    End Sub
    Friend Sub RaiseLostFocus()
        RaiseEvent LostFocus(Me, EventArgs.Empty)
    End Sub
    Friend Sub RaiseMouseDown(e As MouseEventArgs)
        RaiseEvent MouseDown(Me, e)
    End Sub
End Class
