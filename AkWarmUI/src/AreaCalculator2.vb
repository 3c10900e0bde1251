' A dialog where the user builds an outline as a chain of segments and reads back its total,
' perimeter and center areas. The segment grid is bound to an AreaCalculatorShape, and changes
' reported through its ValuesChanged event drive DrawAreaShape. DrawAreaShape copies the shape's
' path and perimeter region, scales and centers them in the panel, and rebuilds the clickable
' lines and length boxes through AddClickableLines. It then paints the gray fill and vertex dots.
' Lines, boxes and menu items carry a segment index in Tag, so grid row n, segment n and line n
' are treated as the same segment.
Imports AkWarmCalc
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.PowerPacks

Public Class AreaCalculator2

#Region "Fields and Properties"

    ''' <summary>
    ''' Holds the shape's path in panel coordinates after DrawAreaShape scales and centers it;
    ''' AddClickableLines and the vertex dots read its points.
    ''' </summary>
    Private ShapeOutline As New GraphicsPath
    ''' <summary>
    ''' The perimeter region, moved by the same transforms as ShapeOutline; it is filled gray unless
    ''' only the total area is shown.
    ''' </summary>
    Private PerimRegion As New Region

    ''' <summary>
    ''' Declared WithEvents so the shape's ValuesChanged event redraws the panel; assigning a new
    ''' shape through CurrentShape moves that handler to the new object.
    ''' </summary>
    Private WithEvents mCurrentShape As New AreaCalculatorShape
    ''' <summary>
    ''' The setter calls Update on the new shape before binding it, so the grid is bound to a shape
    ''' that has already been refreshed.
    ''' </summary>
    Public Property CurrentShape() As AreaCalculatorShape
        Get
            Return mCurrentShape
        End Get
        Set(ByVal value As AreaCalculatorShape)
            mCurrentShape = value
            mCurrentShape.Update()
            DataGridViewSegments.DataSource = mCurrentShape
        End Set
    End Property

    Private mAllowInternalSegments As Boolean = True
    Public Property AllowInternalSegments() As Boolean
        Get
            Return mAllowInternalSegments
        End Get
        Set(ByVal value As Boolean)
            mAllowInternalSegments = value
            ' Toggles only the visibility of the IsInternal column that the constructor generates;
            ' the segments' existing internal flags are left unchanged.
            DataGridViewSegments.Columns("IsInternal").Visible = mAllowInternalSegments
        End Set
    End Property

    Private mDisplayOnlyTotalArea As Boolean = False
    Public Property DisplayOnlyTotalArea() As Boolean
        Get
            Return mDisplayOnlyTotalArea
        End Get
        Set(ByVal value As Boolean)
            mDisplayOnlyTotalArea = value
            ' Only the center and perimeter boxes and their labels are toggled, and the total area
            ' stays visible. DrawAreaShape also reads this flag to decide whether to fill the
            ' perimeter region.
            If mDisplayOnlyTotalArea Then
                ' Show only the total area
                Me.TextBoxCenterArea.Visible = False
                Me.TextBoxPerimeterArea.Visible = False
                Me.LabelCenterArea.Visible = False
                Me.LabelPerimeterArea.Visible = False
            Else
                Me.TextBoxCenterArea.Visible = True
                Me.TextBoxPerimeterArea.Visible = True
                Me.LabelCenterArea.Visible = True
                Me.LabelPerimeterArea.Visible = True
            End If
        End Set
    End Property

    Public Enum AreaType As Integer
        Total = 0
        Perimeter = 1
        Center = 2
    End Enum

    Private mSuspendDrawing As Boolean = False
    ''' <summary>
    ''' Setting this back to False redraws at once, so a caller can set True, make several changes,
    ''' then set False to get a single full redraw.
    ''' </summary>
    Private Property SuspendDrawing() As Boolean
        Get
            Return mSuspendDrawing
        End Get
        Set(ByVal value As Boolean)
            mSuspendDrawing = value
            If Not value Then
                DrawAreaShape()
            End If
        End Set
    End Property

#End Region

