' Handles the Building form's file menu, closing prompts, input validation marks and the Calculate
' button, all working on the shared ThisAkWarmProject and ErrorProvider1. The save menu items
' first call CommitEdits so the value being typed reaches the project, then go through SaveProject
' and SaveProjectAs, which call each other until a file name exists. Calculate runs
' ValidateAllHomeInputs, which marks bad inputs and, through FindControlByBoundProperty and
' ActivateParentTab, opens the tab holding the first bad input and focuses it. The same button
' then swaps the input tabs for the results view and back.
Imports System.Text.RegularExpressions
Imports AkWarmCalc
Imports System.IO
Imports AkWarmReporting

Partial Public Class Building
    Inherits System.Windows.Forms.Form

#Region "Form Closing"
    ''' <summary>
    ''' Two prompts run in turn: first to save a dirty project, then to warn that Calculate was not
    ''' pressed before the last save. Each checks e.Cancel, so if the first prompt cancels the
    ''' close, the second is skipped.
    ''' </summary>
    Private Sub Home_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Response As MsgBoxResult

        'Save active file if changed
        If Me.ThisAkWarmProject.IsDirty And Not e.Cancel Then
            Response = MsgBox("Do you want to save changes to " & Me.Text, MsgBoxStyle.YesNoCancel)

            Select Case Response
                Case MsgBoxResult.Yes   ' answer: Ok save and close
                    ' The close goes ahead only if the save succeeds; a failed or abandoned Save
                    ' As keeps the form open.
                    e.Cancel = Not SaveProject()
                Case MsgBoxResult.No    ' close without saving
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select
        End If

        'Warn if unsaved Calculation. Ask if they want a chance to save
        If Not Me.ThisAkWarmProject.LastSavePressedCalc And Not e.Cancel Then
            Select Case MsgBox("You have not pressed the Calculate button and saved since you last made changes to the inputs." & vbCrLf & _
                       "Would you like an opportunity to Calculate and re-save? ", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ' Yes cancels the close so the user can press Calculate and save again.
                    e.Cancel = True
                    Return
                Case MsgBoxResult.No
                    e.Cancel = False
                    Return
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select

        End If

    End Sub

#End Region
#Region "File Menu"
    ''' <summary>
    ''' An empty FileName sends the call to SaveProjectAs, which sets a name and calls back here, so
    ''' the second pass takes the Else branch. Returns False only when the user leaves the dialog or
    ''' an IOException is caught; any other exception is thrown to the caller.
    ''' </summary>
    Private Function SaveProject() As Boolean
        If ThisAkWarmProject.FileName = "" Then
            'No previous project name, force SaveAs
            Return SaveProjectAs()
        Else
            Try
                Application.UseWaitCursor = True

                ThisAkWarmProject.SaveToFile()

            Catch ioex As IOException
                MsgBox("Save Failed: " & ioex.Message, MsgBoxStyle.Exclamation)
                Return False
            Catch ex As Exception
                Throw ex
            Finally
                ' Runs on every path, including the IOException return, so the wait cursor never
                ' stays on.
                Application.UseWaitCursor = False
            End Try

            ' Checked only after a successful write, so the notice never follows a failed save.
            If ThisAkWarmProject.ChangedToUnofficial Then
                MsgBox("This file is no longer an Official Rating.  Use the 'Save Official Rating' button to make this rating Official", MsgBoxStyle.Information, "Not Official")
            End If
            Return True
        End If

    End Function
    ''' <summary>
    ''' Leaving the dialog returns False and keeps the old name. On OK, the title, default directory
    ''' and recent-files list are updated before the save is attempted, so they keep the new name
    ''' even if the save then fails.
    ''' </summary>
    Private Function SaveProjectAs() As Boolean
        Dim dlg As New SaveFileDialog

        dlg.Title = "Save current project (" & Me.Text & ") as:"
        dlg.InitialDirectory = My.Settings.AkWarmHomeFileDirectory
        dlg.DefaultExt = ".hmc"
        dlg.Filter = "AkWarm Commercial Files (*.hmc)|*.hmc"


        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ThisAkWarmProject.FileName = dlg.FileName
            Me.Text = ThisAkWarmProject.FileName

            'Use the file path of the Home Inputs file as the default place to look for files
            My.Settings.AkWarmHomeFileDirectory = System.IO.Path.GetDirectoryName(ThisAkWarmProject.FileName)
            MDImain.AddItemToRecentFilesList(ThisAkWarmProject.FileName)

        Else
            Return False
        End If

        Return SaveProject()
    End Function
    ''' <summary>
    ''' Puts the value being edited into the project: Validate, and the control with the focus
    ''' writes its bindings, which Mono's Validate does not do.
    ''' </summary>
    Private Sub CommitEdits()
        ' Walks down the chain of nested ActiveControls, writing each one's bindings, and stops at
        ' the first control that is not a ContainerControl. Bindings set to Never are skipped so
        ' they never push into the project.
        Me.Validate()
        Dim ctl As Control = Me.ActiveControl
        While ctl IsNot Nothing
            For Each bnd As Binding In ctl.DataBindings
                If bnd.DataSourceUpdateMode <> DataSourceUpdateMode.Never Then bnd.WriteValue()
            Next
            ctl = If(TypeOf ctl Is ContainerControl, CType(ctl, ContainerControl).ActiveControl, Nothing)
        End While
    End Sub
    ''' <summary>
    ''' Committing first means the value in the focused box is saved even though focus never left
    ''' it.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        CommitEdits()
        SaveProject()
    End Sub
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        'Confirm that changes in currently selected input have been put into the data model before saving
        CommitEdits()
        SaveProjectAs()
    End Sub
    Private Sub ShowFormSizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowFormSizeToolStripMenuItem.Click
        MsgBox("Parent Form size: " & Me.ParentForm.Size.ToString & vbCrLf & "Home From Size: " & Me.Size.ToString)
    End Sub
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim PrintDlg As Windows.Forms.DialogResult

        PrintDlg = MDImain.PrintDialogMain.ShowDialog

        If PrintDlg = Windows.Forms.DialogResult.OK Then
            MsgBox("Print the document")
        End If

    End Sub
    ''' <summary>
    ''' Throws on purpose so the application's error handling can be tried from the menu.
    ''' </summary>
    Private Sub RaiseAnErrorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RaiseAnErrorToolStripMenuItem.Click
        Throw New System.ApplicationException("Test Exception")
    End Sub
    Private Sub ShowFileDebugInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowFileDebugInfoToolStripMenuItem.Click
        MsgBox(ThisAkWarmProject.Debug, MsgBoxStyle.Information, "Debug Information")

    End Sub
#End Region

    ''' <summary>
    ''' A failed binding shows its error text only when the control has no mark yet, then returns.
    ''' If a mark is already there, the code falls through to the update checks.
    ''' </summary>
    Private Sub Control_BindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.BindingCompleteEventArgs)
        If e.BindingCompleteState <> BindingCompleteState.Success Then
            If ErrorProvider1.GetError(e.Binding.Control) = "" Then 'once a error sets it to "Invalid Value"
                ErrorProvider1.SetError(e.Binding.Control, e.ErrorText)
                Return
            End If
        End If
        ' After a value is written to the project, the whole building is validated again, which
        ' clears and re-marks every control. ArithExpressionControl is excluded from that pass.
        ' The one member is then checked alone, and its mark is cleared if it has no messages.
        If e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then
            If TypeOf e.Binding.Control Is ArithExpressionControl = False Then
                ValidateAllHomeInputs()
            End If
            Dim myValidator As New DataAttributes.Validator
            Try
                If myValidator.Validate(e.Binding.DataSource.Current, e.Binding.BindingMemberInfo.BindingMember.ToString).Count = 0 Then
                    ErrorProvider1.SetError(e.Binding.Control, "")
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' One button toggles between two views: while the input tabs are visible it validates and
    ''' calculates, otherwise it returns to the inputs.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        If TabControlHomeInputs.Visible Then

            ' True shows the error dialog and focuses the first bad input; the calculation runs
            ' only when there are no errors.
            If ValidateAllHomeInputs(True) Then

                Dim BuildingWarnings As List(Of String) = ThisAkWarmProject.Bldg.BldgInputs.WarningCheckBldg

                If BuildingWarnings.Count > 0 Then
                    Dim WarningsMessageList As New DialogMessageList
                    WarningsMessageList.Text = "AkWarm Warnings"
                    WarningsMessageList.OK_Button.Text = "Ignore"
                    For Each message In BuildingWarnings
                        WarningsMessageList.RichTextBoxMessages.Text &= "- " & message & vbLf & vbLf
                    Next
                    ' The OK button is relabelled Ignore, so only Ignore goes on to calculate; any
                    ' other result leaves the inputs open.
                    If WarningsMessageList.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                        Return
                    End If
                End If

                Me.Cursor = Cursors.WaitCursor
                Try
                    ThisAkWarmProject.Calculate()
                    ' These lines follow Calculate, so if it throws, the input tabs stay visible
                    ' and the button keeps its Calculate label.
                    TabControlHomeInputs.Visible = False
                    Me.btnCalculate.Text = "Return to Inputs"

                    ImprovementInputsControlShellComponent.Visible = False
                    ImprovementInputsControlShellComponent.Visible = False
                    BoilerplateSelectionControlGeneral.Visible = False
                    CalculationResultsControl.AkWarmProject = ThisAkWarmProject
                    CalculationResultsControl.Visible = True

                Catch ex As Exception

                    ' The exception is logged with its stack trace, and the error form gets the
                    ' project so the report can include it.
                    My.Application.Log.WriteException(ex, TraceEventType.Critical, "; Calculation Error;  Exception: " & ex.StackTrace)
                    Dim ErrorDialog As New ErrorReportingForm(ex.ToString(), "Error when 'Calculate' button is pressed.")
                    ErrorDialog.AkWarmProject = ThisAkWarmProject
                    ErrorDialog.ShowDialog()

                End Try
                ' Not in a Finally block, but the Catch handles every exception, so the cursor is
                ' always restored.
                Me.Cursor = Cursors.Default
            End If

        Else
            ImprovementInputsControlShellComponent.Visible = True
            ImprovementInputsControlShellComponent.Visible = True
            BoilerplateSelectionControlGeneral.Visible = True
            Try
                ' Re-reads the project values into these two controls when they are shown again. A
                ' failure, such as a control with no bindings, is ignored.
                Me.ImprovementInputsControlShellComponent.DataBindings.Item(0).ReadValue()
                Me.BoilerplateSelectionControlGeneral.DataBindings.Item(0).ReadValue()
            Catch ex As Exception

            End Try

            TabControlHomeInputs.Visible = True
            Me.btnCalculate.Text = "Calculate"
        End If

    End Sub
    ''' <summary>
    ''' Logs the message under a new ApplicationException and shows the same error form used for
    ''' Calculate failures.
    ''' </summary>
    Private Sub CalculationResultsControlHome_CalculationError(ByVal message As String)
        My.Application.Log.WriteException(New ApplicationException, TraceEventType.Critical, "; " & message)
        Dim ErrorDialog As New ErrorReportingForm(message, "Error calculating improvements.")
        ErrorDialog.AkWarmProject = ThisAkWarmProject
        ErrorDialog.ShowDialog()

    End Sub
    ''' <summary>
    ''' Checks the whole BldgInputs, marks each error's control, and builds a readable list of all
    ''' errors. Returns True only when there are none. The dialog and focus move happen only when
    ''' ShowMessageListDialog is True.
    ''' </summary>
    Private Function ValidateAllHomeInputs(Optional ByVal ShowMessageListDialog As Boolean = False) As Boolean
        Dim myValidator As New DataAttributes.Validator
        Dim CrazyPathToObject As String = ""
        Dim FlatErrors As String = ""

        Dim Errors As DataAttributes.MessageList = myValidator.Validate(ThisAkWarmProject.Bldg.BldgInputs, Nothing)
        ' The marks show the inputs as they are now: those mended since go.
        ErrorProvider1.Clear()

        For Each e In Errors
            Dim ctl As Control
            Dim ParentObject = Nothing
            ctl = FindControlByBoundProperty(e.PropertyName, ParentObject)
            If ctl IsNot Nothing Then
                ErrorProvider1.SetError(ctl, e.Message)
            End If
            ' Builds a readable prefix from the property path. For example,
            ' "ShellComponentList(2).RValue" drops its last segment to give
            ' "ShellComponentList(2)". Removing "List" gives "ShellComponent(2)", and the
            ' zero-based index becomes one-based: "ShellComponent #3: ".
            Dim ss As List(Of String) = Split(e.PropertyName, ".").ToList
            ss.RemoveAt(ss.Count - 1)
            CrazyPathToObject = Join(ss.ToArray, "->")
            If CrazyPathToObject IsNot Nothing Then
                CrazyPathToObject = CrazyPathToObject.Replace("List", "")
                ' Only indexes 0 to 99 are turned into numbers; higher ones stay in brackets.
                For ix = 99 To 0 Step -1
                    CrazyPathToObject = CrazyPathToObject.Replace("(" & ix.ToString & ")", " #" & (ix + 1).ToString)
                Next
                CrazyPathToObject &= ": "
            Else
                CrazyPathToObject = ""
            End If
            FlatErrors &= CrazyPathToObject & e.Message & vbCrLf
        Next

        'Show the list of errors in a dialog.
        If ShowMessageListDialog And Errors.Count > 0 Then
            ' Only the first error that maps to a control gets focus, because Exit For stops at
            ' it. The parent object found by the search is written back into that error.
            For i = 0 To Errors.Count - 1
                Dim ParentObject = Errors(i).ParentObject
                Dim ctl = FindControlByBoundProperty(Errors(i).PropertyName, ParentObject, True)
                Errors(i).ParentObject = ParentObject
                If ctl IsNot Nothing Then
                    ActivateParentTab(ctl)
                    Me.ActiveControl = ctl
                    Exit For
                End If
            Next


            ' A single error is shown in a plain message box; several are shown as a bulleted list
            ' with Cancel disabled.
            If Errors.Count = 1 Then
                MsgBox(Errors(0).Message, MsgBoxStyle.Exclamation)
            Else

                Dim DAform As New DialogMessageList
                DAform.Text = "Please fix the following errors:"
                With DAform.RichTextBoxMessages
                    .Text = FlatErrors
                    .SelectAll()
                    .SelectionBullet = True
                End With
                DAform.OK_Button.Text = "Resume Editing"
                DAform.Cancel_Button.Enabled = False
                DAform.ShowDialog()

            End If
        End If
        If Errors.Count > 0 Then Return False

        Return True
    End Function
    ''' <summary>
    ''' Maps a validator property path to the control bound to it. When MakeActive is set, it also
    ''' switches tabs, opens the right editor and focuses the control. Returns Nothing when no
    ''' control is found.
    ''' </summary>
    Private Function FindControlByBoundProperty(theBoundProperty As String, Optional ByRef theParentObject As Object = Nothing, Optional MakeActive As Boolean = False) As Control


        ' The first "(n)" gives the list index; every "(n)" is then removed. For example,
        ' "ShellComponents(3).Area" gives index 3 and "ShellComponents.Area".
        Dim re As New Regex("\(([0-9]+)\)")
        Dim theIndex As Int16 = 0

        If re.IsMatch(theBoundProperty) Then
            theIndex = re.Match(theBoundProperty).Groups(1).Value
            theBoundProperty = re.Replace(theBoundProperty, "")
        End If


        ' Errors on these whole lists have no bound field, so they map straight to the grid or the
        ' fuel cost button.
        Select Case theBoundProperty
            Case "ShellComponentList"
                If MakeActive = True Then
                    ActivateParentTab(DataGridViewShellComponentsByCategory)
                End If
                Return Me.DataGridViewShellComponentsByCategory

            Case "FuelPrices"
                If MakeActive = True Then
                    ActivateParentTab(ButtonFuelCosts)
                    Me.ActiveControl = Me.ButtonFuelCosts
                End If
                Return Me.ButtonFuelCosts
        End Select

        Dim theBindableComponent As Object = BindingToHome

        ' Shell component fields are bound through BindingToShellComponents, not the home binding.
        ' Without MakeActive, the grid itself is returned. With MakeActive, the editor for the
        ' indexed component is opened first, so its bound controls can be searched.
        If theBoundProperty Like "ShellComponents.*" Then
            theBindableComponent = BindingToShellComponents
            theBoundProperty = theBoundProperty.Replace("ShellComponents.", "")
            If MakeActive Then
                ActivateParentTab(DataGridViewShellComponentsByCategory)
                ShowShellComponentControlOfAppropriateType(ThisAkWarmProject.Bldg.BldgInputs.ShellComponents(theIndex))
            Else
                Return Me.DataGridViewShellComponentsByCategory
            End If
        ElseIf theBoundProperty Like "OtherGenericLoads.*" Then
            ' Only with MakeActive is the indexed load selected and the path trimmed to its last
            ' segment. The search below still uses BindingToHome.
            If MakeActive Then
                ActivateParentTab(BuildingOtherCommercialLoadsControl)
                BuildingOtherCommercialLoadsControl.SelectLoad(ThisAkWarmProject.Bldg.BldgInputs.OtherGenericLoads(theIndex))
                theBoundProperty = Mid(theBoundProperty, InStrRev(theBoundProperty, ".") + 1)
            End If
        End If

        ' Starts as an empty array, so if the binding lookup throws, the loop below finds nothing.
        Dim theBindingCollection As IEnumerable = New Binding() {}

        ' Mono's BindingContext can't follow every member path through a BindingSource; such a
        ' property then has no control on this form.
        Try
            If InStr(theBoundProperty, ".") = 0 Then
                theBindingCollection = Me.BindingContext.Item(theBindableComponent).Bindings
            Else
                ' For a dotted path, the manager comes from everything before the last dot. For
                ' "A.B.C", that is the data member "A.B".
                theBindingCollection = Me.BindingContext.Item(theBindableComponent, Mid(theBoundProperty, 1, InStrRev(theBoundProperty, ".") - 1)).Bindings
            End If
        Catch ex As Exception
        End Try

        For Each bnd As Binding In theBindingCollection
            If bnd.BindingMemberInfo.BindingMember = theBoundProperty Then
                If MakeActive Then
                    ActivateParentTab(bnd.BindableComponent)
                    Me.ActiveControl = bnd.BindableComponent
                End If
                Return bnd.BindableComponent
            End If
        Next
        ' The search goes into child BaseUserControls only when MakeActive is set. The first one
        ' that reports a control has its tab opened and receives focus.
        If MakeActive Then
            'Didn't find it on this, object, try searching child user controls
            For Each userctl In UI_Helpers.GetAllChildControls(Me).FindAll(Function(x) TypeOf x Is BaseUserControl)
                Dim ctl = CType(userctl, BaseUserControl).FindControlByBoundProperty(theBoundProperty, Nothing, theParentObject, True)
                If ctl IsNot Nothing Then
                    ActivateParentTab(ctl)
                    Me.ActiveControl = ctl
                    Return ctl
                End If
            Next

        End If


        Return Nothing
    End Function
    ''' <summary>
    ''' Climbs the parent chain and selects every TabPage along the way in its TabControl, so nested
    ''' tabs open from the inside out. It stops at a control whose parent is a Form.
    ''' </summary>
    Private Sub ActivateParentTab(theControl As Control)
        If Not TypeOf theControl.Parent Is Form Then
            If TypeOf theControl.Parent Is TabPage Then
                If (CType(theControl.Parent.Parent, TabControl)).SelectedTab IsNot theControl.Parent Then
                    CType(theControl.Parent.Parent, TabControl).SelectedTab = theControl.Parent
                End If
                ActivateParentTab(theControl.Parent)
            Else
                ActivateParentTab(theControl.Parent)
            End If
        End If
    End Sub

