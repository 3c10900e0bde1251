' Stacks a panel's visible child controls in one column, top to bottom, and sizes the panel to fit
' them. FlowPanelControl installs FlowPanelLayoutEngine as its layout engine, so WinForms calls
' Layout to place the children. It also routes GetPreferredSize to GetLayoutPreferredSize, which
' repeats the same height arithmetic without moving anything. Both methods clamp the total height
' to the container's MinimumSize and MaximumSize, where zero means no limit.
Imports System.Windows.Forms.Layout


Public Class FlowPanelControl
    Inherits Panel

    Private _LayoutEngine As FlowPanelLayoutEngine = New FlowPanelLayoutEngine()
    Public Overrides ReadOnly Property LayoutEngine As System.Windows.Forms.Layout.LayoutEngine
        Get
            Return Me._LayoutEngine
        End Get
    End Property
    Public Overrides Function GetPreferredSize(ByVal proposedSize As Drawing.Size) As Drawing.Size
        ' Lets an auto-sizing parent ask for the same stacked height that Layout will produce.
        Return DirectCast(Me.LayoutEngine, FlowPanelLayoutEngine).GetLayoutPreferredSize(Me, proposedSize)
    End Function

End Class
Public Class FlowPanelLayoutEngine
    Inherits LayoutEngine
    Public Overrides Function Layout(ByVal container As Object, ByVal layoutEventArgs As LayoutEventArgs) _
                                                As Boolean
        Dim c As Control = DirectCast(container, Control)
        Dim displayRectangle As Rectangle = c.DisplayRectangle
        Dim startLocation As New Point(0, 0)
        ' Suspended so that the Location, Height and Width changes below do not each start a new
        ' layout pass.
        c.SuspendLayout()

        For Each childControl As Control In c.Controls
            If childControl.Visible Then
                ' Each child sits at its left margin, and its top margin is added to the running
                ' Y. Example: heights 20 and 30 with margins of 3 give positions (3,3) and (3,29),
                ' and a final Y of 62.
                startLocation.Offset(childControl.Margin.Left, childControl.Margin.Top)
                childControl.Location = startLocation
                If childControl.AutoSize Then
                    childControl.Height = childControl.GetPreferredSize(c.ClientSize).Height
                End If
                If TypeOf childControl Is Panel _
                    Or TypeOf childControl Is GroupBox _
                    Or TypeOf childControl Is LightingControlControl _
                    Or TypeOf childControl Is GenericLoadHeatLoserControl Then
                    ' These container-like types are stretched to the client width less their
                    ' horizontal margins; other controls keep their own width.
                    childControl.Width = c.ClientSize.Width - childControl.Margin.Left - childControl.Margin.Right
                End If
                startLocation.X = 0
                startLocation.Y += childControl.Height + childControl.Margin.Bottom
            End If
        Next
        ' A MaximumSize.Height of zero means unbounded. With no visible children and no minimum, Y
        ' stays 0 and the height is left unchanged.
        If startLocation.Y > c.MinimumSize.Height Then
            If startLocation.Y < c.MaximumSize.Height Or c.MaximumSize.Height = 0 Then
                c.Height = startLocation.Y
            ElseIf c.MaximumSize.Height > 0 Then
                c.Height = c.MaximumSize.Height
            End If
        ElseIf c.MinimumSize.Height > 0 Then
            c.Height = c.MinimumSize.Height
        End If
        c.ResumeLayout()
        ' True tells the parent to lay itself out again, since this container's height may have
        ' changed.
        Return True
    End Function
    Public Function GetLayoutPreferredSize(ByVal container As Object, ByVal proposedSize As Drawing.Size) _
        As Drawing.Size
        Dim retHeight As Integer
        Dim c As Control = DirectCast(container, Control)
        Dim displayRectangle As Rectangle = c.DisplayRectangle
        Dim location As New Point(0, 0)
        For Each childControl As Control In c.Controls
            If childControl.Visible Then
                location.Offset(childControl.Margin.Left, childControl.Margin.Top)
                location.X = 0
                If childControl.AutoSize Then
                    location.Y += childControl.GetPreferredSize(c.ClientSize).Height + childControl.Margin.Bottom
                Else
                    location.Y += childControl.Height + childControl.Margin.Bottom
                End If
            End If
        Next
        If location.Y > c.MinimumSize.Height Then
            If location.Y < c.MaximumSize.Height Or c.MaximumSize.Height = 0 Then
                retHeight = location.Y
            ElseIf c.MaximumSize.Height > 0 Then
                retHeight = c.MaximumSize.Height
            End If
        ElseIf c.MinimumSize.Height > 0 Then
            retHeight = c.MinimumSize.Height
        End If
        ' The proposed width is passed back unchanged; with no visible children and no minimum,
        ' the height is 0.
        Return New Size(proposedSize.Width, retHeight)
    End Function
End Class
