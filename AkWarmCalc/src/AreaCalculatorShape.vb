' Models a closed floor outline as an editable list of turn-and-length segments, and derives from
' them a drawn path, a perimeter band and three areas. Each segment's length comes from a text
' expression that can name other segments, or their corner angles with "@". UpdateSegmentLengths
' resolves these expressions. Update then walks the segments from the origin, appends a computed
' auto-closure segment when the walk does not return home, and measures the regions. The
' ListChanged handler drives both steps on edits, while the preset builders, Clone and
' deserialization call Update themselves.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
<Serializable> Public Class AreaCalculatorShape
    Inherits BindingList(Of AreaCalculatorShapeSegment)
    Implements System.Runtime.Serialization.IDeserializationCallback

    Public Sub New()
        MyBase.New()

        'Any entries added by the default constructor
        'do not get captured by the ListChanged event.
        mPath = New Drawing2D.GraphicsPath
        mPerimeterRegion = New Region
    End Sub

    ''' <summary>
    ''' Every list change first recomputes all segment lengths, since one expression may reference
    ''' another segment. Additions only get a name and return before Update, so code that adds
    ''' segments calls Update itself. Every other change, including removals and resets, rebuilds
    ''' the outline and areas.
    ''' </summary>
    Private Sub AreaCalculatorCustomShape_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles Me.ListChanged
        Call UpdateSegmentLengths()
        If e.ListChangedType = ListChangedType.ItemAdded Then
            With Me.Item(e.NewIndex)
                'Assign a default segment name to a new segment
                If Not .IsAutoClosure And .SegmentName = AreaCalculatorShapeSegment.DefaultSegmentName Then
                    .SegmentName = NewSegmentName()
                End If
            End With
            Exit Sub
        ElseIf e.ListChangedType = ListChangedType.ItemChanged Then
            If Not e.PropertyDescriptor Is Nothing Then
                If e.PropertyDescriptor.Name = "IsAutoClosure" Then
                    With Me.Item(e.NewIndex)
                        'Assign a default segment name to a segment changing to clsoure
                        If Not .IsAutoClosure And .SegmentName = AreaCalculatorShapeSegment.AutoClosureSegmentName Then
                            .SegmentName = NewSegmentName()
                        End If
                    End With
                End If
            End If
        End If

        'update the path and area values
        Call Update()
    End Sub

    Public Event ValuesChanged()

    ''' <summary>
    ''' Returns the letter after the highest first character among named segments, starting from "A"
    ''' (character code 65), and skips placeholder names. For names A and C in either order the
    ''' result is "D", so gaps left by deletions are not reused.
    ''' </summary>
    Private Function NewSegmentName() As String
        Dim LastInt As Int16 = 65
        For Each aSegment In Me
            If aSegment.SegmentName <> AreaCalculatorShapeSegment.DefaultSegmentName And aSegment.SegmentName <> AreaCalculatorShapeSegment.AutoClosureSegmentName Then
                If Asc(aSegment.SegmentName) >= LastInt Then LastInt = Asc(aSegment.SegmentName) + 1
            End If
        Next
        Return Chr(LastInt)
    End Function

    ''' <summary>
    ''' Treats each segment as a turn followed by a straight move from the origin. The heading
    ''' starts at pi radians, and a move adds (length × sin heading, length × cos heading), so a
    ''' first 90° right turn heads along +X. For a 10 by 10 rectangle of right turns, the points run
    ''' (0,0), (10,0), (10,10), (0,10) and back to (0,0), so no closure segment is needed.
    ''' </summary>
    Public Sub Update()
        Dim StartPoint As New PointF(0, 0)
        Dim CurrentPoint As PointF = StartPoint
        Dim CurrentAngle As Single = 180 * (Math.PI / 180)

        Dim aPath As New GraphicsPath
        Dim aPerimeterPath As New GraphicsPath

        ' Auto-closure segments are skipped in the walk; their angle and length are recomputed
        ' below on each call, so stale values never move the path.
        For Each aSegment In Me.Items
            If Not aSegment.IsAutoClosure Then
                'assign a segment name to new segments
                If aSegment.SegmentName = AreaCalculatorShapeSegment.DefaultSegmentName Or aSegment.SegmentName = AreaCalculatorShapeSegment.AutoClosureSegmentName Then
                    aSegment.SegmentName = NewSegmentName()
                End If

                'determine the offset angle based on the direction
                If aSegment.TurnDirection = "Right" Then
                    CurrentAngle -= aSegment.CornerAngle * (Math.PI / 180)
                Else
                    CurrentAngle += aSegment.CornerAngle * (Math.PI / 180)
                End If

                Dim AddLength As New SizeF(aSegment.SegmentLength * System.Math.Sin(CurrentAngle), aSegment.SegmentLength * Math.Cos(CurrentAngle))
                Dim NewPoint As PointF = PointF.Add(CurrentPoint, AddLength)
                aPath.AddLine(CurrentPoint, NewPoint)
                ' Internal segments shape the outline but stay out of the perimeter path, and
                ' zero-length moves add nothing to it. A new figure starts whenever the pen is not
                ' at the perimeter path's last point, so an internal segment splits the perimeter
                ' into separate open runs instead of bridging them.
                If Not aSegment.IsInternal AndAlso CurrentPoint <> NewPoint Then
                    Try
                        If aPerimeterPath.PointCount = 0 OrElse CurrentPoint <> aPerimeterPath.PathPoints.Last Then
                            aPerimeterPath.StartFigure()
                        End If
                    Catch ex As Exception
                    End Try
                    aPerimeterPath.AddLine(CurrentPoint, NewPoint)
                End If

                CurrentPoint = NewPoint
            End If
        Next

        'close the path if the last point != the first point.
        If Math.Abs(StartPoint.X - CurrentPoint.X) > 0.1 Or Math.Abs(StartPoint.Y - CurrentPoint.Y) > 0.1 Then

            'if there is existing closure segment, remove it.
            Dim ClosureSegment As AreaCalculatorShapeSegment = Me.ToList.Find(Function(x) x.IsAutoClosure = True)
            ' When an old closure segment exists, events are switched off for its removal and the
            ' Add that follows. With no old segment, the Add still raises ItemAdded, whose handler
            ' recomputes lengths but returns before calling Update.
            If Not ClosureSegment Is Nothing Then
                Me.RaiseListChangedEvents = False
                Me.Remove(ClosureSegment)
            End If

            'Add a segment to close the shape
            Dim ClosureAngle As Double = Math.Atan2(CDbl(CurrentPoint.Y - StartPoint.Y), CDbl(CurrentPoint.X - StartPoint.X)) + CurrentAngle
            'convert radians to degrees.
            ClosureAngle = Math.Round(ClosureAngle / (Math.PI / 180) + 90, 3)
            ' The closing turn is the bearing from start to end (atan2 of the offset) plus the
            ' current heading, converted to degrees and shifted by 90°; the closing length is the
            ' straight distance. Both are rounded to three places. Example: after right 90 by 10
            ' twice, the end is (10,10) with heading 0. The bearing is 45°, giving a right turn of
            ' 135° and a length of 14.142; the heading becomes −135°, and the move of about (−10,
            ' −10) lands on the origin.
            Dim ClosureLength As Double = Math.Round(Math.Sqrt(Math.Pow(CDbl(CurrentPoint.Y - StartPoint.Y), 2) + Math.Pow(CDbl(CurrentPoint.X - StartPoint.X), 2)), 3)
            ' These loops bring the angle into −360 to 360; its sign then picks the turn
            ' direction, with a negative angle stored as a positive left turn.
            Do Until ClosureAngle <= 360
                ClosureAngle -= 360
            Loop
            Do Until ClosureAngle >= -360
                ClosureAngle += 360
            Loop
            If ClosureAngle > 0 Then
                Me.Add(New AreaCalculatorShapeSegment("Right", ClosureAngle, CStr(ClosureLength), False, True))
            Else
                Me.Add(New AreaCalculatorShapeSegment("Left", -1 * ClosureAngle, CStr(ClosureLength), False, True))
            End If
            CurrentAngle -= ClosureAngle * (Math.PI / 180)

            Dim AddLength As New SizeF(ClosureLength * Math.Sin(CurrentAngle), ClosureLength * Math.Cos(CurrentAngle))
            Dim NewPoint As PointF = PointF.Add(CurrentPoint, AddLength)
            aPath.AddLine(CurrentPoint, NewPoint)
            Try
                ' With no perimeter lines yet, reading the last point throws. The empty Catch
                ' skips the figure check so the closing line, which is never internal, is still
                ' added.
                If CurrentPoint <> aPerimeterPath.PathPoints.Last Then
                    aPerimeterPath.StartFigure()
                End If
            Catch ex As Exception
            End Try
            aPerimeterPath.AddLine(CurrentPoint, NewPoint)
            Me.RaiseListChangedEvents = True
        Else
            ' When the walk already ends within 0.1 of the origin, a leftover closure segment is
            ' removed with events on. The removal therefore re-enters the ListChanged handler and
            ' runs Update again on the shorter list.
            Dim ClosureSegment As AreaCalculatorShapeSegment = Me.ToList.Find(Function(x) x.IsAutoClosure = True)
            If Not ClosureSegment Is Nothing Then
                Me.Remove(ClosureSegment)
            End If
        End If
        aPath.CloseFigure()
        If mPath IsNot Nothing Then mPath.Dispose()
        mPath = aPath

        'Define a pen to use to find the perimiter area
        Dim aPen As New Pen(Color.Blue, 8)
        ' Widening with an 8-unit flat-capped pen turns each perimeter line into a band reaching 4
        ' units to each side. Intersecting that band with the filled outline keeps only the inner
        ' half. For the 10 by 10 rectangle this leaves everything but the central 2 by 2 square,
        ' so PerimeterArea comes close to 96 and CenterArea to 4.
        aPen.EndCap = LineCap.Flat

        If aPerimeterPath.GetBounds.Width = 0 And aPerimeterPath.GetBounds.Height = 0 Then
            'ignore
        Else
            aPerimeterPath.Widen(aPen)
        End If
        aPen.Dispose()

        Dim PerimeterRegion As Region = New Region(aPerimeterPath)
        Using aPathRegion As New Region(aPath)
            PerimeterRegion.Intersect(aPathRegion)
        End Using
        aPerimeterPath.Dispose()
        If mPerimeterRegion IsNot Nothing Then mPerimeterRegion.Dispose()
        mPerimeterRegion = PerimeterRegion

        Using aFullRegion As New Region(aPath)
            mFullArea = Math.Round(GetRegionArea(aFullRegion), 1)
        End Using
        ' Where the region can't be measured (libgdiplus refuses a large scaled region), the
        ' outline's own area is taken.
        If mFullArea = 0 AndAlso aPath.PointCount > 2 Then mFullArea = Math.Round(GetPolygonArea(aPath.PathPoints), 1)
        mPerimeterArea = Math.Round(GetRegionArea(mPerimeterRegion), 1)
        ' CenterArea is the part of the full area lying outside the perimeter band.
        mCenterArea = Math.Round(mFullArea - mPerimeterArea, 1)
        RaiseEvent ValuesChanged()
    End Sub

    ''' <summary>
    ''' Current nesting depth of CalculateSegmentLength, shared by the recursive calls made while
    ''' resolving references.
    ''' </summary>
    Private dCalculationLevel As Long
    Private Function CalculateSegmentLength(ByVal theSegment As AreaCalculatorShapeSegment) As Double
        Dim aCalc As New ArithExpression
        aCalc.Expression = theSegment.SegmentLengthExpression
        If Not aCalc.Subtotals.Contains("Error") Then
            Return aCalc.Value
        Else
            'there are enterd references.  Replace the segment names with their values, then recalc.

            Dim aName As String

            'set default to description.
            Dim aFinalExp As String
            If Not theSegment.SegmentLengthExpression Is Nothing Then
                aFinalExp = theSegment.SegmentLengthExpression
            Else
                aFinalExp = ""
            End If

            'first replace all references to angles.
            dCalculationLevel += 1
            Dim aValue As Double
            Try
                ' Within each segment, the "@Name" form is replaced before the bare name;
                ' otherwise the length replacement would consume the name inside "@Name".
                For Each segAngle In Me
                    aName = segAngle.SegmentName
                    If aName <> "" And aFinalExp.Contains("@" & aName) Then
                        aFinalExp = aFinalExp.Replace("@" & aName, segAngle.CornerAngle)
                    End If
                    'then replace all references to lengths
                    If Not segAngle Is theSegment Then
                        If aName <> "" And aFinalExp.Contains(aName) Then
                            ' Past 100 nested levels, a reference cycle is assumed: the name
                            ' becomes 1 and the loop stops, leaving later names unreplaced.
                            If dCalculationLevel < 100 Then
                                aFinalExp = aFinalExp.Replace(aName, CalculateSegmentLength(segAngle))
                            Else
                                aFinalExp = aFinalExp.Replace(aName, "1")
                                MsgBox("There is a recursive reference in the segment length expression.")
                                Exit For
                            End If
                        End If
                    End If
                Next

                aCalc.Expression = aFinalExp
                aValue = aCalc.Value
            Catch ex As Exception
                MsgBox("Error: There is an invalid recursive reference in the segment length expression." & vbCrLf & If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ex.Message))
                aValue = 0
            End Try
            ' The decrement sits after the Try block, so the depth also unwinds when evaluation
            ' throws.
            dCalculationLevel -= 1

            If aValue > 10000 Then
                MsgBox("Error: The entered segment length to too long.")
                aValue = 0
            End If
            Return aValue
        End If
    End Function

    ''' <summary>
    ''' The direct evaluation path in CalculateSegmentLength has no upper limit, so values of 10000
    ''' or more are caught here and stored as 0.
    ''' </summary>
    Private Sub UpdateSegmentLengths()
        Dim aValue As Double
        For Each aSegment In Me
            aValue = CalculateSegmentLength(aSegment)
            If aValue < 10000 Then
                aSegment.SetSegmentLength(aValue)
            Else
                aSegment.SetSegmentLength(0.0)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Path and region are not serialized; Update rebuilds them from the segments.
    ''' </summary>
    <NonSerialized> Private mPath As GraphicsPath
    Public ReadOnly Property Path() As System.Drawing.Drawing2D.GraphicsPath
        Get
            Return mPath
        End Get
    End Property

    <NonSerialized> Private mPerimeterRegion As Region
    Public ReadOnly Property PerimeterRegion() As Region
        Get
            Return mPerimeterRegion
        End Get
    End Property

    Private mFullArea As Double
    Public ReadOnly Property FullArea() As Double
        Get
            Return mFullArea
        End Get
    End Property

    Private mCenterArea As Double
    Public ReadOnly Property CenterArea() As Double
        Get
            Return mCenterArea
        End Get
    End Property

    Private mPerimeterArea As Double
    Public ReadOnly Property PerimeterArea() As Double
        Get
            Return mPerimeterArea
        End Get
    End Property

    ''' <summary>
    ''' The region is scaled by 1000 before scanning so fractional edges are captured, and each scan
    ''' rectangle's sides are divided back down. A 10 by 10 square scans as 10000 by 10000 scaled
    ''' units and returns 100.
    ''' </summary>
    Private Function GetRegionArea(ByVal theRegion As Region) As Double
        Dim Scalar As Single = 1000
        Dim TotalArea As Double = 0

        If theRegion IsNot Nothing Then

            Dim aMatrix As New Matrix
            aMatrix.Scale(Scalar, Scalar)

            For Each aScan In theRegion.GetRegionScans(aMatrix)
                TotalArea += ((aScan.Width / Scalar) * (aScan.Height / Scalar))
            Next
            aMatrix.Dispose()
        End If
        Return TotalArea
    End Function

    ''' <summary>The area the points enclose, by the shoelace formula.</summary>
    Private Function GetPolygonArea(ByVal thePoints As PointF()) As Double
        ' Cross products are summed with wrap-around from the last point to the first, and the
        ' absolute value makes the result independent of winding. The square (0,0), (10,0),
        ' (10,10), (0,10) sums to 200 and gives 100.
        Dim TotalArea As Double = 0
        For i = 0 To thePoints.Length - 1
            Dim NextPoint As PointF = thePoints((i + 1) Mod thePoints.Length)
            TotalArea += CDbl(thePoints(i).X) * NextPoint.Y - CDbl(NextPoint.X) * thePoints(i).Y
        Next
        Return Math.Abs(TotalArea / 2)
    End Function

    ''' <summary>
    ''' Each Add raises ItemAdded, which names the segments A, B, C and D in order and recomputes
    ''' lengths, so "Same as: A" can resolve. Update is called because the handler returns before
    ''' rebuilding on additions.
    ''' </summary>
    Public Sub SetToRectangle()
        'set the areas to give a rectanglar.
        Me.Clear()
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "Same as: A", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "Same as: B", False, False))
        Call Update()
    End Sub

    Public Sub SetToEll()
        'set the areas to give an ell shape.
        Me.Clear()
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Left", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "Same as: A + C", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "Same as: B + D", False, False))
        Call Update()
    End Sub

    Public Sub SetToProw()
        'make a prow shape.
        Me.Clear()
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "10", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 90, "Same as: A", False, False))
        Me.Add(New AreaCalculatorShapeSegment("Right", 65, "Calculate: B / (2 * Sin(@D))", False, False))
        ' The fourth segment is named only after the handler has computed lengths for its own
        ' addition, so its "@D" could not resolve then. This pass recomputes every length with all
        ' names in place.
        Call UpdateSegmentLengths()
        Call Update()
    End Sub

    Public Sub SetToClear()
        'reset to a single new entry.
        Me.Clear()
        ' AddNew builds a segment with the parameterless defaults (right turn, 90°, empty
        ' expression), which the handler then names.
        Call Me.AddNew()
        Call Update()
    End Sub

    ''' <summary>
    ''' XmlSerializer writes only settable public members, so the read-only SegmentLength is left
    ''' out and must come back from the expressions.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim l_XmlSerializer As System.Xml.Serialization.XmlSerializer
        l_XmlSerializer = New System.Xml.Serialization.XmlSerializer(Me.GetType)

        Dim returnWriter As New System.IO.StringWriter
        l_XmlSerializer.Serialize(returnWriter, Me)

        Return returnWriter.ToString
    End Function

    ''' <summary>
    ''' Names are copied before each Add so the handler keeps them. The handler on the last Add
    ''' recomputes every length with all names present, and Update then rebuilds the path and redoes
    ''' the closure.
    ''' </summary>
    Public Function Clone() As AreaCalculatorShape
        Dim aNewShape As New AreaCalculatorShape
        With aNewShape
            .Clear()
            Dim aNewSeg As AreaCalculatorShapeSegment
            For Each aSeg In Me
                aNewSeg = New AreaCalculatorShapeSegment(aSeg.TurnDirection, aSeg.CornerAngle, aSeg.SegmentLengthExpression, aSeg.IsInternal, aSeg.IsAutoClosure)
                aNewSeg.SegmentName = aSeg.SegmentName
                .Add(aNewSeg)
            Next
            .Update()
        End With
        Return aNewShape
    End Function

    ''' <summary>
    ''' Follows an underscore-separated chain of property or field names by reflection, starting
    ''' from the shape. A final one-character integer part is a decimal count: "FullArea_2" formats
    ''' FullArea with "#,0.00", while "FullArea" uses plain ToString. An unknown name returns
    ''' "Invalid Name".
    ''' </summary>
    Public Function GetDataByName(ByVal dataName As String) As String
        'scan the detail names to find the field value
        Dim ReturnValue As String
        Dim aProp As Reflection.PropertyInfo
        Dim aField As Reflection.FieldInfo
        Dim aType As Type

        Dim DecimalPoint As Integer = -1
        Dim aObj As Object

        'scan for parameters in the data name.
        Dim dsArray() As String = dataName.Split("_")
        ' A one-character part that is not a number stays in the chain and is looked up as a name.
        If dsArray.Last.Length = 1 Then
            Try
                DecimalPoint = CInt(dsArray.Last)
                ReDim Preserve dsArray(dsArray.Count - 2)
            Catch ex As Exception
            End Try
        End If

        aObj = Me
        For Each aName In dsArray
            aType = aObj.GetType
            aProp = aType.GetProperty(aName)
            If Not aProp Is Nothing Then
                aObj = aProp.GetValue(aObj, Nothing)
            Else
                aField = aType.GetField(aName)
                If Not aField Is Nothing Then
                    aObj = aField.GetValue(aObj)
                Else
                    Return "Invalid Name"
                End If
            End If
        Next

        If DecimalPoint < 0 Then
            'No special formating.
            ReturnValue = aObj.ToString
        Else
            'Use parameters to format return value.
            ReturnValue = Format(aObj, "#,0." & If(DecimalPoint > 0, StrDup(DecimalPoint, "0"), ""))
        End If
        Return ReturnValue
    End Function

    'xml serialization stuff.
    Public Shared Function Rehydrate(ByVal xml As String, ByVal ReturnObjectType As Type) As Object
        ' Reverses ToString: it reads the XML back as the given type, which the caller casts.
        Dim l_XmlSerializer As System.Xml.Serialization.XmlSerializer
        l_XmlSerializer = New System.Xml.Serialization.XmlSerializer(ReturnObjectType)

        Dim message As New System.IO.StringReader(xml)
        Return l_XmlSerializer.Deserialize(message)
    End Function

    ''' <summary>
    ''' Runs after formatter-based deserialization and rebuilds the non-serialized path, region and
    ''' areas from the restored segments.
    ''' </summary>
    Private Sub System_Runtime_Serialization_IDeserializationCallback_OnDeserialization(ByVal sender As Object) Implements System.Runtime.Serialization.IDeserializationCallback.OnDeserialization
        Call Me.Update()
    End Sub

End Class