#Region "Construction and Teardown"

    Sub New()
        InitializeComponent()

        ' Columns are generated from the shape's properties, then reordered, renamed and hidden by
        ' name. This only works after the DataSource assignment below has created them.
        With DataGridViewSegments
            .AutoGenerateColumns = True
            .DataSource = CurrentShape

            ' Remove the auto-generated column
            .Columns.Remove("TurnDirection")

            ' Format the segment name column
            With .Columns("SegmentName")
                .DisplayIndex = 0
                .HeaderText = ""
                .ReadOnly = True
            End With

            ' Insert a column for the turn direction
            Dim varDirection As New DataGridViewComboBoxColumn
            varDirection.Name = "TurnDirection"
            varDirection.DataPropertyName = "TurnDirection"
            varDirection.HeaderText = "Direction"
            With varDirection
                .Items.Add("Right")
                .Items.Add("Left")
                .DisplayIndex = 1
            End With
            .Columns.Add(varDirection)

            ' Format the other columns
            With .Columns("CornerAngle")
                .DisplayIndex = 2
                .HeaderText = "Angle"
            End With

            With .Columns("SegmentLengthExpression")
                .DisplayIndex = 3
                .HeaderText = "Segment Length"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With

            With .Columns("IsInternal")
                .DisplayIndex = 4
                .HeaderText = "Internal?"
                .Visible = mAllowInternalSegments
            End With

            ' IsAutoClosure and SegmentLength stay as hidden columns so they can still be read by
            ' name, as UserDeletingRow does with IsAutoClosure.
            .Columns("IsAutoClosure").Visible = False

            .Columns("SegmentLength").Visible = False
        End With

        ' Gives the dialog a rectangle as its starting shape.
        CurrentShape.SetToRectangle()
    End Sub

#End Region

#Region "EventHandlers"

#Region "AreaCalculatorShape"

    ''' <summary>
    ''' Any change reported by the shape leads to a full redraw, which rebuilds the line controls
    ''' and refreshes the area text.
    ''' </summary>
    Private Sub CurrentShape_ValuesChanged() Handles mCurrentShape.ValuesChanged
        DrawAreaShape()
    End Sub

#End Region

#Region "Buttons"

    Private Sub ButtonRectangle_Click(sender As Object, e As EventArgs) Handles ButtonRectangle.Click
        CurrentShape.SetToRectangle()
    End Sub

    Private Sub ButtonEll_Click(sender As Object, e As EventArgs) Handles ButtonEll.Click
        CurrentShape.SetToEll()
    End Sub

    Private Sub ButtonProw_Click(sender As Object, e As EventArgs) Handles ButtonProw.Click
        CurrentShape.SetToProw()
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        CurrentShape.SetToClear()

    End Sub

#End Region

