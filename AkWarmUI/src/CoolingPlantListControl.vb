Imports System.ComponentModel
Imports AkWarmCalc

Public Class CoolingPlantListControl
    ''' <summary>
    ''' Delegate for link to trigger the UpdateStatusText Event
    ''' </summary>
    ''' <param name="theText">The text to put in the status bar</param>
    ''' <remarks></remarks>
    Public Delegate Sub UpdateStatusTextEventHandler(ByVal theText As String)

    ''' <summary>
    ''' This event is used to put text into the main status bar of the UI
    ''' </summary>
    ''' <remarks></remarks>
    Public Event UpdateStatusText As UpdateStatusTextEventHandler

    ''' <summary>
    ''' This is the list of Cooling Plants - the main object of this control
    ''' </summary>
    ''' <remarks></remarks>
    Private _CoolPlantList As CoolingPlantList

    ''' <summary>
    ''' This is the list of Cooling Plants - the main object of this control
    ''' </summary>
    ''' <remarks></remarks>
    Property CoolPlantList() As CoolingPlantList
        Get
            Return _CoolPlantList
        End Get
        Set(ByVal value As CoolingPlantList)
            ' A Nothing value is ignored, so the current list and editors are kept.
            If value IsNot Nothing Then
                _CoolPlantList = value

                'Refresh the GUI
                RefreshView()

            End If
        End Set
    End Property


    ''' <summary>
    ''' Refresh the display when a new object is set.
    ''' </summary>
    ''' <remarks>This was split out from the property’s Set above
    ''' because the designer calls the value-set when the form loads and sets the
    ''' underlying object to nothing.
    ''' If your set code has an end-edit event, then it will also get unwantedly
    ''' called.
    ''' </remarks>
    Private Sub RefreshView(Optional ByVal SelectItemIx As Integer = 0)

        'Refresh the GUI
        If CoolPlantList Is Nothing Then Exit Sub
        ' The panel stays hidden while editors are rebuilt and is shown again only after the
        ' selected editor is scrolled into view.
        Me.MainFlowLayoutPanel.Visible = False
        UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)

        For Each coolingPlant As CoolingPlant In CoolPlantList
            Dim control As New CoolingPlantControl
            control.CoolPlantBindingSource.DataSource = coolingPlant
            ' Each editor fills the panel's client width minus its margins. For example, a client
            ' width of 437 with margins of 3 and 3 gives 431.
            control.Width = Me.MainFlowLayoutPanel.ClientSize.Width - control.Margin.Left - control.Margin.Right
            AddHandler control.DescriptionChanged, AddressOf ListChangedEventTrigger
            AddHandler control.UpdateStatusText, AddressOf HandleStatusText
            Me.MainFlowLayoutPanel.Controls.Add(control)
        Next

        ' With no plants there is no editor at SelectItemIx to scroll to or focus.
        If CoolPlantList.Count = 0 Then Exit Sub
        ' Put the control in view and focus on Description
        With DirectCast(Me.MainFlowLayoutPanel.Controls(SelectItemIx), CoolingPlantControl)
            Me.MainFlowLayoutPanel.AutoScrollPosition = _
                        New System.Drawing.Point(0, .Top)
            Me.MainFlowLayoutPanel.Visible = True
            .DescriptionTextBox.Focus()
        End With

    End Sub


    ''' <summary>
    ''' Delegate for ListChanged
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub ListChangedEventHandler()

    ''' <summary>
    ''' Called when this is a change in the list (An item added or removed)
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ListChanged As ListChangedEventHandler


    ''' <summary>
    ''' Trigger the ListChanged event
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ListChangedEventTrigger()
        RaiseEvent ListChanged()
    End Sub


    ''' <summary>
    ''' Add a new plant when the plus button is clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs) _
        Handles BindingNavigatorAddNewItem.Click

        Call CoolPlantList.AddNewPlant()

        ' Focus goes to the last editor in the list.
        RefreshView(CoolPlantList.Count - 1)
        'Trigger EUI Recalc(because equip control changes need recalc now.)
        ListChangedEventTrigger()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) _
        Handles BindingNavigatorDeleteItem.Click


        ' plantIx counts editors in panel order, which matches the list order because RefreshView
        ' adds one editor per plant in list order.
        Dim plantIx As Integer = 0
        For Each uc As Control In MainFlowLayoutPanel.Controls
            ' The cast holds because RefreshView adds only CoolingPlantControl items to this
            ' panel.
            Dim theCtrl As CoolingPlantControl = DirectCast(uc, CoolingPlantControl)

            ' The plant to delete is the one whose editor holds the keyboard focus. If none does,
            ' the loop falls through to the message below.
            If theCtrl.ContainsFocus Then
                Dim oldColor As Color = theCtrl.BackColor

                theCtrl.BackColor = Color.LightPink
                Dim MsgBoxResult As MsgBoxResult = MsgBox("Do you want to Delete the highlighted " + theCtrl.DescriptionTextBox.Text + " plant?", MsgBoxStyle.OkCancel, "Delete Plant")
                If MsgBoxResult = Microsoft.VisualBasic.MsgBoxResult.Ok Then
                    ' The panel is emptied before the plant is removed. Exit Sub follows right
                    ' after, so the loop never continues over the cleared collection.
                    UI_Helpers.ClearAndDisposeControls(MainFlowLayoutPanel)

                    Me.CoolPlantList.RemoveAt(plantIx)
                    ' Selects the plant above the removed one, or the first. For example, deleting
                    ' index 2 selects index 1, and deleting index 0 selects index 0.
                    RefreshView(Math.Max(plantIx - 1, 0))
                    'Trigger EUI Recalc(because equip control changes need recalc now.)
                    ListChangedEventTrigger()
                Else
                    theCtrl.BackColor = oldColor
                End If

                Exit Sub
            Else
                plantIx += 1
            End If
        Next

        MsgBox("You must click on an Input in the Plant that you want to delete.", MsgBoxStyle.Exclamation, "Select Plant to Delete")

    End Sub

    'If the size changes - reposition the layout panel
    Private Sub MainFlowLayoutPanel_Resize(sender As Object, e As EventArgs) Handles MainFlowLayoutPanel.Resize
        For Each uc As Control In Me.MainFlowLayoutPanel.Controls
            uc.Width = Me.MainFlowLayoutPanel.ClientSize.Width - uc.Margin.Left - uc.Margin.Right

        Next

    End Sub


    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub

End Class
