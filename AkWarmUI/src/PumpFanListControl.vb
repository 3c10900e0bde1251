Imports AkWarmCalc

''' <summary>
''' The pumps and fans of one system, one PumpFanControl each, with Add and Delete buttons.
''' </summary>
Public Class PumpFanListControl
    Inherits UserControl

    ''' <summary>
    ''' Each child PumpFanControl's UpdateStatusText is passed on through this event by the handler
    ''' that RefreshView attaches, so a parent can listen to one list control instead of to every
    ''' item.
    ''' </summary>
    Public Event UpdateStatusText(ByVal theText As String)

    Private ReadOnly ToolStripMain As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
    Private WithEvents ButtonAdd As New ToolStripButton("Add")
    Private WithEvents ButtonDelete As New ToolStripButton("Delete")
    ''' <summary>
    ''' Children are stacked one per row in a single column that never wraps, and
    ''' ResizeChildControls stretches each one to the panel's width.
    ''' </summary>
    Private ReadOnly MainFlowLayoutPanel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}

    Private _PumpFanList As PumpFanList
    Private _ScheduleList As UsageSchedulesList
    ''' <summary>
    ''' The choice starts as Pump_Or_Fan. It sets the wording of the buttons and messages, is copied
    ''' into each child at rebuild, and decides whether Add creates a fan.
    ''' </summary>
    Private _AuxOptions As PumpFanControl.AuxChoices = PumpFanControl.AuxChoices.Pump_Or_Fan

    Public Property EnableVaryLoad As Boolean = True

    Public Sub New()
        ' The fill panel is added before the tool strip so that the tool strip, which docks to the
        ' top by default, takes its row first and the panel fills the space left below it.
        ToolStripMain.Items.AddRange(New ToolStripItem() {ButtonAdd, ButtonDelete})
        Controls.Add(MainFlowLayoutPanel)
        Controls.Add(ToolStripMain)
        AddHandler MainFlowLayoutPanel.Resize, Sub() ResizeChildControls()
        ' Assigning through the property rather than the field runs the setter, so the buttons
        ' read "Add Pump or Fan" and "Delete Pump or Fan" from the start.
        AuxOptions = _AuxOptions
    End Sub

    Public Property AuxOptions As PumpFanControl.AuxChoices
        Get
            Return _AuxOptions
        End Get
        Set(value As PumpFanControl.AuxChoices)
            _AuxOptions = value
            Dim noun = NounFor(value)
            ButtonAdd.Text = "Add " & noun
            ButtonDelete.Text = "Delete " & noun
        End Set
    End Property

    ''' <summary>
    ''' Values other than Pump_Only and Fan_Only, including Pump_Or_Fan, give "Pump or Fan".
    ''' </summary>
    Private Shared Function NounFor(value As PumpFanControl.AuxChoices) As String
        Select Case value
            Case PumpFanControl.AuxChoices.Pump_Only : Return "Pump"
            Case PumpFanControl.AuxChoices.Fan_Only : Return "Fan"
            Case Else : Return "Pump or Fan"
        End Select
    End Function

    Public Property ScheduleList As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(value As UsageSchedulesList)
            _ScheduleList = value
            ' Setting either list rebuilds every child and focuses the first one, so setting both
            ' lists rebuilds twice.
            RefreshView(0)
        End Set
    End Property

    Public Property PumpFanList As PumpFanList
        Get
            Return _PumpFanList
        End Get
        Set(value As PumpFanList)
            _PumpFanList = value
            RefreshView(0)
        End Set
    End Property

    ''' <summary>
    ''' Throws away all children and builds one for each item in list order, so a child's index
    ''' always equals its item's index, which the Delete handler relies on. The child at selectIx,
    ''' capped at the last one, is then scrolled into view and given focus.
    ''' </summary>
    Private Sub RefreshView(selectIx As Integer)
        MainFlowLayoutPanel.SuspendLayout()
        ' Disposing a control takes it out of its parent's collection, so this loop keeps removing
        ' the first child until none are left.
        While MainFlowLayoutPanel.Controls.Count > 0
            MainFlowLayoutPanel.Controls(0).Dispose()
        End While
        If _PumpFanList IsNot Nothing Then
            For Each pf In _PumpFanList
                ' EnableVaryLoad and AuxOptions are read only here, so a later change to either
                ' one reaches the children only at the next rebuild.
                Dim c As New PumpFanControl With {.EnableVaryLoad = EnableVaryLoad, .AuxOption = _AuxOptions}
                c.ScheduleList = _ScheduleList
                c.DataSource = pf
                AddHandler c.UpdateStatusText, Sub(t) RaiseEvent UpdateStatusText(t)
                MainFlowLayoutPanel.Controls.Add(c)
            Next
        End If
        MainFlowLayoutPanel.ResumeLayout()
        ResizeChildControls()
        If MainFlowLayoutPanel.Controls.Count > 0 Then
            ' For example, with 3 children and selectIx 5, Math.Min picks index 2, the last child.
            Dim c = MainFlowLayoutPanel.Controls(Math.Min(selectIx, MainFlowLayoutPanel.Controls.Count - 1))
            MainFlowLayoutPanel.ScrollControlIntoView(c)
            ' Starting from the child itself and moving forward through nested tab stops without
            ' wrapping, this focuses the child's first input, so that child then ContainsFocus.
            c.SelectNextControl(c, True, True, True, False)
        End If
    End Sub

    Private Sub ResizeChildControls()
        For Each c As Control In MainFlowLayoutPanel.Controls
            ' For example, a client width of 500 with margins of 3 on the left and 3 on the right
            ' gives 494, so no horizontal scroll bar appears.
            c.Width = MainFlowLayoutPanel.ClientSize.Width - c.Margin.Horizontal
        Next
    End Sub

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        ' With no list bound, nothing is added.
        If _PumpFanList Is Nothing Then Return
        Dim pf As New PumpFan
        ' A new item becomes a fan only when the control is set to fans only. In the other cases
        ' it keeps the default type of a new PumpFan.
        If _AuxOptions = PumpFanControl.AuxChoices.Fan_Only Then pf.AuxiliaryType = PumpFan.AuxType.Fan
        _PumpFanList.Add(pf)
        ' The new item is last, so after the rebuild it is the one focused: adding to a list of 2
        ' focuses index 2.
        RefreshView(_PumpFanList.Count - 1)
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' The first child that holds the focus is taken as the selected item, and its panel index
        ' is also its index in the list.
        For idx = 0 To MainFlowLayoutPanel.Controls.Count - 1
            Dim c = MainFlowLayoutPanel.Controls(idx)
            If c.ContainsFocus Then
                Dim oldBack = c.BackColor
                c.BackColor = Color.LightPink
                If MsgBox("Do you want to Delete the highlighted " & NounFor(_AuxOptions) & "?", MsgBoxStyle.OkCancel, "Delete") = MsgBoxResult.Ok Then
                    _PumpFanList.RemoveAt(idx)
                    ' The item before the deleted one gets the focus: deleting index 3 focuses
                    ' index 2, and deleting index 0 focuses the new first item. No color needs
                    ' restoring because the rebuild discards the pink control.
                    RefreshView(Math.Max(idx - 1, 0))
                Else
                    c.BackColor = oldBack
                End If
                Return
            End If
        Next
        ' This is reached when no child holds the focus, which includes an empty list.
        MsgBox("You must click on an input of the " & NounFor(_AuxOptions) & " that you want to delete.", MsgBoxStyle.Exclamation, "Select Item to Delete")
    End Sub
End Class