#Region "DataGridView"

    Private Sub DataGridViewSegments_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSegments.CellEndEdit
        ' Refresh the last cell to get rid of the dashed lines left from the F2 cell editing
        With Me.DataGridViewSegments
            ' Only the last row is invalidated, which is enough to clear the leftover edit outline
            ' there.
            .InvalidateRow(.RowCount - 1)
        End With
    End Sub

    Private Sub DataGridViewSegments_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSegments.CellEnter
        With Me.DataGridViewSegments.CurrentCell
            If .ColumnIndex = DataGridViewSegments.Columns("CornerAngle").Index Then
                ' Entering an angle cell that holds 180 changes it to 90, so the corner starts as
                ' a right-angle turn instead of a straight continuation.
                If .Value = 180 Then
                    .Value = 90
                End If
            End If
        End With
    End Sub

    Private Sub DataGridViewSegments_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewSegments.CurrentCellDirtyStateChanged
        'This event was handled so the combo or checkbox would respond in one click
        If TypeOf Me.DataGridViewSegments.CurrentCell Is DataGridViewCheckBoxCell _
            Or TypeOf Me.DataGridViewSegments.CurrentCell Is DataGridViewComboBoxCell Then
            ' Committing as soon as the cell becomes dirty sends a checkbox or combo change to the
            ' bound shape right away, instead of waiting for the cell to lose focus.
            Me.DataGridViewSegments.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog with a beep.
    ''' </summary>
    Private Sub DataGridViewSegments_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridViewSegments.DataError
        ' Data Entry errors...
        ' Raise a beep for missing entry...
        Beep()
    End Sub

    Private Sub DataGridViewSegments_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewSegments.MouseDown
        ' Add a context menu to a cell
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim theMenu As New ContextMenu
            Dim hti As DataGridView.HitTestInfo = Me.DataGridViewSegments.HitTest(e.X, e.Y)
            ' The menu is shown on every right click, but it only gets items when the click lands
            ' on a cell. Each item's Tag holds the row index, which the split and delete handlers
            ' use as the segment index.
            If hti.Type = DataGridViewHitTestType.Cell Then
                Dim ctxInsert As New MenuItem("Split Segment", AddressOf SplitSegment_Click)
                ctxInsert.Tag = hti.RowIndex
                theMenu.MenuItems.Add(ctxInsert)

                Dim ctxDelete As New MenuItem("Delete Segment", AddressOf DeleteSegment_Click)
                ctxDelete.Tag = hti.RowIndex
                theMenu.MenuItems.Add(ctxDelete)
            End If
            theMenu.Show(DirectCast(sender, Control), e.Location)
        End If

    End Sub

    Private Sub DataGridViewSegments_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSegments.RowEnter
        Try
            Dim aControl As Control() = PanelShape.Controls.Find("ShapeContainerCanvas", False)
            If aControl.Count > 0 Then
                ' Relies on line n in the canvas container matching grid row n. Any exception,
                ' such as a missing line at that index, is ignored, so the highlight is just
                ' skipped.
                CType(CType(aControl(0), ShapeContainer).Shapes(e.RowIndex), LineShape).BorderColor = Drawing.Color.FromKnownColor(KnownColor.Highlight)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridViewSegments_RowLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSegments.RowLeave
        Try
            Dim aControl As Control() = PanelShape.Controls.Find("ShapeContainerCanvas", False)
            If aControl.Count > 0 Then
                ' Restores the normal line color when the row is left, with the same index mapping
                ' and the same ignored exceptions as RowEnter.
                CType(CType(aControl(0), ShapeContainer).Shapes(e.RowIndex), LineShape).BorderColor = Drawing.Color.FromKnownColor(KnownColor.ControlText)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataGridViewSegments_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles DataGridViewSegments.UserDeletingRow
        ' Auto-closure rows are computed to close the shape, so they cannot be deleted.
        If e.Row.Cells("IsAutoClosure").Value = True Then
            MsgBox("You can't delete this row because it is auto-generated to make the shape closed")
            e.Cancel = True
        ElseIf (From x In mCurrentShape Where Not x.IsAutoClosure).Count = 1 Then
            Beep()
            e.Row.Cells("SegmentLengthExpression").Value = 10
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "PanelShape"

    Private Sub PanelShape_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelShape.Paint
        ' Repaints only the fill and dots from the geometry already computed. Rebuilding the
        ' controls here would cause further paints.
        DrawAreaShape(ShapeHasChanged:=False)
    End Sub

    Private Sub PanelShape_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelShape.SizeChanged
        ' A new panel size needs a new scale and offset, so the full recompute runs.
        DrawAreaShape()
    End Sub

#End Region

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs in two phases. When ShapeHasChanged is True it recomputes the panel geometry, controls
    ''' and area text. In every case it then paints the fill and dots onto the panel.
    ''' </summary>
    Private Sub DrawAreaShape(Optional ByVal ShapeHasChanged As Boolean = True)
        If SuspendDrawing Then Exit Sub

        If ShapeHasChanged Then
            ' Draw segments
            Dim shift As Double, xPoints As Double, yPoints As Double

            ' Translate...
            Dim matTranslate As New Matrix
            ' The path and region are cloned so that scaling and moving them leaves the shape's
            ' own geometry untouched.
            ShapeOutline = DirectCast(CurrentShape.Path.Clone, GraphicsPath)
            PerimRegion = CurrentShape.PerimeterRegion.Clone

            Dim boundBox As RectangleF = ShapeOutline.GetBounds
            ' Center the shape after scaling and set a comfortable fit into panel
            shift = Math.Min(PanelShape.Width / boundBox.Width, PanelShape.Height / boundBox.Height)
            If shift = 0 Then
                shift = 1
            Else
                shift *= 0.8
            End If

            matTranslate.Reset()
            matTranslate.Scale(shift, shift)
            ShapeOutline.Transform(matTranslate)
            PerimRegion.Transform(matTranslate)

            boundBox = ShapeOutline.GetBounds
            ' Right minus half the width is the horizontal center of the bounds, so this moves
            ' that center to the panel center. Continuing the example, bounds 0 to 320 in a
            ' 400-wide panel give 200 − 160 = 40.
            xPoints = PanelShape.Width / 2 - (Math.Max(boundBox.Right, boundBox.Left) - boundBox.Width / 2)
            ' Bottom minus half the height is the vertical center of the bounds. Bounds 0 to 160
            ' in a 300-high panel give 150 − 80 = 70.
            yPoints = PanelShape.Height / 2 - (Math.Max(boundBox.Top, boundBox.Bottom) - boundBox.Height / 2)
            matTranslate.Reset()
            matTranslate.Translate(xPoints, yPoints)
            ShapeOutline.Transform(matTranslate)
            PerimRegion.Transform(matTranslate)

            ' Add line shapes to the form so box lines are clickable
            If ShapeOutline.PointCount > 0 Then
                ' Controls are rebuilt only when the path has points; an empty path leaves the
                ' previous controls in place.
                AddClickableLines()
            End If
            ' The area boxes show the shape's values in their default string form.
            Me.TextBoxTotalArea.Text = CurrentShape.FullArea
            Me.TextBoxPerimeterArea.Text = CurrentShape.PerimeterArea
            Me.TextBoxCenterArea.Text = CurrentShape.CenterArea
        End If


        ' Draw the outline and points
        Dim g As Graphics = PanelShape.CreateGraphics

        ' If we are showing all areas, fill the perimeter region
        If Not DisplayOnlyTotalArea Then g.FillRegion(Brushes.LightGray, PerimRegion)

        ' Each vertex gets a 6×6 black dot centered on it. The drawing is made on the panel
        ' directly, so the Paint handler redraws it after the panel is repainted.
        If ShapeOutline.PointCount > 0 Then
            For Each thePoint As PointF In ShapeOutline.PathPoints
                Dim boundBox As New RectangleF(thePoint.X - 3, thePoint.Y - 3, 6, 6)
                g.FillEllipse(Brushes.Black, boundBox)
            Next
        End If
        g.Dispose()
    End Sub


#End Region

#Region "AddingLineShapeToForm"

    ' This routine adds clickable line shapes to the form as user inputs segments
    ' in the datagridview.

    Private Sub AddClickableLines()
        ' Fixed size for the length boxes. It is also used to center each box on its segment's
        ' midpoint and to push the box outward from there.
        Dim textSize As New Size(42, 20)
        ' Create the line shapes needed to show the dimensioning lines and values
        PanelShape.SuspendLayout()
        ' Hiding the panel while its controls are cleared and rebuilt keeps a partial set from
        ' being painted. They are disposed: under Mono a removed box that had the focus takes the
        ' next click.
        PanelShape.Visible = False
        ' Disposing a control takes it out of Controls, so repeatedly disposing index 0 removes
        ' the old container, boxes and labels until none are left.
        While PanelShape.Controls.Count > 0
            PanelShape.Controls(0).Dispose()
        End While

        ' Create the container to hold the lines
        Dim theShapeContainer As New ShapeContainer
        With theShapeContainer
            .Parent = PanelShape
            ' RowEnter and RowLeave use this name to find the container with Controls.Find.
            .Name = "ShapeContainerCanvas"
        End With

        Dim n As Short
        ' Need to loop with a counter because we want
        ' the line values to align with the segment
        ' index
        If CurrentShape.Count > 1 Then
            For n = 0 To CurrentShape.Count - 1
                ' Here we draw all lines except the last point back to the beginning point
                Dim basePoint As PointF = ShapeOutline.PathPoints(n)
                ' A vertex with NaN coordinates gets no line, length box or label.
                If Not (Single.IsNaN(basePoint.X) Or Single.IsNaN(basePoint.Y)) Then
                    Dim nextPoint As PointF
                    ' The last vertex connects back to the first, which closes the outline.
                    If n = ShapeOutline.PathPoints.Count - 1 Then
                        nextPoint = ShapeOutline.PathPoints(0)
                    Else
                        nextPoint = ShapeOutline.PathPoints(n + 1)
                    End If
                    Dim outside As New PointF
                    outside.X = basePoint.X + ((nextPoint.X - basePoint.X) / 2)
                    outside.Y = basePoint.Y + ((nextPoint.Y - basePoint.Y) / 2)
                    Dim textPoint As Point = PointFtoPoint(outside) ' Center
                    ' Moves the box's top-left corner so the box is centered on the segment
                    ' midpoint.
                    textPoint.Offset(textSize.Width / -2, textSize.Height / -2)
                    ' In VB, True converts to −1, so a segment that is not horizontal shifts the
                    ' box sideways by −(21+3) × sign(panel center − midpoint). A midpoint left of
                    ' center moves 24 pixels left, and one right of center moves 24 pixels right,
                    ' so the box always moves away from the center. Segments that are not vertical
                    ' shift by 13 pixels vertically in the same way.
                    textPoint.Offset((Not (basePoint.Y = nextPoint.Y)) * (textSize.Width / 2 + 3) * Math.Sign((PanelShape.Width / 2) - outside.X), _
                                     (Not (basePoint.X = nextPoint.X)) * (textSize.Height / 2 + 3) * Math.Sign((PanelShape.Height / 2) - outside.Y))

                    Dim shapexLine As New LineShape
                    With shapexLine
                        .Name = "Line" & n
                        .Parent = theShapeContainer
                        .StartPoint = PointFtoPoint(basePoint)
                        .EndPoint = PointFtoPoint(nextPoint)
                        .SelectionColor = Drawing.Color.FromKnownColor(KnownColor.Highlight)
                        ' The row that is current in the grid is drawn highlighted. Auto-closure
                        ' segments are drawn thin and gray, and all other segments use the normal
                        ' text color.
                        If n = DataGridViewSegments.CurrentCellAddress.Y Then
                            .BorderColor = Drawing.Color.FromKnownColor(KnownColor.Highlight)
                            .BorderWidth = 2
                        ElseIf CurrentShape(n).IsAutoClosure Then
                            .BorderColor = Drawing.Color.Gray
                            .BorderWidth = 1
                        Else
                            .BorderColor = Drawing.Color.FromKnownColor(KnownColor.ControlText)
                            .BorderWidth = 2
                        End If

                        If CurrentShape(n).IsInternal Then
                            ' Internal segments are dashed. The double-click toggle reads this
                            ' style to decide which way to switch.
                            .BorderStyle = Drawing2D.DashStyle.Dash
                        Else
                            .BorderStyle = Drawing2D.DashStyle.Solid
                        End If

                        .Cursor = Cursors.Hand
                        ' The segment index in Tag is how every line handler finds its segment and
                        ' grid row.
                        .Tag = n
                    End With

                    'Add handlers
                    AddHandler shapexLine.DoubleClick, AddressOf LineShape_DoubleClick
                    AddHandler shapexLine.GotFocus, AddressOf LineShape_GotFocus
                    AddHandler shapexLine.LostFocus, AddressOf LineShape_LostFocus
                    AddHandler shapexLine.MouseDown, AddressOf LineShape_MouseDown

                    ' Add numeric widgets to the form for dimensioning and text elements to identify
                    ' each line
                    If CheckBoxShowDimensions.Checked And CurrentShape(n).IsAutoClosure = False Then
                        Dim lineText As New NumericTextBox
                        With lineText
                            .Name = "LineText" & n
                            .Parent = PanelShape
                            .Size = textSize
                            .Location = textPoint
                            .Tag = n
                            .AllowDecimal = True
                            .AllowNegative = False
                            .Value = CurrentShape(n).SegmentLength
                            ' The box can be edited only when the segment's expression text equals
                            ' the string form of its numeric length. Otherwise it is disabled, so
                            ' that typing into the box cannot replace an expression written in
                            ' some other form.
                            If .Value.ToString = CurrentShape(n).SegmentLengthExpression Then
                                .Enabled = True
                            Else
                                .Enabled = False
                            End If
                            .FormatString = "###.###"
                            .BringToFront()
                        End With
                        AddHandler lineText.Validating, AddressOf LineText_Validating
                        AddHandler lineText.PreviewKeyDown, AddressOf LineText_PreviewKeyDown

                        ' Add a text label for the area portion of the box
                        With New Label
                            .Parent = PanelShape
                            .Text = CurrentShape(n).SegmentName & ":"
                            .TextAlign = ContentAlignment.BottomRight
                            .AutoSize = True
                            Dim lblPoint As Point = textPoint
                            ' Places the name label to the left of its box and 3 pixels lower.
                            lblPoint.Offset(-1 * .Width, 3)
                            .Location = lblPoint
                            .BringToFront()
                        End With
                    End If

                End If
            Next
        End If
        PanelShape.ResumeLayout(True)
        ' The panel is shown again only after the whole new set of controls is in place.
        PanelShape.Visible = True
    End Sub

    Private Function PointFtoPoint(ByVal thePointF As PointF) As Point
        ' A NaN point maps to the origin. Any other point is converted from Single to Integer by
        ' rounding.
        If Single.IsNaN(thePointF.X) Or Single.IsNaN(thePointF.Y) Then
            Return New Point
        Else
            Return New Point(thePointF.X, thePointF.Y)
        End If
    End Function

    ''' <summary>
    ''' The toggle is driven by the line's current dash style, and the new internal flag is written
    ''' to the segment whose index is in the line's Tag.
    ''' </summary>
    Private Sub LineShape_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        'Toggle between inside (Center area) and outside (Perimeter area)
        If Me.AllowInternalSegments Then
            With sender
                If .BorderStyle = DashStyle.Solid Then
                    .BorderStyle = DashStyle.Dash
                    CurrentShape(sender.Tag).IsInternal = True
                Else
                    .BorderStyle = DashStyle.Solid
                    CurrentShape(sender.Tag).IsInternal = False
                End If
            End With
        End If
    End Sub

    Private Sub LineShape_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Add a context menu to a line shape
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Focusing the line first runs GotFocus, which selects the matching grid row before
            ' the menu opens.
            sender.Focus()
            If Not sender.Parent.IsDisposed Then
                Dim theMenu As New ContextMenu
                Dim ctxInsert As New MenuItem("Split Segment", AddressOf SplitSegment_Click)
                ctxInsert.Tag = sender.Tag
                theMenu.MenuItems.Add(ctxInsert)

                Dim ctxDelete As New MenuItem("Delete Segment", AddressOf DeleteSegment_Click)
                ctxDelete.Tag = sender.Tag
                theMenu.MenuItems.Add(ctxDelete)

                ' Adds the click position to the smaller endpoint coordinates so the menu is
                ' placed in the container's coordinate space.
                Dim pt As New Point(e.X + Math.Min(sender.X1, sender.X2), e.Y + Math.Min(sender.Y1, sender.Y2))
                theMenu.Show(sender.Parent, pt)
            End If
        End If
    End Sub

    Private Sub SplitSegment_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A zero-length segment cannot be split, so the handler beeps instead.
        If CurrentShape(sender.Tag).SegmentLength = 0 Then
            Beep()
            Exit Sub
        End If

        ' Drawing is suspended while the segment is halved and the new one inserted, and the old
        ' controls are cleared first. Setting SuspendDrawing back to False then redraws once.
        SuspendDrawing = True
        PanelShape.Controls.Clear()

        Dim newSegment As AreaCalculatorShapeSegment
        With CurrentShape(sender.Tag)
            ' The new segment copies the turn direction and internal flag, has angle 0, and is not
            ' an auto-closure segment. For example, splitting a length of 12 gives two segments
            ' with the expression "6".
            newSegment = New AreaCalculatorShapeSegment(.TurnDirection, 0, (.SegmentLength / 2).ToString("#.###"), .IsInternal, False)
            .SegmentLengthExpression = (.SegmentLength / 2).ToString("#.###")
        End With
        ' Inserting at Tag + 1 puts the new half directly after the segment that was split.
        CurrentShape.Insert(sender.Tag + 1, newSegment)
        CurrentShape.Update()
        SuspendDrawing = False
    End Sub

    Private Sub DeleteSegment_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Deletes any segment except an auto-closure one. Unlike deleting a row in the grid, this
        ' path does not stop the last user segment from being removed.
        If Not CurrentShape(sender.Tag).IsAutoClosure Then
            CurrentShape.RemoveAt(sender.Tag)
            CurrentShape.Update()
        Else
            Beep()
        End If
    End Sub

    Private Sub LineShape_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            sender.BorderColor = Drawing.Color.FromKnownColor(KnownColor.Highlight)
            ' Moves the grid's current cell to the length cell of the line's row. Any exception,
            ' such as a row that no longer exists, is ignored.
            Me.DataGridViewSegments.CurrentCell = Me.DataGridViewSegments.Rows(sender.Tag).Cells("SegmentLengthExpression")
            Me.DataGridViewSegments.Rows(sender.Tag).Selected = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LineShape_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            sender.BorderColor = Drawing.Color.FromKnownColor(KnownColor.ControlText)
            ' Clears the row selection and the line highlight; failures are ignored the same way
            ' as in GotFocus.
            Me.DataGridViewSegments.Rows(sender.Tag).Selected = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LineText_Validating(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The expression is assigned only when it differs, so leaving an unchanged box does not
        ' rewrite it. A disabled box (a length given another way, which Mono validates too) writes
        ' nothing.
        If sender.Enabled AndAlso CurrentShape(sender.Tag).SegmentLengthExpression <> sender.value Then
            CurrentShape(sender.Tag).SegmentLengthExpression = sender.value
        End If
    End Sub

    Private Sub LineText_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        ' F8 toggles the line between internal and external when numeric widget has the focus
        If e.KeyCode = Keys.F8 Then
            Dim shapeCont As ShapeContainer = Nothing

            ' The container is found by type rather than by name. If there is more than one, the
            ' last one found is used.
            For Each aControl As Object In PanelShape.Controls
                If TypeOf aControl Is ShapeContainer Then shapeCont = DirectCast(aControl, ShapeContainer)
            Next

            If shapeCont IsNot Nothing Then
                Dim shap As LineShape = shapeCont.Shapes(sender.tag)
                ' Reuses the double-click toggle on the line with the same index as the box, so F8
                ' and a double click act the same way.
                LineShape_DoubleClick(shap, Nothing)
            End If
        End If
    End Sub

#End Region

#Region "Form Button Handlers"

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) _
        Handles OK_Button.Click
        ' Setting DialogResult before Close lets the caller tell OK from Cancel.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) _
        Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AreaCalculator2_HelpRequested(
        sender As Object,
        hlpevent As HelpEventArgs) _
        Handles Me.HelpRequested

        ' F1 and the Help button open the same help topic.
        UI_Helpers.ShowAkWarmHelp("area-calculator-3")
    End Sub

    Private Sub ButtonHelp_Click(sender As Object, e As EventArgs) _
        Handles ButtonHelp.Click

        UI_Helpers.ShowAkWarmHelp("area-calculator-3")
    End Sub


#End Region


    Private Sub CheckBoxShowDimensions_CheckedChanged(sender As Object, e As EventArgs) _
        Handles CheckBoxShowDimensions.CheckedChanged

        ' Turning dimensions on or off needs the full rebuild, because the length boxes and labels
        ' are created only in AddClickableLines.
        DrawAreaShape()
    End Sub
End Class