#Region " RichTextBoxPopupMenu Contex Menu"
    Private Sub RTBCopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBCopyToolStripMenuItem.Click
        Try
            ' The menu item's Owner is the context menu, whose SourceControl is the box that
            ' opened it. If that box is not a RichTextBox, the cast fails and the error is
            ' ignored.
            CType(sender.Owner.SourceControl, RichTextBox).Copy()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RTBCutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBCutToolStripMenuItem.Click
        Try
            CType(sender.Owner.SourceControl, RichTextBox).Cut()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RTBPasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBPasteToolStripMenuItem.Click
        Try
            CType(sender.Owner.SourceControl, RichTextBox).Paste()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RTBSelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBSelectAllToolStripMenuItem.Click
        Try
            CType(sender.Owner.SourceControl, RichTextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RTBUndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBUndoToolStripMenuItem.Click
        Try
            CType(sender.Owner.SourceControl, RichTextBox).Undo()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RTBZoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTBZoomToolStripMenuItem.Click
        Try
            Dim rtb As RichTextBox = CType(sender.Owner.SourceControl, RichTextBox)
            ' Toggles between normal and 1.5 zoom; any other zoom factor resets to 1.
            If rtb.ZoomFactor = 1 Then
                rtb.ZoomFactor = 1.5
            Else
                rtb.ZoomFactor = 1
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Commits the focused edit first so the preview shows the value still being typed.
    ''' </summary>
    Private Sub PrintInputsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintInputsToolStripMenuItem.Click
        'Confirm that changes in currently selected input have been put into the data model before printing
        CommitEdits()

        Dim InputsReport As New BuildingInputsReport(ThisAkWarmProject)
        Dim theDialog As New PrintPreviewForm
        theDialog.Report = InputsReport
        theDialog.Zoom = 0.85

        theDialog.ShowDialog()

    End Sub
    ''' <summary>
    ''' Removes every schedule that nothing else in BldgInputs refers to, then hands the new list to
    ''' each control that offers schedules.
    ''' </summary>
    Private Sub RemoveUnusedSchedulesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveUnusedSchedulesToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Removed As Int16 = 0
        Dim i As Int16 = 0
        With Me.ThisAkWarmProject.Bldg.BldgInputs
            ' The index moves on only when nothing is removed, because RemoveAt shifts later items
            ' down. For example, with A, B, C where A is unused, A is removed at 0 and B, now at
            ' 0, is checked next. Count is re-read on every pass.
            Do While i <= .UsageSchedules.Count - 1
                If ObjectReferenceCount(.UsageSchedules(i), Me.ThisAkWarmProject.Bldg.BldgInputs) <= 1 Then '<= since reference in item in list shows up as 1 even if only 1 reference.
                    .UsageSchedules.RemoveAt(i)
                    Removed += 1
                Else
                    i += 1
                End If
            Loop
        End With

        ' Each list control is given the schedule list again so its choices match the list after
        ' removal.
        ctlBldgSpaceList.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
        BuildingOtherCommercialLoadsControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
        ExistingVentilationListControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
        RetrofitVentilationListControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
        ExistingDHWsystemControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
        RetrofitDHWsystemControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
        ExistingDistributionListControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules
        RetrofitDistributionListControl.ScheduleList = ThisAkWarmProject.Bldg.BldgInputs.UsageSchedules

        Me.Cursor = Cursors.Default

        MsgBox(Removed.ToString & " schedules were removed.")
    End Sub
End Class
