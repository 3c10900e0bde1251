' Shell tab of the Building form, plus ventilation-retrofit and HVAC plant-list handlers. The
' shell grid shows one gray header row per category, each followed by that category's components.
' Each grid row stores a component ID and a category. Header rows use -99 as the ID, and component
' rows use -99 as the category. That lets the code tell the two kinds of row apart when a row is
' selected, updated or deleted. Selecting a component row loads a type-specific editor into
' PanelShellInputs. That editor's ShellInputsChanged event calls back into an in-place grid
' update. All handlers read and change the shared ThisAkWarmProject.Bldg.BldgInputs.
#Region " Imports "
Imports System.Math
Imports AkWarmCalc
Imports AkWarmCalc.ShellComponentList
Imports AkWarmCalc.ShellComponent
Imports AkWarmCalc.GenericLoad
Imports System.ComponentModel
Imports DataAttributes
Imports HPXML
#End Region

Partial Public Class Building
    Inherits Form


#Region "Home Shell Components Tab"
    ''' <summary>
    ''' Leaving the shell tab runs the open editor's validation, and a failure cancels the tab
    ''' switch. Only Controls(0) is checked because the panel never holds more than one editor: it
    ''' is emptied before each new editor is added.
    ''' </summary>
    Private Sub TabControlHomeInputs_Deselecting(sender As Object, e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControlHomeInputs.Deselecting
        If e.TabPage Is TabShell Then
            If PanelShellInputs.Controls.Count > 0 Then
                If Not DirectCast(PanelShellInputs.Controls(0), ShellComponentControl).ValidateShellComponentInputs(False) Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

#Region "Home Shell Components Grid"
    ''' <summary>
    ''' Rebuilds the grid from nothing, so use it after components are added or removed. It does
    ''' nothing unless the shell tab is showing.
    ''' </summary>
    Private Sub ShellComponentsGridRefresh()
        'fills the shell components home page datagridview in grouped order.
        'calls ShellComponentsGridUpdate() to update existing component rows.
        If TabControlHomeInputs.SelectedTab.Name <> "TabShell" Then Exit Sub
        UseWaitCursor = True
        Dim Categories() As ShellComponentList.ShellCategory =
            New ShellCategory() {ShellCategory.Ceiling, ShellCategory.Wall, ShellCategory.Floor, ShellCategory.Door, ShellCategory.Window}
        ' Clearing the selection before the rows means no stale component stays selected while the
        ' grid is being rebuilt.
        DataGridViewShellComponentsByCategory.ClearSelection()
        DataGridViewShellComponentsByCategory.Rows.Clear()
        For Each Category As ShellCategory In Categories
            ' Header row: ID -99S marks it as not a component, and the second cell holds the real
            ' category that the update pass reads. Its area cell is the category total taken from
            ' AreaSummary.
            DataGridViewShellComponentsByCategory.Rows.Add(New Object() {-99S, Category, GetEnumDescription(Category) & "s", "", "", ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.AreaSummary()(Category)})
            DataGridViewShellComponentsByCategory.Rows(DataGridViewShellComponentsByCategory.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            For Each ShellComponent As ShellComponent In ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.FindAll(Function(Ah) Ah.ShellCateg = Category)
                ' Calculate must run before UpdateTotalR. If either one throws, for example on
                ' incomplete inputs, the component shows an R-value of 0 and the rest of the grid
                ' is still built.
                Try
                    ShellComponent.Calculate()
                    ShellComponent.UpdateTotalR()
                Catch ex As Exception
                    ShellComponent.SetTotalR(0)
                End Try
                ' Component row: the category cell is -99S, so the update pass treats it as a
                ' component and not as a header. The text cell is indented two spaces under its
                ' header.
                DataGridViewShellComponentsByCategory.Rows.Add(New Object() {ShellComponent.ID, -99S, "  " & GetEnumDescription(ShellComponent.CompTypeID) & ": " & GetEnumDescription(ShellComponent.Temp), ShellComponent.IDname, ShellComponent.TotalR, ShellComponent.GrossArea})
            Next
        Next
        ' Rows(0) always exists because five header rows are added above. Putting the current cell
        ' on the first header's text cell leaves no component selected.
        DataGridViewShellComponentsByCategory.CurrentCell = DataGridViewShellComponentsByCategory.Rows(0).Cells(2)
        UseWaitCursor = False
    End Sub
    ''' <summary>
    ''' Keeps the row layout, current cell and scroll position, and only rewrites the values that
    ''' edits can change. This lets it run on every editor change without rebuilding the grid.
    ''' </summary>
    Private Sub ShellComponentsGridUpdate()
        'Called from .Validating and ShellInputsChanged.
        'Updates component calculations without updating layout of the component list in the grid.
        Dim OneSC As ShellComponent 'one form of shell component, to avoid repeated casting
        For Each Row As DataGridViewRow In DataGridViewShellComponentsByCategory.Rows
            'Get ID number stored in grid
            Dim RowID As Short = CShort(Row.Cells("ColumnID").Value)
            ' Component rows store -99 as their category, so only header rows reach the area-total
            ' branch below.
            Dim Category As ShellCategory = CType(Row.Cells("ColumnCategory").Value, ShellCategory)
            If RowID <> -99 Then 'Row is an actual component
                ' Finds the component by the ID stored in the row, so it depends on the grid
                ' having been rebuilt since the last add or remove.
                OneSC = ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.Find(Function(SC As ShellComponent) SC.ID = RowID)
                ' Same fallback as the rebuild: a failed calculation shows R = 0 and does not stop
                ' the loop over the remaining rows.
                Try
                    OneSC.Calculate()
                    OneSC.UpdateTotalR()
                Catch ex As Exception
                    OneSC.SetTotalR(0)
                End Try
                'Update name, R-value, and area cells in grid
                Row.Cells("ColumnComponentName").Value = OneSC.IDname
                Row.Cells("ColumnComponentType").Value = "  " & GetEnumDescription(OneSC.CompTypeID) & ": " & GetEnumDescription(OneSC.Temp)
                Row.Cells("ColumnRValue").Value = OneSC.TotalR
                Row.Cells("ColumnArea").Value = OneSC.GrossArea
            ElseIf Category <> CType(-99, ShellCategory) Then
                'Row is for totals but not currently for subtotals
                Row.Cells("ColumnArea").Value = ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.AreaSummary()(Category)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Right-click menu: the add entries reuse the add buttons' click handlers. A Delete entry
    ''' appears only when the click is on a component row, because header rows hold -99 in ColumnID.
    ''' </summary>
    Private Sub DataGridViewShellComponentsByCategory_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewShellComponentsByCategory.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim cm As New ContextMenu
            cm.MenuItems.Add("Add Component...", AddressOf ButtonAddNewShellComponent_Click)
            cm.MenuItems.Add("Add Garage...", AddressOf ButtonAddGarage_Click)
            Dim dgvHTI As DataGridView.HitTestInfo = DataGridViewShellComponentsByCategory.HitTest(e.X, e.Y)
            If dgvHTI.Type = DataGridViewHitTestType.Cell Then
                Dim row As DataGridViewRow = DataGridViewShellComponentsByCategory.Rows(dgvHTI.RowIndex)
                If row.Cells("ColumnID").Value >= 0 Then
                    ' The row's type text already starts with two spaces, which separate it from
                    ' the word Delete.
                    Dim TargetMenuItem As New MenuItem("Delete" & row.Cells("ColumnComponentType").Value, AddressOf ButtonDeleteComponent_Click)
                    ' The component ID travels in the menu item's Tag, and
                    ' ButtonDeleteComponent_Click reads it from there when a MenuItem is the
                    ' sender.
                    TargetMenuItem.Tag = row.Cells("ColumnID").Value
                    cm.MenuItems.Add(TargetMenuItem)
                End If
            End If
            Call cm.Show(DataGridViewShellComponentsByCategory, e.Location)
        End If
    End Sub
    ''' <summary>
    ''' Moves the editor panel to follow the grid selection. An empty selection, a header row or a
    ''' row with no ID all give a negative ID. A negative ID empties the panel and lets the list use
    ''' the whole tab.
    ''' </summary>
    Private Sub DataGridViewShellComponentsByCategory_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewShellComponentsByCategory.SelectionChanged
        With DataGridViewShellComponentsByCategory
            Dim ComponentID As Short
            If .Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                ComponentID = -1
            Else
                ' A row added to the grid is selected before its cells are filled: no component yet.
                ComponentID = CShort(If(.SelectedRows(0).Cells("ColumnID").Value, -1S))
            End If
            If ComponentID < 0 Then
                'Selected Category row, deselect
                .ClearSelection()
                ' Dispose takes each control out of the panel's collection, so this loop ends once
                ' the panel is empty. The old editor's event handlers go with it.
                While PanelShellInputs.Controls.Count <> 0
                    PanelShellInputs.Controls(0).Dispose()
                End While
                PanelShellInputs.Controls.Clear()
                ' With no editor showing, the list takes the full client area of the tab.
                ' ShowShellComponentControlOfAppropriateType shrinks it back to the placeholder
                ' size.
                PanelShellComponentsList.Size = TabShell.ClientSize
                ButtonDeleteComponent.Visible = False
                Exit Sub
            Else
                'Selected existing component
                Dim SelectedShellComponent As ShellComponent = ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.Find(Function(ShellComponent) ShellComponent.ID = ComponentID)
                ' Loads the component's editor, binds the improvement inputs and shows the delete
                ' button.
                ShowShellComponentControlOfAppropriateType(SelectedShellComponent)
                ButtonDeleteComponent.Visible = True
                Exit Sub
            End If
        End With
    End Sub
    ''' <summary>
    ''' Adds a component of the type chosen in the dialog, rebuilds the grid, then selects the new
    ''' component's row. Selecting the row makes SelectionChanged open its editor.
    ''' </summary>
    Private Sub ButtonAddNewShellComponent_Click(sender As Object, e As EventArgs) Handles ButtonAddNewShellComponent.Click
        Dim AddComponentDialog As New AddShellComponentDialog2
        If AddComponentDialog.ShowDialog() = DialogResult.OK Then

            'create an instance of the appropriate shell component  
            Dim ShellComponent As ShellComponent
            ShellComponent = CreateNewShellComponentObject(AddComponentDialog.ComponentType)
            If ShellComponent IsNot Nothing Then
                ShellComponentsGridRefresh()
                For Each Row As DataGridViewRow In DataGridViewShellComponentsByCategory.Rows
                    ' New IDs are never negative, because they come from max+1 or 0. Header rows
                    ' hold -99, so only the new component's row can match here.
                    If Row.Cells("ColumnID").Value = ShellComponent.ID Then
                        'Select cell in target row.
                        DataGridViewShellComponentsByCategory.CurrentCell = DataGridViewShellComponentsByCategory.Item(2, Row.Index)
                        DataGridViewShellComponentsByCategory.CurrentCell.Selected = True
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' The ID to delete comes from the menu item's Tag or from the selected grid row. A value of -1
    ''' means there is nothing to delete, so no prompt is shown.
    ''' </summary>
    Private Sub ButtonDeleteComponent_Click(sender As Object, e As EventArgs) Handles ButtonDeleteComponent.Click
        Dim ID As Short
        Dim dgvSClist As DataGridView = DataGridViewShellComponentsByCategory
        'get ID to be deleted
        If TypeOf sender Is MenuItem Then
            ID = sender.tag
        ElseIf TypeOf sender Is Button Then
            If dgvSClist.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
                ID = -1
            Else
                ID = CShort(dgvSClist.SelectedRows(0).Cells("ColumnID").Value)
            End If
        Else
            ID = -1
            ' Any other sender hits Stop, which breaks into the debugger when one is attached.
            Stop
        End If
        If ID >= 0 Then
            DeleteShellComponent(ID)
        End If
    End Sub
    ''' <summary>
    ''' Returns whether the user confirmed. After a removal the grid is rebuilt, so no row keeps
    ''' pointing at the deleted ID.
    ''' </summary>
    Public Function DeleteShellComponent(ByVal ID As Short) As Boolean
        'Prompt the user for a yes / no response to deleting and
        'remove the specified shell component from the list, returning true if deleted or false if not
        If MsgBox("Permanently delete this shell component?", _
            MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            With ThisAkWarmProject.Bldg.BldgInputs.ShellComponents
                .Remove(.Find(Function(Shell) Shell.ID = ID))
            End With
            ShellComponentsGridRefresh()
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Adds every component the garage wizard produced, giving each a new ID before adding it.
    ''' </summary>
    Private Sub ButtonAddGarage_Click(sender As Object, e As EventArgs) Handles ButtonAddGarage.Click
        Dim WizardDialog As New GarageWizard()
        If WizardDialog.ShowDialog() = DialogResult.OK Then
            For Each SC As ShellComponent In WizardDialog.ShellComponents
                Try
                    ' Max is worked out again after each Add, so the IDs run on in sequence. For
                    ' example, if the highest ID is 7, three garage components get 8, 9 and 10.
                    ' Max on an empty list throws, and the catch then gives the first component ID
                    ' 0.
                    SC.ID = CShort(ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.Max(Function(x) x.ID) + 1)
                Catch ex As Exception
                    SC.ID = 0
                End Try
                ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.Add(SC)
            Next
            'force list refresh
            ShellComponentsGridRefresh()
        End If
    End Sub
    ''' <summary>
    ''' Picks the editor control that matches the component's type. Any type not listed gets the
    ''' base ShellComponentControl.
    ''' </summary>
    Private Sub ShowShellComponentControlOfAppropriateType(ByVal SelectedShellComponent As ShellComponent)
        Dim NewShellComponentControl As ShellComponentControl
        Select Case SelectedShellComponent.CompTypeID
            Case ShellCompType.Above_grade_Floor : NewShellComponentControl = New ShellAboveGradeFloorControl
            Case ShellCompType.Above_grade_Wall : NewShellComponentControl = New ShellAboveGradeWallControl
            Case ShellCompType.Below_grade_Floor_Center : NewShellComponentControl = New ShellBelowGradeFloorCenter
            Case ShellCompType.Below_grade_Floor_Perimeter : NewShellComponentControl = New ShellBelowGradeFloorPerimeter
            Case ShellCompType.Below_grade_Wall : NewShellComponentControl = New ShellBelowGradeWallControl
            Case ShellCompType.Cathedral_Ceiling : NewShellComponentControl = New ShellCeilingCathedralControl
            Case ShellCompType.Ceiling_with_Attic : NewShellComponentControl = New ShellCeilingAtticControl
            Case ShellCompType.External_Door : NewShellComponentControl = New ShellDoorControl
            Case ShellCompType.Garage_Door : NewShellComponentControl = New ShellGarageDoorControl
            Case ShellCompType.Window : NewShellComponentControl = New ShellWindowControl
            Case Else : NewShellComponentControl = New ShellComponentControl
        End Select
        NewShellComponentControl.ShowTemperatureSelector = False
        NewShellComponentControl.DataSource = SelectedShellComponent
        NewShellComponentControl.Dock = DockStyle.Top
        ' EnablePreventFocusChange keeps focus in the editor while its inputs fail validation.
        NewShellComponentControl.AutoValidate = AutoValidate.EnablePreventFocusChange
        AddHandler NewShellComponentControl.UpdateStatusText, AddressOf ShellComponent_UpdateStatusText
        ' Each edit raises ShellInputsChanged, which calls ShellComponentsGridUpdate so the grid's
        ' R-value and area keep up without a rebuild.
        AddHandler NewShellComponentControl.ShellInputsChanged, AddressOf ShellComponent_InputsChanged
        With PanelShellInputs
            ' Any earlier editor is disposed before the new one is added. This keeps one editor in
            ' the panel, which the tab-deselect check depends on.
            While .Controls.Count <> 0
                .Controls(0).Dispose()
            End While
            .Controls.Clear()
            .Controls.Add(NewShellComponentControl)
        End With
        PanelShellComponentsList.Size = PanelShellComponentsListPlaceholder.Size
        ' The improvement list holds only active energy-library improvements whose CompTypeID
        ' matches this component's type, sorted by Order. It has a "No Improvement" choice at the
        ' top.
        ListControl_SetListDatasource(ImprovementInputsControlShellComponent, EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("ShellImprovement", "Active = True and CompTypeID = " & SelectedShellComponent.CompTypeID, "Order"), Nothing, "ValueShort", "No Improvement", "Name", "ID")
        ImprovementInputsControlShellComponent.BoilerplateCategory = SelectedShellComponent.BoilerplateCategory

        ' The binding source must point at the new component before the improvement control reads
        ' its bound value below. Otherwise the control would show the previous component's
        ' improvement.
        BindingToShellComponents.DataSource = SelectedShellComponent

        ImprovementInputsControlShellComponent.LibraryCostsProvider = SelectedShellComponent
        ImprovementInputsControlShellComponent.LocationProvider = ThisAkWarmProject.Bldg.BldgInputs
        ' Pulls the newly bound component's improvement value into the improvement control.
        ImprovementInputsControlShellComponent.DataBindings(0).ReadValue()
        NewShellComponentControl.Focus()
    End Sub
    ''' <summary>
    ''' The new component is already in the project list when this returns, so the caller only has
    ''' to rebuild the grid. For an unknown type it shows a message, adds nothing and returns
    ''' Nothing.
    ''' </summary>
    Private Function CreateNewShellComponentObject(ByVal ComponentType As ShellCompType) As ShellComponent
        'create an instance of the appropriate shell component type and
        'add it to the list of shell components, returning the shell component object if successful or nothing if not
        Dim NewShellComponent As ShellComponent
        Select Case ComponentType
            Case ShellCompType.Above_grade_Floor : NewShellComponent = New Sh_AboveFloor
            Case ShellCompType.Above_grade_Wall : NewShellComponent = New Sh_AboveWall
            Case ShellCompType.Below_grade_Floor_Center : NewShellComponent = New Sh_BelowFloorCenter
            Case ShellCompType.Below_grade_Floor_Perimeter : NewShellComponent = New Sh_BelowFloorPerim
            Case ShellCompType.Below_grade_Wall : NewShellComponent = New Sh_BelowWall
            Case ShellCompType.Cathedral_Ceiling : NewShellComponent = New Sh_CeilingCathedral
            Case ShellCompType.Ceiling_with_Attic : NewShellComponent = New Sh_CeilingAttic
            Case ShellCompType.External_Door : NewShellComponent = New Sh_ExternalDoor
            Case ShellCompType.Garage_Door : NewShellComponent = New Sh_GarageDoor
            Case ShellCompType.Window : NewShellComponent = New Sh_Window
            Case Else : MsgBox("Unhandled shell component: " & ComponentType) : Return Nothing
        End Select
        Try
            ' The Count check avoids calling Max on an empty list. The catch also covers the
            ' overflow of CShort when the highest ID is 32767, and in that case ID 0 is used. For
            ' example, existing IDs 0, 1 and 4 give the new component ID 5.
            If ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.Count > 0 Then
                NewShellComponent.ID = CShort(ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.Max(Function(x) x.ID) + 1)
            Else
                NewShellComponent.ID = 0
            End If
        Catch ex As Exception
            NewShellComponent.ID = 0
        End Try
        ThisAkWarmProject.Bldg.BldgInputs.ShellComponents.Add(NewShellComponent)
        Return NewShellComponent
    End Function
    Private Sub ShellComponent_UpdateStatusText(ByVal StatusText As String)
        UpdateStatusText(StatusText)
    End Sub
    Private Sub ShellComponent_InputsChanged()
        ShellComponentsGridUpdate()
    End Sub
    ''' <summary>
    ''' Validates the improvement of the component that is currently bound. Any errors are shown
    ''' together in a dialog, one per line with a leading dash. Validation is then cancelled and
    ''' focus goes back to the improvement control.
    ''' </summary>
    Private Sub ImprovementInputsControlShellComponent_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ImprovementInputsControlShellComponent.Validating
        Dim Validator As New Validator
        Dim msgs As DataAttributes.MessageList
        Dim MsgString As String = ""

        msgs = Validator.Validate(DirectCast(BindingToShellComponents.Current, ShellComponent).ShellImprovement)
        For Each msg As DataAttributes.ValidationMessage In msgs
            MsgString &= "- " & msg.Message & vbCrLf
        Next
        If msgs.Count > 0 Then
            MsgString = "You must fix the following error(s)." & vbCrLf & vbCrLf & MsgString
            Dim DialogMessageList As New DialogMessageList
            DialogMessageList.Text = "Invalid Entry"
            DialogMessageList.RichTextBoxMessages.Text = MsgString
            DialogMessageList.OK_Button.Text = "Resume Editing"
            DialogMessageList.Cancel_Button.Visible = False
            DialogMessageList.ShowDialog()
            e.Cancel = True
            ImprovementInputsControlShellComponent.Focus()
        End If
    End Sub

    ''' <summary>
    ''' When the box is checked, the retrofit ventilation is the existing system, shown read-only.
    ''' When it is unchecked, the user edits a separate copy.
    ''' </summary>
    Private Sub VentProposedIsSameCheckChange(sender As Object, e As EventArgs) Handles VentProposedIsSameCheckBox.CheckedChanged
        ' Setting Checked back to False after the user declines raises this event again. The flag
        ' makes that nested call exit once and then clears itself.
        If _DoNotReenterVent Then
            _DoNotReenterVent = False
            Exit Sub
        End If
        _DoNotReenterVent = False
        ' This is true when the box has just been checked.
        If Not VentProposedIsSameCheckBox.Checked = False Then
            If Not ThisAkWarmProject.Bldg.BldgInputs.VentSysPrePost.ProposedSystem Is Nothing Then
                If MsgBox("This will cause you to Lose any Edits you may have made" & vbCrLf & "to the Retrofit System.  Do you wish to Continue?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Will Lose Edits") = MsgBoxResult.No Then
                    _DoNotReenterVent = True
                    VentProposedIsSameCheckBox.Checked = False
                    Exit Sub
                End If
            End If
            VentProposedCostNumeric.Enabled = False
            RetrofitDescriptionVentilationTextBox.Enabled = False
            RetrofitVentilationListControl.Enabled = False
            RetrofitVentilationListControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
            ' The retrofit list control is shown the existing system's list, and its editing
            ' controls are disabled.
            RetrofitVentilationListControl.VentList = ThisAkWarmProject.Bldg.BldgInputs.VentSysPrePost.ExistingSystem
        Else
            VentProposedCostNumeric.Enabled = True
            RetrofitDescriptionVentilationTextBox.Enabled = True
            RetrofitVentilationListControl.Enabled = True
            With ThisAkWarmProject.Bldg.BldgInputs.VentSysPrePost
                ' The proposed system is rebuilt from clones of the existing entries, so later
                ' retrofit edits do not change the existing system.
                .ProposedSystem = New VentilationList
                For Each Vent As Ventilation In .ExistingSystem
                    .ProposedSystem.Add(Vent.Clone)
                Next
            End With
            SetupProposedVentBindings()

        End If
        ' Pushes the checkbox state to its bound data source straight away rather than waiting for
        ' the binding to update on its own.
        VentProposedIsSameCheckBox.DataBindings("Checked").WriteValue()

    End Sub

    ''' <summary>
    ''' Edits the retrofit description in a larger popup. The text is written back to the bound data
    ''' only when the user clicks OK, and the popup is disposed either way.
    ''' </summary>
    Private Sub ButtonRetrofitMechVentExpand_Click(sender As Object, e As EventArgs) Handles ButtonRetrofitMechVentExpand.Click
        Dim EditTextPopup As New EditTextPopup
        EditTextPopup.TextBoxControl = RetrofitDescriptionVentilationTextBox
        If EditTextPopup.ShowDialog = DialogResult.OK Then
            RetrofitDescriptionVentilationTextBox.DataBindings(0).WriteValue()
        End If
        EditTextPopup.Dispose()
    End Sub
    Private Sub RetrofitInfoPanel_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles RetrofitInfoPanel.Layout
        'space for and label the units suffix after the text box ends, based on the label width
        AutoSizeControl(VentProposedCostNumeric, VentProposedCostLabel, False, ErrorProvider1)
        AutoSizeControl(NumericTextBoxRetrofitMechVentLife, LabelRetrofitMechVentLife, False, ErrorProvider1)
        AutoSizeControl(LabelRetrofitMechVentMaintSavings, NumericTextBoxRetrofitMechVentLife, False, ErrorProvider1)
        AutoSizeControl(NumericTextBoxRetrofitMechVentMaintSavings, LabelRetrofitMechVentMaintSavings, False, ErrorProvider1)

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' After the existing cooling plants change, each existing distribution's cooling-load list is
    ''' brought into line with the new plant list, and the distribution control is refreshed.
    ''' </summary>
    Private Sub CoolingPlantListChange() Handles ExistingCoolingPlantListControl.ListChanged
        For Each dist In ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.ThermalDistributionList
            BuildingInputs.UpdatePlantLoads(ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.ClgPlantList, dist.CoolPlantLoads)
        Next
        ExistingDistributionListControl.RefreshCoolingPlantLoads()
    End Sub
    ''' <summary>
    ''' Same as above, but for the proposed cooling plants and the proposed distributions.
    ''' </summary>
    Private Sub CoolingPlantListChangeProposed() Handles RetrofitCoolingPlantListControl.ListChanged
        For Each dist In ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.ThermalDistributionList
            BuildingInputs.UpdatePlantLoads(ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.ClgPlantList, dist.CoolPlantLoads)
        Next
        RetrofitDistributionListControl.RefreshCoolingPlantLoads()
    End Sub
    ''' <summary>
    ''' After the existing heating plants change, the heat-plant load lists are brought into line
    ''' for the distributions, the DHW system and every generic load.
    ''' </summary>
    Private Sub HeatPlantListChange() Handles ExistingHeatPlantListControl.ListChanged

        ' primary heating system
        For Each dist In ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.ThermalDistributionList
            BuildingInputs.UpdatePlantLoads(ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.HtPlantList, dist.HeatPlantLoads)
        Next
        ExistingDistributionListControl.RefreshHeatPlantLoads()

        ' DHW system
        BuildingInputs.UpdatePlantLoads(ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.HtPlantList, ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.DHWsys.HeatPlantLoads)
        ' The DHW control's binding source is given the updated loads list so that it shows the
        ' current plants.
        ExistingDHWsystemControl.HeatingPlantLoadBindingSource.DataSource = ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.DHWsys.HeatPlantLoads

        'GenericLoad
        With ThisAkWarmProject.Bldg.BldgInputs.HVACsystemExistingProposed
            ' With no proposed system there are no retrofit plants, so an empty HeatPlantList is
            ' passed in their place.
            Dim retrofitPlants = If(.ProposedSystem Is Nothing, New HeatPlantList, .ProposedSystem.HtPlantList)
            For Each gLoad In ThisAkWarmProject.Bldg.BldgInputs.OtherGenericLoads
                gLoad.ExistingSystem.HeatPlantLoads.UpdatePlants(.ExistingSystem.HtPlantList, retrofitPlants)
                ' Both the existing and the proposed side of each generic load get the same pair
                ' of existing and retrofit plant lists.
                gLoad.ProposedSystem.HeatPlantLoads.UpdatePlants(.ExistingSystem.HtPlantList, retrofitPlants)
            Next
        End With
    End Sub
End Class
