' Lets the user pick which kind of building shell component to add. Each button click stores one
' component type in a single field, and the read-only ComponentType property hands it back,
' starting as an above-grade wall. Cancel sets the dialog result before closing. The paint handler
' draws a green outline of a house behind the buttons.
Imports AkWarmCalc.ShellComponent

Public Class AddShellComponentDialog2
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnCancel.Click
        ' ComponentType still returns its last or default value after a cancel, so the dialog
        ' result is what tells the caller that no choice was made.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NewComponentDialog_Paint(ByVal sender As Object, _
      ByVal e As System.Windows.Forms.PaintEventArgs) _
      Handles Me.Paint
        Dim g As System.Drawing.Graphics = e.Graphics
        ' The eight points make seven joined segments: left wall, floor, right wall up to
        ' (576,236), a slope to (414,128), the roof peak at (252,20), back to (90,128), then
        ' across to (414,128) to close the roof's base.
        Dim myPoints() As System.Drawing.PointF = {New PointF(90, 128), _
                                                   New PointF(90, 425), _
                                                   New PointF(576, 425), _
                                                   New PointF(576, 236), _
                                                   New PointF(414, 128), _
                                                   New PointF(252, 20), _
                                                   New PointF(90, 128), _
                                                   New PointF(414, 128)}

        ' The Using block disposes the 4-pixel pen once the lines are drawn.
        Using outlinePen As New System.Drawing.Pen(System.Drawing.Color.Green, 4)
            g.DrawLines(outlinePen, _
                myPoints)
        End Using

    End Sub

    ''' <summary>
    ''' A caller that reads ComponentType before any button is clicked gets Above_grade_Wall.
    ''' </summary>
    Private _ComponentType As ShellCompType = ShellCompType.Above_grade_Wall

    ReadOnly Property ComponentType() As ShellCompType
        Get
            Return _ComponentType
        End Get
    End Property

    ''' <summary>
    ''' Every handler overwrites the same field, so the last button clicked decides the value that
    ''' ComponentType returns.
    ''' </summary>
    Private Sub btnCeilingAttic_Click(sender As Object, e As EventArgs) Handles btnCeilingAttic.Click
        _ComponentType = ShellCompType.Ceiling_with_Attic
    End Sub

    Private Sub btnCathedralCeiling_Click(sender As Object, e As EventArgs) Handles btnCathedralCeiling.Click
        _ComponentType = ShellCompType.Cathedral_Ceiling
    End Sub

    Private Sub btnAboveWall_Click(sender As Object, e As EventArgs) Handles btnAboveWall.Click
        _ComponentType = ShellCompType.Above_grade_Wall
    End Sub

    Private Sub btnBelowWall_Click(sender As Object, e As EventArgs) Handles btnBelowWall.Click
        _ComponentType = ShellCompType.Below_grade_Wall
    End Sub

    Private Sub btnWindow_Click(sender As Object, e As EventArgs) Handles btnWindow.Click
        _ComponentType = ShellCompType.Window
    End Sub

    Private Sub btnDoor_Click(sender As Object, e As EventArgs) Handles btnDoor.Click
        _ComponentType = ShellCompType.External_Door
    End Sub

    Private Sub btnGarageDoor_Click(sender As Object, e As EventArgs) Handles btnGarageDoor.Click
        _ComponentType = ShellCompType.Garage_Door
    End Sub

    Private Sub btnAboveFloor_Click(sender As Object, e As EventArgs) Handles btnAboveFloor.Click
        _ComponentType = ShellCompType.Above_grade_Floor
    End Sub

    ''' <summary>
    ''' The floor perimeter and the floor center are separate types, each with its own button.
    ''' </summary>
    Private Sub btnBlwFloorPerim_Click(sender As Object, e As EventArgs) Handles btnBlwFloorPerim.Click
        _ComponentType = ShellCompType.Below_grade_Floor_Perimeter
    End Sub

    Private Sub btnBlwFloorCenter_Click(sender As Object, e As EventArgs) Handles btnBlwFloorCenter.Click
        _ComponentType = ShellCompType.Below_grade_Floor_Center
    End Sub
End Class
