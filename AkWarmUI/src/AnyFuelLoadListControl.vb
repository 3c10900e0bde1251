Imports AkWarmCalc


Public Class AnyFuelLoadListControl


#Region "Initialization"
    Public Enum AnyFuelLoadTypes
        Dryer
        Cooking
    End Enum

    Public Event UpdateStatusText(ByVal theText As String)

    Private _LoadType As AnyFuelLoadTypes = AnyFuelLoadTypes.Dryer
    Private _LoadList As AnyFuelLoadList
    Private _ScheduleList As UsageSchedulesList

    ''' <summary>
    ''' Allows you to set the type of AnyFuelLoad(s) that are contained in this control
    ''' </summary>
    Public Property LoadType() As AnyFuelLoadTypes
        Get
            Return _LoadType
        End Get
        Set(ByVal value As AnyFuelLoadTypes)
            ' Changing the type does not rebuild the entries, so set LoadType before LoadList or
            ' ScheduleList. Their setters rebuild using the current type.
            _LoadType = value
            Select Case value
                Case AnyFuelLoadTypes.Dryer
                    TitleToolStripLabel.Text = "Enter Clothes Dryers"
                    BindingNavigatorAddNewItem.Text = "Add New Dryer"
                    BindingNavigatorDeleteItem.Text = "Delete Dryer"
                Case AnyFuelLoadTypes.Cooking
                    TitleToolStripLabel.Text = "Enter Cooking Equipment"
                    BindingNavigatorAddNewItem.Text = "Add New Equipment"
                    BindingNavigatorDeleteItem.Text = "Delete Equipment"
            End Select

        End Set
    End Property

    ''' <summary>
    ''' This is the list of AnyFuelLoads
    ''' </summary>
    Public Property LoadList() As AnyFuelLoadList
        Get
            Return _LoadList
        End Get
        Set(ByVal theValue As AnyFuelLoadList)
            ' Nothing is ignored and the previous list is kept. Each accepted value rebuilds the
            ' view and selects the first entry.
            If theValue IsNot Nothing Then
                _LoadList = theValue
                RefreshView(0)
            End If
        End Set
    End Property

    ''' <summary>
    ''' List of available schedules.  These are used to populate the schedule combo in EACH AnyFuelLoad
    ''' </summary>
    Public Property ScheduleList() As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(ByVal theValue As UsageSchedulesList)
            If theValue IsNot Nothing Then
                _ScheduleList = theValue
                RefreshView(0)
            End If
        End Set
    End Property

#End Region

#Region "Events and Methods"

    Private Sub RefreshView(Optional ByVal SelectItemIx As Integer = 0)
        Dim ctl As Control
        If LoadList IsNot Nothing Then
            ' The panel is hidden while it is rebuilt. It is shown again only when at least one
            ' entry exists, so with an empty list it stays hidden.
            MainFlowLayoutPanel.Visible = False

            UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)
            'Go thru each load in list and add a control for it
            For Each afl As AnyFuelLoad In LoadList
                ' This guarantees ctl is set before it is added, even if no Case matches.
                ctl = New DryerControl
                Select Case Me.LoadType
                    Case AnyFuelLoadTypes.Dryer
                        ctl = New DryerControl
                        With DirectCast(ctl, DryerControl)
                            .ScheduleList = Me.ScheduleList
                            .DryerBindingSource.DataSource = afl
                            AddHandler .UpdateStatusText, AddressOf HandleStatusText
                        End With

                    Case AnyFuelLoadTypes.Cooking
                        ctl = New CookingControl
                        With DirectCast(ctl, CookingControl)
                            .ScheduleList = Me.ScheduleList
                            .CookingBindingSource.DataSource = afl
                            AddHandler .UpdateStatusText, AddressOf HandleStatusText
                        End With

                End Select

                MainFlowLayoutPanel.Controls.Add(ctl)
            Next

            'When the control is refreshed, make sure an item is selected so its first input is shown.
            If MainFlowLayoutPanel.Controls.Count > 0 Then
                Dim selCtl As Control
                ' SelectItemIx must be between 0 and Count - 1, or this indexer throws. Add passes
                ' the last index and Delete clamps at 0.
                selCtl = MainFlowLayoutPanel.Controls(SelectItemIx)

                'Display the selected item
                Me.MainFlowLayoutPanel.AutoScrollPosition = New Point(0, selCtl.Top)
                Me.MainFlowLayoutPanel.Visible = True

                'Set focus to the top child control of the selected item.
                'The only way to get focus to show on the form was to set the focus explicitly.
                Dim selectedControl As Control = selCtl.Controls(0)
                ' Picks the child nearest the top as the focus target. Children whose Top is 1000
                ' or more are never picked, and selCtl must have at least one child or Controls(0)
                ' above throws.
                Dim prevTop As Integer = 1000
                For Each theControl As Control In selCtl.Controls
                    If theControl.Top < prevTop Then
                        selectedControl = theControl
                        prevTop = theControl.Top
                    End If
                Next
                selectedControl.Focus()
                selCtl = Nothing
            End If
            ' Adding controls does not raise the panel's Resize, so widths are set here
            ' explicitly.
            ResizeChildControls(Nothing, Nothing)
        End If
    End Sub

    Private Sub ResizeChildControls(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MainFlowLayoutPanel.Resize

        For Each ctl As Control In MainFlowLayoutPanel.Controls
            ' Each entry fills the client width less its margins. For example, 409 with margins of
            ' 3 and 3 gives 403.
            ctl.Width = MainFlowLayoutPanel.ClientSize.Width - ctl.Margin.Left - ctl.Margin.Right
        Next
    End Sub

#End Region

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Select Case Me.LoadType
            Case AnyFuelLoadTypes.Dryer
                ' LoadList must be set before adding.
                Me.LoadList.Add(New ClothesDryer)
            Case AnyFuelLoadTypes.Cooking
                Me.LoadList.Add(New CookingEquipment)
        End Select
        RefreshView(Me.LoadList.Count - 1)

    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        Dim idx As Integer = 0
        ' idx matches the position in LoadList because RefreshView adds exactly one entry per
        ' load, in list order.
        For Each theFlowControl As Control In MainFlowLayoutPanel.Controls
            If theFlowControl.ContainsFocus Then
                'Highlight the background color of the selected object and make sure
                'that the user wants to delete it.
                Dim curBackColor As System.Drawing.Color = theFlowControl.BackColor
                theFlowControl.BackColor = System.Drawing.Color.LightPink
                If MsgBox("Do you want to Delete the highlighted Load?", MsgBoxStyle.OkCancel, "Delete Load") <> MsgBoxResult.Ok Then
                    'set the background back and get out of the routine if the user doesn't want to delete this control.
                    theFlowControl.BackColor = curBackColor
                    Exit Sub
                Else
                    'Make sure that the highlighted control is cleared from the Main Flow Layout Panel 
                    'before we remove its data source from the list - otherwise it freezes the program
                    UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)
                    'remove the item from the data source
                    Me.LoadList.RemoveAt(idx)
                    'reset the ui so that the next control is selected for editing.
                    RefreshView(Math.Max(idx - 1, 0))

                    Exit Sub
                End If
            End If
            idx += 1
        Next

        ' Reached only when no entry contains the focus.
        MsgBox("You must click on an Input in the Load that you want to delete.", MsgBoxStyle.Exclamation, "Select Load to Delete")
    End Sub

    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub

End Class
