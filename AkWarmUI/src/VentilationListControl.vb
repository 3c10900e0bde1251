' Shows each item of a ventilation list as its own VentilationControl in a flow panel, and
' rebuilds the whole panel when either list property is assigned or an item is added or deleted.
' Each child is bound to one item, gets the shared schedule list, is sized to the panel width, and
' has its status text passed on to this control's listeners. Deletion finds the item from the
' child that holds focus, which works because panel order matches list order.
Option Strict On
Option Explicit On


Imports AkWarmCalc

Public Class VentilationListControl


    Public Event UpdateStatusText(ByVal theText As String)

    Public Property VentList() As VentilationList
        Get
            Return m_VentList
        End Get
        Set(ByVal value As VentilationList)
            ' Assigning Nothing is ignored and keeps the previous list.
            If Not (value Is Nothing) Then
                m_VentList = value
                RefreshView()
            End If
        End Set
    End Property
    Private m_VentList As VentilationList

    Public Property ScheduleList() As UsageSchedulesList
        Get
            Return m_ScheduleList
        End Get
        Set(ByVal value As UsageSchedulesList)
            If Not (value Is Nothing) Then
                m_ScheduleList = value
                RefreshView()
            End If
        End Set
    End Property
    Private m_ScheduleList As UsageSchedulesList

    ''' <summary>
    ''' SelectItemIx is the list index of the child that is scrolled into view and focused once the
    ''' panel is rebuilt.
    ''' </summary>
    Private Sub RefreshView(Optional ByVal SelectItemIx As Integer = 0)

        If Not (VentList Is Nothing) Then
            Dim ctl As VentilationControl
            ' If the list is empty, the sub exits below before this is undone, so the panel stays
            ' hidden.
            MainFlowLayoutPanel.Visible = False
            UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)

            For Each thevent As Ventilation In VentList
                ctl = New VentilationControl()
                ctl.VentilationBindingSource.DataSource = thevent
                ctl.ScheduleList = ScheduleList
                ' Fills the client width less the margins, e.g. 600 wide with 3 and 3 margins
                ' gives 594.
                ctl.Width = (MainFlowLayoutPanel.ClientSize.Width - ctl.Margin.Left) - ctl.Margin.Right
                AddHandler ctl.UpdateStatusText, AddressOf HandleStatusText

                MainFlowLayoutPanel.Controls.Add(ctl)
            Next

            ' Make sure to pick an item within range
            If VentList.Count = 0 Then Exit Sub
            Dim NewCtrl As VentilationControl
            ' Children are added in list order, so the panel index equals the list index.
            NewCtrl = CType(MainFlowLayoutPanel.Controls(SelectItemIx), VentilationControl)

            MainFlowLayoutPanel.AutoScrollPosition = New System.Drawing.Point(0, NewCtrl.Top)

            MainFlowLayoutPanel.Visible = True
            NewCtrl.DescriptionTextBox.Focus()
            NewCtrl = Nothing

        End If

    End Sub


    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click

        VentList.Add(New Ventilation())
        ' The new item is last, so index Count - 1 selects it.
        RefreshView(VentList.Count - 1)

    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click

        Dim ctl As VentilationControl
        Dim cnt As Integer = 0

        ' cnt counts the children checked so far, which gives the list index of the focused one.
        For Each ctl In MainFlowLayoutPanel.Controls
            If ctl.ContainsFocus Then
                Dim TheColor As System.Drawing.Color = ctl.BackColor
                ctl.BackColor = Drawing.Color.LightPink
                If MsgBox("Do you want to Delete the highlighted " & ctl.DescriptionTextBox.Text & " system?", MsgBoxStyle.OkCancel, "Delete Ventilation System") = MsgBoxResult.Ok _
                Then
                    UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)
                    VentList.RemoveAt(cnt)
                    ' Selects the previous item, or the first one when index 0 was deleted, e.g.
                    ' deleting index 2 selects 1.
                    RefreshView(Math.Max(cnt - 1, 0))
                Else
                    ctl.BackColor = TheColor
                End If
                Exit Sub
            End If
            cnt += 1
        Next

        ' Reached only when no child holds focus.
        MsgBox("You must click on an Input in the Ventilation System that you want to delete." _
        , MsgBoxStyle.Exclamation, "Select System to Delete")

    End Sub

    Private Sub MainFlowLayoutPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainFlowLayoutPanel.Resize
        Dim FlowSysCtl As Control
        For Each FlowSysCtl In MainFlowLayoutPanel.Controls
            ' Applies the same width formula as RefreshView so children keep filling the panel.
            FlowSysCtl.Width = (MainFlowLayoutPanel.ClientSize.Width - FlowSysCtl.Margin.Left) - FlowSysCtl.Margin.Right
        Next
    End Sub

    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub


End Class
