' A Windows Forms user control that lists an improvement analyzer's improvements through a binding
' source and edits the selected improvement's location, note and boilerplate. Assigning the
' analyzer points the binding source at its Improvements list, and the DataSourceChanged event
' that follows binds each edit control to members under the current item's Inputs. The general
' boilerplate control binds to the analyzer's Home instead. Each value written back from a bound
' control calls UpdateLastCalcXML(False) on the home form's project, and each change of data
' source or current item refreshes the overall SIR label.
Imports AkWarmCalc
Imports System.ComponentModel
Imports DataAttributes

Public Class CalculationResultsImprovementsControl2


    ''' <summary>
    ''' Read by the DataSourceChanged handler and by UpdateImprovementsTotals, so it has to hold the
    ''' analyzer before the binding source raises its events.
    ''' </summary>
    Private mImprovementAnalyzer As ImprovementAnalyzer

    Public Property ImprovementAnalyzer As ImprovementAnalyzer
        Get
            Return mImprovementAnalyzer
        End Get
        Set(ByVal value As ImprovementAnalyzer)

            ' Stored before DataSource is set below, because setting DataSource synchronously runs
            ' the DataSourceChanged handler, which reads ImprovementAnalyzer.
            mImprovementAnalyzer = value
            ' Assigning Nothing clears the field but leaves the binding source on the previous
            ' list.
            If Not mImprovementAnalyzer Is Nothing Then

                With Me.BindingToImprovements

                    Try
                        ' Triggers BindingToImprovements_DataSourceChanged, where the control
                        ' bindings are made.
                        .DataSource = ImprovementAnalyzer.Improvements
                        ' An empty member binds to the list itself rather than to a property of
                        ' it.
                        .DataMember = ""
                    Catch ex As Exception
                        MsgBox("Couldn't bind improvements: " & ex.Message)

                    End Try

                End With
            End If
        End Set
    End Property

   

    Private Sub DataGridViewImprovements_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' Len of Nothing is 0, so empty cells pass through. A 200-character value becomes its
        ' first 150 characters plus "...", 153 in all.
        If Len(e.Value) > 150 Then
            e.Value = Mid(e.Value, 1, 150) + "..."
            ' Marks the value as final, so the grid applies no further formatting to it.
            e.FormattingApplied = True
        End If

    End Sub

    ''' <summary>
    ''' Sets general control properties and binds the control to the underlying engine 
    ''' </summary>
    ''' <param name="TheControl">Reference to the control</param>
    ''' <param name="ListSourceType">Set to the enum type for combo boxes</param>
    ''' <remarks></remarks>
    Public Sub SetControlProperties(ByRef TheControl As Control, Optional ByVal CaptionText As String = "", Optional ByVal DataBindingMember As String = "", Optional ByVal ListSourceType As String = "", Optional ByVal ListSource As String = "")

        ' Set the tool tip
        If CaptionText <> "" Then
            ToolTipImprovement.SetToolTip(TheControl, CaptionText)
        End If

        ' Data bind
        If DataBindingMember <> "" Then
            Dim basePropToBind As String
            ' Matches on the runtime type's short name, not on inheritance, so a subclass of
            ' TextBox falls to Case Else.
            Select Case TheControl.GetType.Name
                Case "TextBox"
                    basePropToBind = "Text"
                Case "Label"
                    basePropToBind = "Text"
                Case "MaskedTextBox"
                    basePropToBind = "Text"
                Case "RichTextBox"
                    basePropToBind = "Text"
                Case "NumericTextBox", "NumericUpDown"
                    basePropToBind = "Value"
                Case "ComboBox", "ListBox"
                    basePropToBind = "SelectedValue"
                    ' If you really want to enter your own value in the combo box, don't bind to selected value.  Bind to the value as text.
                    If TypeOf TheControl Is ComboBox AndAlso CType(TheControl, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then
                        basePropToBind = "Text"
                    End If
                Case "CheckBox"

                    basePropToBind = "Checked"
                Case "VScrollBar" ' slider 
                    basePropToBind = "Value"
                Case "RadioGroupBox"
                    basePropToBind = "Value"

                    ' This is intended to be used for the DB2SI input control for now.
                Case "ImprovementInputsControl"
                    basePropToBind = "ImprovementInputs"

                Case "ArithExpressionControl"
                    basePropToBind = "ArithExpression"

                Case "BoilerplateSelectionControl"
                    basePropToBind = "SelectedBoilerplate"

                Case Else

                    ' Unknown types still get bound, to Text, after the warning.
                    MsgBox("UnHandled Control Type: " & TheControl.GetType.Name)
                    basePropToBind = "Text"
            End Select

            ' BIND THE CONTROL'S IDENTIFIED PROPERTY TO THE DATABINDING MEMBER
            Try
                ' ClearAllFirst is True, so calling this again for the same control replaces its
                ' earlier binding instead of adding a second one to the same property.
                AddDatabinding(TheControl, basePropToBind, DataBindingMember, True)
            Catch
                MsgBox("Couldn't bind control:" & TheControl.Name)
            End Try

        End If

        ' Now the combo/list box part
        If ListSource <> "" Then

            Select Case ListSourceType
                ' The enum is found by assembly-qualified name: ListSource "X" is looked up as
                ' "AkWarmCalc.X, AkWarmCalc".
                Case "Enum"

                    ' listsource is a string, so convert the enum name  to a type and bind to it

                    UI_Helpers.ListControl_SetEnumDatasource(TheControl, System.Type.GetType("AkWarmCalc." & ListSource & ", AkWarmCalc"), "", Nothing, True, Nothing, Nothing)

                Case "Database"

                    UI_Helpers.ListControl_SetLibraryDatasource(TheControl, AkWarmCalc.EnergyUtil.EnergyLibrary(), ListSource, Nothing, "ValueShort", "")

                Case ""
                    ' NOTHING TO BIND, so would not have _ListSourceType sent to this method

                Case Else
                    MsgBox("Unhandled list source type: " & ListSourceType)
            End Select
        End If

    End Sub

    Protected Sub AddDatabinding(ByRef theControl As System.Windows.Forms.Control, ByVal theBoundProperty As String,
                                 ByVal theDatabindingMember As String, Optional ByVal ClearAllFirst As Boolean = False)

        If ClearAllFirst Then theControl.DataBindings.Clear()

        ' Binding through the binding source rather than a single object makes every control
        ' follow Current. A dotted member such as "Inputs.Location" reads a nested property of the
        ' current improvement.
        Dim tmpBinding As New Binding(theBoundProperty, Me.BindingToImprovements, theDatabindingMember, True)

        AddHandler tmpBinding.BindingComplete, AddressOf InputControl_BindingComplete
        theControl.DataBindings.Add(tmpBinding)
    End Sub

    Private Sub InputControl_BindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingCompleteEventArgs)
        ' Only control-to-source pushes count. Refreshing a control from the data (ControlUpdate)
        ' does not mark the project.
        If e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then
            ' Mark that the calculation blocks have to be re-loaded before recalculating
            If TypeOf (Me.ParentForm) Is Home Then
                CType(Me.ParentForm, Home).ThisAkWarmProject.UpdateLastCalcXML(False)
            End If
        End If
    End Sub

    Private Sub BindingToImprovements_CurrentChanged(sender As Object, e As EventArgs) Handles BindingToImprovements.CurrentChanged
        If Not (Me.BindingToImprovements.Current Is Nothing) Then
            ' The cast assumes every item in the list is an Improvement. With no current item, the
            ' boilerplate control gets the literal category "none".
            Me.BoilerplateSelectionControlImprovement.Category = CType(Me.BindingToImprovements.Current, Improvement).BoilerplateCategory
        Else
            Me.BoilerplateSelectionControlImprovement.Category = "none"
        End If
        Me.UpdateImprovementsTotals()
    End Sub

    Private Sub BindingToImprovements_DataSourceChanged(sender As Object, e As EventArgs) Handles BindingToImprovements.DataSourceChanged
        ' Bindings are made only for an Improvement list; any other data source leaves the
        ' controls as they were.
        If TypeOf Me.BindingToImprovements.DataSource Is List(Of Improvement) Then
            SetControlProperties(Me.TextBoxLocation, "Location of this improvement within the home", "Inputs.Location")
            SetControlProperties(Me.RichTextBoxNote, "Rater notes for this improvement to be included in the report", "Inputs.Note")
            SetControlProperties(Me.BoilerplateSelectionControlImprovement, "Boilerplate entries for this improvement to be included in the report", "Inputs.SelectedBoilerplate")
            ' No member is passed, so only the tooltip is set here. This control binds to the
            ' analyzer, not to the binding source, so it is bound by hand next.
            SetControlProperties(Me.BoilerplateSelectionControlMisc, "Select any general boilerplate items that should be included in the report for this home")
            ' Cleared first because a second binding on the same property would throw when the
            ' data source changes again.
            Me.BoilerplateSelectionControlMisc.DataBindings.Clear()
            Me.BoilerplateSelectionControlMisc.DataBindings.Add("SelectedBoilerplate", Me.ImprovementAnalyzer, "Home.SelectedGeneralBoilerplate")

            Me.UpdateImprovementsTotals()
        End If
    End Sub

    Private Sub UpdateImprovementsTotals()
        ' The label shows the ratio to two places, e.g. a BCratio of 1.2345 displays as "Overall
        ' SIR: 1.23".
        Dim tmptot As ImprovementTotals = Me.ImprovementAnalyzer.SummaryTotals(False)
        Me.LabelOverallSIR.Text = "Overall SIR: " + Format(tmptot.BCratio, "0.00")
    End Sub

    ''' <summary>
    ''' These context-menu items always act on the note box, whichever control opened the menu.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        RichTextBoxNote.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        RichTextBoxNote.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        RichTextBoxNote.Paste()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        RichTextBoxNote.Undo()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        RichTextBoxNote.SelectAll()
    End Sub

End Class
