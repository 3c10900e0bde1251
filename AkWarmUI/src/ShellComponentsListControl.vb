' Shows a building's shell components as a grid grouped under one header row per category, and
' places an editor for the selected component in a panel beside it. ShellComponentsList is the
' only store: ShellComponentsGridRefresh recalculates each component and rebuilds every row by
' hand, while ShellComponentsGridUpdate rewrites the existing rows in place when the open editor
' reports changed inputs. Selecting a component row builds an editor through
' ShowShellComponentControlOfAppropriateType and binds the improvement box to that component; a
' header row, marked by a negative ID, clears the editor instead. Double-click, context menu,
' button and garage wizard all append through CreateNewShellComponentObject or the wizard loop and
' then rebuild the grid, so any change to the list needs a refresh before the grid shows it.
Imports AkWarmCalc

Public Class ShellComponentsListControl

    ''' <summary>
    ''' Backing list for the grid, replaced as a whole by the property setter.
    ''' </summary>
    Private _ShellComponentsList As New ShellComponentList
    ''' <summary>
    ''' The setter repoints the binding source at the new list but does not rebuild the grid rows;
    ''' they only follow the list after the next ShellComponentsGridRefresh, such as the one at
    ''' Load.
    ''' </summary>
    Public Property ShellComponentsList() As ShellComponentList
        Get
            Return _ShellComponentsList
        End Get
        Set(ByVal value As ShellComponentList)
            _ShellComponentsList = value
            BindingToShellComponents.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Kept only to be handed to the improvement control each time a component is selected.
    ''' </summary>
    Private _LocationProvider As AkWarmCalc.IHasLocation
    Public Property LocationProvider() As AkWarmCalc.IHasLocation
        Get
            Return _LocationProvider
        End Get
        Set(ByVal value As AkWarmCalc.IHasLocation)
            _LocationProvider = value
        End Set
    End Property

    ''' <summary>
    ''' The rebuild is skipped in the designer, where it would run component calculations on the
    ''' list at design time.
    ''' </summary>
    Private Sub ShellComponentsListControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.DesignMode = False Then
            ShellComponentsGridRefresh()
        End If
    End Sub

    ''' <summary>
    ''' Only runs when an editor is shown; the panel only ever holds the single
    ''' ShellComponentControl added when a row is selected, so index 0 is that editor. Invalid
    ''' inputs cancel validation so focus cannot leave the control.
    ''' </summary>
    Private Sub ShellComponentsListControl_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        If PanelShellInputs.Controls.Count > 0 Then
            If DirectCast(PanelShellInputs.Controls.Item(0), ShellComponentControl).ValidateShellComponentInputs(False) = False Then
                e.Cancel = True
            Else
                DataGridViewShellComponentsByCategory.ClearSelection()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a category to its component types; the first entry is the default that a header
    ''' double-click creates. A category not listed returns an empty list.
    ''' </summary>
    Private Function ShellComponentTypesByCategory(ShellCategory As ShellComponentList.ShellCategory) As List(Of ShellComponent.ShellCompType)
        Dim ShellComponentTypes As New List(Of ShellComponent.ShellCompType)
        Select Case ShellCategory
            Case ShellComponentList.ShellCategory.Ceiling
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Cathedral_Ceiling)
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Ceiling_with_Attic)
            Case ShellComponentList.ShellCategory.Door
                ShellComponentTypes.Add(ShellComponent.ShellCompType.External_Door)
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Garage_Door)
            Case ShellComponentList.ShellCategory.Floor
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Above_grade_Floor)
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Below_grade_Floor_Center)
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Below_grade_Floor_Perimeter)
            Case ShellComponentList.ShellCategory.Wall
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Above_grade_Wall)
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Below_grade_Wall)
            Case ShellComponentList.ShellCategory.Window
                ShellComponentTypes.Add(ShellComponent.ShellCompType.Window)
        End Select
        Return ShellComponentTypes
    End Function

    Private Sub ShellComponentsGridRefresh()
        Me.UseWaitCursor = True

        ' Order of the categories to include in the list
        Dim OrderedShellCategories() As ShellComponentList.ShellCategory = {ShellComponentList.ShellCategory.Floor, _
                                                                             ShellComponentList.ShellCategory.Wall, _
                                                                             ShellComponentList.ShellCategory.Door, _
                                                                             ShellComponentList.ShellCategory.Window, _
                                                                             ShellComponentList.ShellCategory.Ceiling}

        ' Clearing the selection first raises SelectionChanged with nothing selected, which
        ' empties the editor panel before the rows it belonged to disappear.
        DataGridViewShellComponentsByCategory.ClearSelection()
        DataGridViewShellComponentsByCategory.Rows.Clear()
        For Each category As ShellComponentList.ShellCategory In OrderedShellCategories
            ' -99 in the ID column marks a category header row. SelectionChanged treats any
            ' negative ID as a header, and ShellComponentsGridUpdate skips -99 rows when
            ' recalculating.
            ' Items are always sorted in this order when this routine is called.
            ' The category description gets an "s" so it reads as a plural heading.
            DataGridViewShellComponentsByCategory.Rows.Add(New Object() {-99S, category, UI_Helpers.GetEnumDescription(category) + "s", "", "", _
                ShellComponentsList.AreaSummary.Item(category)})
            ' Grey background marks the header rows visually.
            DataGridViewShellComponentsByCategory.Rows.Item(DataGridViewShellComponentsByCategory.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            ' Each component is recalculated before its row is built, so the R-value and area
            ' shown are current; a failure in either call shows a total R of 0 rather than
            ' stopping the rebuild.
            For Each tempShellComponent As ShellComponent In ShellComponentsList.FindAll(Function(s) s.ShellCateg = category)
                Try
                    tempShellComponent.Calculate(-99)
                    tempShellComponent.UpdateTotalR()
                Catch ex As Exception
                    tempShellComponent.SetTotalR(0) 'To prevent 000000 from being displayed in the grid (this can happen when a space has been added, but has no areas yet and it's temp is set to off.
                End Try
                ' The array is positional, so its order must match the grid's column order;
                ' component rows carry their real ID, which is never the header value -99.
                Dim row() As Object = {tempShellComponent.ID, category, "  " + UI_Helpers.GetEnumDescription(tempShellComponent.CompTypeID) + ": " + UI_Helpers.GetEnumDescription(tempShellComponent.Temp), tempShellComponent.IDname, tempShellComponent.TotalR, tempShellComponent.GrossArea}
                DataGridViewShellComponentsByCategory.Rows.Add(row)
                tempShellComponent = Nothing
            Next
        Next

        ' Row 0 always exists because a header row is added for each of the five categories, so
        ' this never indexes an empty grid.
        DataGridViewShellComponentsByCategory.CurrentCell = DataGridViewShellComponentsByCategory.Rows(0).Cells(2)
        Me.UseWaitCursor = False
    End Sub

    'This is a quicker way to update the areas and total R-value when airsealing, insulation or an improvement has been selected.
    Private Sub ShellComponentsGridUpdate()
        Dim ID As Short
        Dim category As ShellComponentList.ShellCategory
        For Each row As DataGridViewRow In DataGridViewShellComponentsByCategory.Rows
            ' Cell values are converted implicitly to Short and to the category enum.
            ID = row.Cells("ColumnID").Value
            category = row.Cells("ColumnCategory").Value
            If ID <> -99 Then
                Dim tempShellComponent As ShellComponent = ShellComponentsList.Find(Function(x) x.ID = ID)
                Try
                    tempShellComponent.Calculate(-99)
                    tempShellComponent.UpdateTotalR()
                Catch ex As Exception
                    tempShellComponent.SetTotalR(0) 'To prevent 000000 from being displayed in the grid (this can happen when a space has been added, but has no areas yet and it's temp is set to off.
                End Try
                row.Cells("ColumnComponentName").Value = tempShellComponent.IDname
                row.Cells("ColumnComponentType").Value = "  " + UI_Helpers.GetEnumDescription(tempShellComponent.CompTypeID) + ": " + UI_Helpers.GetEnumDescription(tempShellComponent.Temp)
                row.Cells("ColumnRValue").Value = tempShellComponent.TotalR
                row.Cells("ColumnArea").Value = tempShellComponent.GrossArea
                ' Available sets the "*" marker in the HasImprovement column and clears it
                ' otherwise, so the grid flags components that have an improvement.
                If tempShellComponent.Available Then
                    row.Cells("HasImprovement").Value = "*"
                Else
                    row.Cells("HasImprovement").Value = ""
                End If
                tempShellComponent = Nothing
            Else
                ' Header rows only refresh their area total from the list's AreaSummary for that
                ' category.
                If category <> -99 Then 'Category Header rows
                    row.Cells("ColumnArea").Value = ShellComponentsList.AreaSummary.Item(category)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A double-click on a header row adds a component of that category's first type, for example
    ''' Above_grade_Floor under the Floor header; a double-click on a component row does nothing
    ''' here.
    ''' </summary>
    Private Sub DataGridViewShellComponentsByCategory_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewShellComponentsByCategory.MouseDoubleClick
        Dim hti As DataGridView.HitTestInfo = Me.DataGridViewShellComponentsByCategory.HitTest(e.X, e.Y)
        If hti.Type = DataGridViewHitTestType.Cell Then
            Dim clickedRow As DataGridViewRow = DataGridViewShellComponentsByCategory.Rows(hti.RowIndex)
            If clickedRow.Cells("ColumnID").Value < 0 Then
                AddShellComponent(CreateNewShellComponentObject(ShellComponentTypesByCategory(clickedRow.Cells("ColumnCategory").Value)(0)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Right-click builds a fresh menu: one "Add a ..." item per type in the clicked row's
    ''' category, each tagged with its type, then a Delete item tagged with the ID for component
    ''' rows only. For a door row with ID 3 that gives two add items, one delete item and the two
    ''' generic items.
    ''' </summary>
    Private Sub DataGridViewShellComponentsByCategory_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewShellComponentsByCategory.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim cxm As New System.Windows.Forms.ContextMenu
            Dim hti As DataGridView.HitTestInfo = Me.DataGridViewShellComponentsByCategory.HitTest(e.X, e.Y)
            If hti.Type = DataGridViewHitTestType.Cell Then
                Dim clickedRow As DataGridViewRow = DataGridViewShellComponentsByCategory.Rows(hti.RowIndex)
                For Each componentType In ShellComponentTypesByCategory(clickedRow.Cells("ColumnCategory").Value)
                    Dim mi As New System.Windows.Forms.MenuItem("Add a " + UI_Helpers.GetEnumDescription(componentType), AddressOf ButtonAddNewShellComponent_Click)
                    mi.Tag = componentType
                    cxm.MenuItems.Add(mi)
                Next
                If clickedRow.Cells("ColumnID").Value >= 0 Then
                    Dim mi As New System.Windows.Forms.MenuItem("Delete this " & clickedRow.Cells("ColumnComponentType").Value, AddressOf ButtonDeleteComponent_Click)
                    mi.Tag = clickedRow.Cells("ColumnID").Value
                    cxm.MenuItems.Add(mi)
                End If
            End If
            ' These generic items carry no Tag, so ButtonAddNewShellComponent_Click falls through
            ' to the dialog and ButtonAddGarage_Click ignores the sender.
            cxm.MenuItems.Add("Add Component...", AddressOf ButtonAddNewShellComponent_Click)
            cxm.MenuItems.Add("Add Garage...", AddressOf ButtonAddGarage_Click)
            ' The position is the mouse point in grid coordinates, because the menu is shown
            ' relative to the grid.
            cxm.Show(DataGridViewShellComponentsByCategory, e.Location)
            cxm = Nothing
        End If
    End Sub

    Private Sub DataGridViewShellComponentsByCategory_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewShellComponentsByCategory.SelectionChanged
        With DataGridViewShellComponentsByCategory
            Dim ID As Short
            ' No selected row is treated the same as a header row by using ID -1.
            If .Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                'No Rows have been selected
                ID = -1
            Else
                ID = .SelectedRows.Item(0).Cells("ColumnID").Value
            End If
            If ID < 0 Then
                'This is a header row (garage, attic etc..), so clear the selection.
                .ClearSelection()
                UI_Helpers.ClearAndDisposeControls(PanelShellInputs)
                ' With no editor shown the list panel takes the whole client area; selecting a
                ' component shrinks it back to the placeholder size.
                PanelShellComponentsList.Size = Me.ClientSize
                ButtonDeleteComponent.Visible = False
            Else
                ' The component is looked up by the row's ID, not by row index, since header rows
                ' are interleaved with component rows.
                Dim selectedShellComponent As ShellComponent = ShellComponentsList.Find(Function(x) x.ID = ID)
                ShowShellComponentControlOfAppropriateType(selectedShellComponent)
                ButtonDeleteComponent.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Serves both the button and the context-menu items: a Tag on the sender is taken as the
    ''' component type, and no Tag opens the dialog. A cancelled dialog leaves NewShellComponent as
    ''' Nothing, which AddShellComponent ignores.
    ''' </summary>
    Private Sub ButtonAddNewShellComponent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddNewShellComponent.Click
        Dim NewShellComponent As ShellComponent = Nothing
        If Not sender.Tag Is Nothing Then
            NewShellComponent = CreateNewShellComponentObject(sender.Tag)
        Else
            'Add Component
            Dim frm As New AddShellComponentDialog2
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                NewShellComponent = CreateNewShellComponentObject(frm.ComponentType)
            End If
            frm.Dispose()
        End If
        AddShellComponent(NewShellComponent)
    End Sub

    ''' <summary>
    ''' After the rebuild, the row whose ID matches the new component becomes current and selected,
    ''' which raises SelectionChanged and opens its editor. Header IDs are -99 and new IDs are never
    ''' negative, so a header row cannot match.
    ''' </summary>
    Private Sub AddShellComponent(NewShellComponent As ShellComponent)
        If Not NewShellComponent Is Nothing Then
            ShellComponentsGridRefresh()
            For Each row As DataGridViewRow In DataGridViewShellComponentsByCategory.Rows
                If row.Cells.Item("ColumnID").Value = NewShellComponent.ID Then
                    Me.DataGridViewShellComponentsByCategory.CurrentCell = Me.DataGridViewShellComponentsByCategory.Item(2, row.Index)
                    Me.DataGridViewShellComponentsByCategory.CurrentCell.Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub ButtonDeleteComponent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteComponent.Click
        With DataGridViewShellComponentsByCategory
            Dim IDToDelete As Short

            ' A menu item carries the ID in its Tag; the button uses the selected row. Any other
            ' sender gives -1, breaks into an attached debugger, and deletes nothing.
            If TypeOf sender Is MenuItem Then
                IDToDelete = sender.tag
            ElseIf TypeOf sender Is Button Then
                If .Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                    'No Rows have been selected
                    IDToDelete = -1
                Else
                    IDToDelete = .SelectedRows.Item(0).Cells("ColumnID").Value
                End If
            Else
                IDToDelete = -1
                Debugger.Break()
            End If

            ' Negative IDs belong to header rows or to no selection and are never deleted.
            If IDToDelete >= 0 Then
                DeleteShellComponent(IDToDelete)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Asks for confirmation, removes the component with the given ID and rebuilds the grid.
    ''' Returns True only when the user answers Yes.
    ''' </summary>
    Public Function DeleteShellComponent(ByVal ID As Short) As Boolean
        If MsgBox("Permanently delete this shell component?", MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            With ShellComponentsList
                .Remove(.Find(Function(x) x.ID = ID))
            End With
            ShellComponentsGridRefresh()
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' Each wizard component gets an ID one above the list's current maximum, computed again for
    ''' every component because each one is added before the next. With IDs up to 4, three
    ''' components get 5, 6 and 7.
    ''' </summary>
    Private Sub ButtonAddGarage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddGarage.Click
        Dim wiz As New GarageWizard
        If wiz.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each NewShellComponent As ShellComponent In wiz.ShellComponents
                Try
                    NewShellComponent.ID = (From x In ShellComponentsList Select x.ID).Max + 1
                Catch
                    NewShellComponent.ID = 0
                End Try
                ' Because List(Of T).Add is not overridable, the cast makes this call List's own
                ' Add even if ShellComponentList declares its own Add.
                DirectCast(ShellComponentsList, List(Of ShellComponent)).Add(NewShellComponent)
            Next
            ' One rebuild after all components are added; unlike AddShellComponent, no new row is
            ' selected.
            ShellComponentsGridRefresh()
        End If
        wiz.Dispose()
    End Sub

    ''' <summary>
    ''' Chooses the editor class for the component's type, falling back to the base
    ''' ShellComponentControl for any other type. Configures and wires it, then swaps it into the
    ''' panel and binds the improvement box to the same component.
    ''' </summary>
    Private Sub ShowShellComponentControlOfAppropriateType(SelectedShellComponent As ShellComponent)
        'Create control of appropriate type
        Dim tempControl As ShellComponentControl
        Select Case SelectedShellComponent.CompTypeID
            Case ShellComponent.ShellCompType.Above_grade_Floor
                tempControl = New ShellAboveGradeFloorControl
            Case ShellComponent.ShellCompType.Above_grade_Wall
                tempControl = New ShellAboveGradeWallControl
            Case ShellComponent.ShellCompType.Below_grade_Floor_Center
                tempControl = New ShellBelowGradeFloorCenter
            Case ShellComponent.ShellCompType.Below_grade_Floor_Perimeter
                tempControl = New ShellBelowGradeFloorPerimeter
            Case ShellComponent.ShellCompType.Below_grade_Wall
                tempControl = New ShellBelowGradeWallControl
            Case ShellComponent.ShellCompType.Cathedral_Ceiling
                tempControl = New ShellCeilingCathedralControl
            Case ShellComponent.ShellCompType.Ceiling_with_Attic
                tempControl = New ShellCeilingAtticControl
            Case ShellComponent.ShellCompType.External_Door
                tempControl = New ShellDoorControl
            Case ShellComponent.ShellCompType.Garage_Door
                tempControl = New ShellGarageDoorControl
            Case ShellComponent.ShellCompType.Window
                tempControl = New ShellWindowControl
            Case Else
                tempControl = New ShellComponentControl
        End Select

        ' Preventing focus change on invalid input keeps the user inside the editor until its
        ' inputs validate.
        tempControl.ShowTemperatureSelector = False
        tempControl.DataSource = SelectedShellComponent
        tempControl.Dock = DockStyle.Top
        tempControl.AutoValidate = Windows.Forms.AutoValidate.EnablePreventFocusChange
        ' Status text is passed on to RaiseStatusEvent, and each input change refreshes the grid
        ' in place.
        AddHandler tempControl.UpdateStatusText, AddressOf ShellComponent_UpdateStatusText
        AddHandler tempControl.ShellInputsChanged, AddressOf ShellComponent_InputsChanged

        'Assign the control to the panel
        With PanelShellInputs
            ' Disposing a child removes it from the panel, so the loop runs until the panel is
            ' empty and old editors with their handlers are released.
            Do While .Controls.Count
                .Controls.Item(0).Dispose()
            Loop
            .Controls.Clear()
            .Controls.Add(tempControl)
        End With

        'Resize the grid
        PanelShellComponentsList.Size = PanelShellComponentsListPlaceholder.Size

        'Connect up the improvements box.
        UI_Helpers.ListControl_SetListDatasource(ImprovementInputsControlShellComponent, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("ShellImprovement", "Active = True and CompTypeID = " & SelectedShellComponent.CompTypeID, "Order"), Nothing, "ValueShort", "No Improvement", "Name", "ID")
        ImprovementInputsControlShellComponent.BoilerplateCategory = SelectedShellComponent.BoilerplateCategory
        ' From here the binding source holds the single selected component, which the improvement
        ' validation reads back as its Current item.
        BindingToShellComponents.DataSource = SelectedShellComponent
        ImprovementInputsControlShellComponent.LibraryCostsProvider = SelectedShellComponent
        ImprovementInputsControlShellComponent.LocationProvider = Me.LocationProvider

        ' Reading the first binding now shows the new component's improvement value at once
        ' instead of waiting for the binding to refresh.
        ImprovementInputsControlShellComponent.DataBindings(0).ReadValue()
        tempControl.Focus()
    End Sub

    ''' <summary>
    ''' Creates the subclass for the type, gives it an ID one above the largest in the list and
    ''' appends it. With IDs 0, 2 and 5 the new one gets 6; deleted IDs below the maximum are not
    ''' reused. An unhandled type shows a message and returns Nothing.
    ''' </summary>
    Private Function CreateNewShellComponentObject(ComponentType As ShellComponent.ShellCompType) As ShellComponent
        Dim tempShellComponent As ShellComponent
        Select Case ComponentType
            Case ShellComponent.ShellCompType.Above_grade_Floor
                tempShellComponent = New Sh_AboveFloor
            Case ShellComponent.ShellCompType.Above_grade_Wall
                tempShellComponent = New Sh_AboveWall
            Case ShellComponent.ShellCompType.Below_grade_Floor_Center
                tempShellComponent = New Sh_BelowFloorCenter
            Case ShellComponent.ShellCompType.Below_grade_Floor_Perimeter
                tempShellComponent = New Sh_BelowFloorPerim
            Case ShellComponent.ShellCompType.Below_grade_Wall
                tempShellComponent = New Sh_BelowWall
            Case ShellComponent.ShellCompType.Cathedral_Ceiling
                tempShellComponent = New Sh_CeilingCathedral
            Case ShellComponent.ShellCompType.Ceiling_with_Attic
                tempShellComponent = New Sh_CeilingAttic
            Case ShellComponent.ShellCompType.External_Door
                tempShellComponent = New Sh_ExternalDoor
            Case ShellComponent.ShellCompType.Garage_Door
                tempShellComponent = New Sh_GarageDoor
            Case ShellComponent.ShellCompType.Window
                tempShellComponent = New Sh_Window
            Case Else
                MsgBox("Unhandled shell component: " & ComponentType)
                Return Nothing
        End Select
        Try
            If ShellComponentsList.Count > 0 Then
                tempShellComponent.ID = (From x In ShellComponentsList Select x.ID).Max + 1
            Else
                tempShellComponent.ID = 0
            End If
        Catch
            tempShellComponent.ID = 0
        End Try

        DirectCast(ShellComponentsList, List(Of ShellComponent)).Add(tempShellComponent)
        Return tempShellComponent
    End Function

    Private Sub ShellComponent_UpdateStatusText(ByVal StatusText As String)
        RaiseStatusEvent(StatusText)
    End Sub

    ''' <summary>
    ''' Input changes use the in-place update rather than a rebuild, so the editor being typed in is
    ''' not disposed.
    ''' </summary>
    Private Sub ShellComponent_InputsChanged()
        ShellComponentsGridUpdate()
    End Sub

    ''' <summary>
    ''' Validates the improvement of the component in the binding source and lists each message as a
    ''' "- " line in a modal dialog. Any message cancels validation and returns focus to the
    ''' improvement box.
    ''' </summary>
    Private Sub ImprovementInputsControlShellComponent_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ImprovementInputsControlShellComponent.Validating
        'Create a new validator
        Dim x As New DataAttributes.Validator
        Dim messages As DataAttributes.MessageList

        'Placeholder for messages
        Dim errMsg As String = ""

        'Validate the object against the UI
        messages = x.Validate(DirectCast(BindingToShellComponents.Current, ShellComponent).ShellImprovement, Nothing)
        For Each item As DataAttributes.ValidationMessage In messages
            errMsg += "- " & item.Message & vbNewLine
        Next

        If messages.Count > 0 Then

            'Show the errors
            errMsg = "You must fix the following error(s)." & vbNewLine & vbNewLine & errMsg
            Dim uxMessages As New DialogMessageList
            With uxMessages
                .Text = "Invalid Entry"
                .RichTextBoxMessages.Text = errMsg
                .OK_Button.Text = "Resume Editing"
                .Cancel_Button.Visible = False
            End With

            'Display dialog
            uxMessages.ShowDialog()
            uxMessages.Dispose()

            'Cancel out
            e.Cancel = True
            ImprovementInputsControlShellComponent.Focus()

        End If

    End Sub
End Class
