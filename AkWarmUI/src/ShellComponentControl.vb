Imports AkWarmCalc
Imports DataAttributes
Imports AkWarmEnergyLibrary

Public Class ShellComponentControl
    Private mStatusText As String
    ''' <summary>
    ''' The text is the hovered control's tooltip on Enter and an empty string on Leave.
    ''' </summary>
    Public Event UpdateStatusText(ByVal StatusText As String)
    Public Event ShellComponentDataSourceChanged()
    Public Event ButtonCliked()
    Public Event ShellInputsChanged()

    Public Property DataSource() As ShellComponent
        Get
            ' This returns Nothing when nothing, or something other than a ShellComponent, is
            ' bound. Setting it raises DataSourceChanged, which rebuilds all bindings.
            If (TypeOf (BindingToShellComponent.DataSource) Is ShellComponent) Then
                Return BindingToShellComponent.DataSource
            Else
                Return Nothing
            End If
        End Get
        Set(value As ShellComponent)
            BindingToShellComponent.DataSource = value
        End Set
    End Property
    ''' <summary>
    ''' Sets the properties of the control. Allows for setting both the tooltip and the data bindings
    ''' </summary>
    ''' <param name="TheControl">The control that you want to set the properties for</param>
    ''' <param name="CaptionText">Tool tip</param>
    ''' <param name="DataBindingMember">Property of the shell component that this control is bound to</param>
    ''' <param name="HelpKeyword">The 'key' that leads to the dictionary entry in the help file</param>
    Public Sub SetControlProperties(ByRef TheControl As Control, Optional ByVal CaptionText As String = "", Optional ByVal DataBindingMember As String = "", Optional ByVal ListSourceType As String = "", Optional ByVal ListSource As String = "", Optional ByVal HelpKeyword As String = "")

        'Add the press F1 to the message if we have defined a help keyword.
        If (HelpKeyword <> "") Then
            ' With a help keyword the caption is never empty, so the tooltip and status handlers
            ' are always added.
            CaptionText &= " Press F1 for detailed help."
        End If

        'add the tool tip status text
        If (CaptionText <> "") Then
            Me.ToolTipShellComponent.SetToolTip(TheControl, CaptionText)
            'add the mouse enter event
            RemoveHandler TheControl.Enter, AddressOf UpdateStatusOnControlEnter
            RemoveHandler TheControl.Leave, AddressOf UpdateStatusOnControlLeave
            AddHandler TheControl.Enter, AddressOf UpdateStatusOnControlEnter
            AddHandler TheControl.Leave, AddressOf UpdateStatusOnControlLeave
        End If


        'set the data binding
        If (DataBindingMember <> "") Then

            Dim BoundProperty As String
            ' This matches on the exact runtime type name, not on inheritance. A class derived
            ' from TextBox falls to Case Else, shows the message box and binds Text.
            Select Case TheControl.GetType.Name
                Case "TextBox", "Label", "MaskedTextBox", "RichTextBox"
                    BoundProperty = "Text"
                Case "NumericUpDown", "NumericTextBox"
                    BoundProperty = "Value"
                Case "ComboBox", "ListBox"
                    BoundProperty = "SelectedValue"
                    ' An editable combo box may hold text that is not in the list, so
                    ' SelectedValue would not carry it.
                    If ((TypeOf (TheControl) Is ComboBox) AndAlso (DirectCast(TheControl, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)) Then
                        BoundProperty = "Text" 'Cascade_ComboBox is editable, so bind text:
                    End If
                Case "CheckBox"
                    BoundProperty = "Checked"
                Case "VScrollBar"
                    BoundProperty = "Value"
                Case "RadioGroupBox"
                    BoundProperty = "Value"
                Case "ImprovementInputsControl"
                    BoundProperty = "ImprovementInputs"
                Case "ArithExpressionControl"
                    BoundProperty = "ArithExpression"
                Case "DropDownTreeControl"
                    BoundProperty = "Value"
                Case Else
                    MsgBox("UnHandled Control Type: " & TheControl.GetType.Name)
                    BoundProperty = "Text"
            End Select
            Try
                ' ClearAllFirst is True because this runs on every DataSourceChanged. Old bindings
                ' are dropped instead of piling up on the control.
                AddDatabinding(TheControl, BoundProperty, DataBindingMember, True)
            Catch ex As Exception
                MsgBox("Couldn't bind control:" & TheControl.Name)
            End Try


        End If

        'add the list datasource
        If (ListSource <> "") Then
            Select Case ListSourceType
                Case "Enum"
                    UI_Helpers.ListControl_SetEnumDatasource(TheControl, System.Type.GetType("AkWarmCalc." & ListSource & ", AkWarmCalc"), "", Nothing, True, Nothing, Nothing)
                    'TheControl is a combobox. When .Text gets read from it (by AddDatabinding, for example) it's getting *converted*,
                    'which messes up this part:
                    '      displayText[i] = ConvertToEnumDisplay(n);
                    'such that when the selection is moved out of the combobox, the text in the combobox stays the same.
                    'Doing a read from the .Text (via the binding) seems to fix it. I've tried other things (reordering, manipulating sort, etc) but
                    'this was the only method that worked.
                    Try
                        ' DataBindings(0) is the binding that AddDatabinding adds just above.
                        ' Without a DataBindingMember there is no binding, and the Try swallows
                        ' that case.
                        TheControl.DataBindings(0).ReadValue()
                    Catch ex As Exception

                    End Try
                Case "Database"
                    UI_Helpers.ListControl_SetLibraryDatasource(TheControl, AkWarmCalc.EnergyUtil.EnergyLibrary, ListSource, Nothing, "ValueShort", "")
                Case ""
                    '//do nothing
                Case Else
                    MsgBox("Unhandled list source type: " & ListSourceType)
            End Select
        End If


        If (HelpKeyword <> "") Then
            Me.HelpProviderShellComponent.SetHelpKeyword(TheControl, HelpKeyword)
            ' A keyword naming an .htm page opens that topic. Any other keyword is looked up in
            ' the help index.
            If (HelpKeyword.Contains(".htm")) Then
                HelpProviderShellComponent.SetHelpNavigator(TheControl, HelpNavigator.Topic)
            Else
                HelpProviderShellComponent.SetHelpNavigator(TheControl, HelpNavigator.KeywordIndex)
            End If
        End If

    End Sub
    ''' <summary>
    ''' A caption and its input as the next row of an editor's table, each in a cell of its own:
    ''' Mono's error icon joins the table's controls and would move them.
    ''' </summary>
    Protected Shared Sub AddRow(table As TableLayoutPanel, caption As String, input As Control)
        input.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        Dim row = table.Controls.Count \ 2
        table.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, row)
        table.Controls.Add(input, 1, row)
    End Sub

    Protected Sub AddDatabinding(ByRef theControl As Control, ByVal theBoundProperty As String, ByVal theDatabindingMember As String, Optional ByVal ClearAllFirst As Boolean = False)

        If (ClearAllFirst) Then
            theControl.DataBindings.Clear()
        End If

        'Default binding setting value is 'OnValidation'. NumericUpDown controls use OnPropertyChanged:
        Dim DataSourceUpdate As Windows.Forms.DataSourceUpdateMode = Windows.Forms.DataSourceUpdateMode.OnValidation
        If TypeOf theControl Is NumericUpDown Then
            ' NumericUpDown pushes every change at once. All other controls write to the data
            ' source only when they validate.
            DataSourceUpdate = Windows.Forms.DataSourceUpdateMode.OnPropertyChanged
        End If
        Dim BindingForThisControl = New Binding(theBoundProperty, Me.BindingToShellComponent, theDatabindingMember, True, DataSourceUpdate)
        ' BindingComplete drives the error icons, revalidation and ShellInputsChanged.
        AddHandler BindingForThisControl.BindingComplete, AddressOf Control_BindingComplete
        ' Mono's Binding drops the formatting its constructor is given, and without it raises no
        ' BindingComplete.
        BindingForThisControl.FormattingEnabled = True
        theControl.DataBindings.Add(BindingForThisControl)

    End Sub
    Private Sub UpdateStatusOnControlEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        'raise the update status text with the message associated with this control
        mStatusText = Me.ToolTipShellComponent.GetToolTip(sender)
        RaiseEvent UpdateStatusText(mStatusText)
    End Sub
    Private Sub UpdateStatusOnControlLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        'clear the status
        mStatusText = ""
        RaiseEvent UpdateStatusText(mStatusText)
    End Sub

    Private Sub Control_BindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.BindingCompleteEventArgs)
        ' An error is set only when the control shows none yet, so the first error text stays. A
        ' failed update on a control that already shows an error changes nothing.
        If (Not e.BindingCompleteState = BindingCompleteState.Success) Then
            If (Me.ErrorProviderShellComponent.GetError(e.Binding.Control) = "") Then
                Me.ErrorProviderShellComponent.SetError(e.Binding.Control, e.ErrorText)
            End If
        Else
            If e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then
                If Not (TypeOf e.Binding.Control Is ArithExpressionControl) Then
                    'We update the areas thru ArithExpressionControlSize_ButtonClicked so we don't want to update it twice
                    ValidateShellComponentInputs()
                End If
                Dim v As New Validator
                Try
                    ' Only the bound member is checked. Its error is cleared only when that member
                    ' has no messages, and an exception leaves the error as it was.
                    If v.Validate(BindingToShellComponent.DataSource, e.Binding.BindingMemberInfo.BindingMember.ToString).Count = 0 Then
                        Me.ErrorProviderShellComponent.SetError(e.Binding.Control, "")
                    End If
                Catch ex As Exception
                End Try


                ' This is raised after every data source update, whether or not errors remain.
                RaiseEvent ShellInputsChanged()
            End If
        End If
    End Sub
    Private Sub BindingToShellComponent_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingToShellComponent.DataSourceChanged
        'set the label and the Selection ID.
        Me.LabelComponentType.Text = UI_Helpers.GetEnumDescription(BindingToShellComponent.Current.CompTypeID)

        'Setup the controls for the user.
        Me.SetControlProperties(TextBoxName, "Unique name for this shell component.", "IDname", "", "", "define-shell-component-name-temperature")
        ' The list source is a nested type name. It resolves through Type.GetType as
        ' "AkWarmCalc.ShellComponent+IndoorTemp, AkWarmCalc".
        Me.SetControlProperties(ComboBoxLocation, "Location of the shell component.", "Temp", "Enum", "ShellComponent+IndoorTemp", "define-shell-component-name-temperature")
        ' There is no list source here. The ArithExpression property binds to the component's
        ' Size.
        Me.SetControlProperties(ArithExpressionControlSize, "Size of the shell component. Expressions like 24 * 40 are valid.", "Size", , , "area-calculations")

        'Call the Component Specific Properties.
        Handle_DataSourceChanged()

        RaiseEvent ShellComponentDataSourceChanged()
    End Sub

    ''' <summary>
    ''' This runs after the base controls are bound and before ShellComponentDataSourceChanged is
    ''' raised.
    ''' </summary>
    Protected Overridable Sub Handle_DataSourceChanged()
        'Do Nothing -- Located for Overiding by derived child classes.
    End Sub

    ''' <summary>
    ''' When true, a button to pop up the areacalculator dialog will be displayed
    ''' </summary>
    Private mAreaCalculatorDialogEnabled As Boolean = True
    ''' <summary>
    ''' Only True changes the button. Setting False leaves ShowButton as it was.
    ''' </summary>
    Public Property AreaCalculatorDialogEnabled() As Boolean
        Get
            Return mAreaCalculatorDialogEnabled
        End Get
        Set(ByVal value As Boolean)
            mAreaCalculatorDialogEnabled = value

            'Update the button on the ArithExpressionControl 
            If mAreaCalculatorDialogEnabled Then
                Me.ArithExpressionControlSize.ShowButton = True
                Me.ArithExpressionControlSize.ButtonText = "Area Calculator..."
            End If
        End Set
    End Property

    Private mAreaCalcualtorDialogAllowInternalSegments As Boolean = False
    Public Property AreaCalcualtorDialogAllowInternalSegments() As Boolean
        Get
            Return mAreaCalcualtorDialogAllowInternalSegments
        End Get
        Set(ByVal value As Boolean)
            mAreaCalcualtorDialogAllowInternalSegments = value
        End Set
    End Property

    Private mAreaCalculatorDialogDisplayOnlyTotalArea As Boolean = True
    Public Property AreaCalculatorDialogDisplayOnlyTotalArea() As Boolean
        Get
            Return mAreaCalculatorDialogDisplayOnlyTotalArea
        End Get
        Set(ByVal value As Boolean)
            mAreaCalculatorDialogDisplayOnlyTotalArea = value
        End Set
    End Property

    ''' <summary>
    ''' Total means the full shape area is written back unless a caller picks center or perimeter.
    ''' </summary>
    Private mAreaCalculatorDialogAreaType As AreaCalculator2.AreaType = AreaCalculator2.AreaType.Total

    Public Property AreaCalculatorDialogAreaType() As AreaCalculator2.AreaType
        Get
            Return mAreaCalculatorDialogAreaType
        End Get
        Set(ByVal value As AreaCalculator2.AreaType)
            mAreaCalculatorDialogAreaType = value
        End Set
    End Property
    ''' <summary>
    ''' Hides Controls for entry of Temperature, used for Fuel use & cost rows. 
    ''' </summary>
    Private mShowTemperatureSelector As Boolean = True
    Public Property ShowTemperatureSelector() As Boolean
        Get
            Return mShowTemperatureSelector
        End Get
        Set(ByVal value As Boolean)
            mShowTemperatureSelector = value
            ' The Layout handler checks ComboBoxLocation.Visible to choose which controls to size.
            If mShowTemperatureSelector Then
                LabelLocation.Visible = True
                ComboBoxLocation.Visible = True
            Else
                LabelLocation.Visible = False
                ComboBoxLocation.Visible = False
            End If
        End Set
    End Property

    Private Sub ArithExpressionControlSize_ButtonClicked() Handles ArithExpressionControlSize.ButtonClicked
        If AreaCalculatorDialogEnabled Then
            Dim areaDialog As AreaCalculator2
            ' Building and Home forms supply one dialog that several controls share. Any other
            ' parent gets a new dialog on each click.
            If TypeOf Me.ParentForm Is Building Then
                areaDialog = CType(Me.ParentForm, Building).AreaCalculatorDialog
            ElseIf TypeOf Me.ParentForm Is Home Then
                areaDialog = CType(Me.ParentForm, Home).AreaCalculatorDialog
            Else
                areaDialog = New AreaCalculator2()
            End If

            'Since this dialog may be shared with other calling parents (E.g. Roof, Building, etc) 
            'we need to reset its default properties each time
            With areaDialog
                .AllowInternalSegments = AreaCalcualtorDialogAllowInternalSegments
                .DisplayOnlyTotalArea = AreaCalculatorDialogDisplayOnlyTotalArea
                ' A stored shape is loaded only when it has more than one element. Otherwise a
                ' shared dialog keeps whatever shape it already holds. The clone means cancelling
                ' the dialog leaves the stored shape unchanged.
                If Not (Me.DataSource.Shape Is Nothing) AndAlso (Me.DataSource.Shape.Count > 1) Then
                    'Populate the shape if we have already stored a Shape for which we want
                    'to edit (e.g. if we are editing an existing record due to modify button being clicked)
                    .CurrentShape = Me.DataSource.Shape.Clone
                End If


                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Dim CurrentArithExpression = CType(Me.ArithExpressionControlSize.ArithExpression, ArithExpression)
                    ' Yes replaces the old expression. No keeps it and starts a new line, e.g. "24
                    ' * 40", a line feed, then "Area Calculator Result: 960".
                    If Trim(CurrentArithExpression.Expression) <> "" Then
                        If MsgBox("Do you want to replace the existing area values? If you click 'No' the new value will be added to the existing value.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            CurrentArithExpression.Expression = ""
                        Else
                            CurrentArithExpression.Expression &= vbLf
                        End If
                    End If

                    Select Case AreaCalculatorDialogAreaType
                        Case AreaCalculator2.AreaType.Total
                            CurrentArithExpression.Expression &= "Area Calculator Result: " & CType(.CurrentShape.FullArea, String)
                        Case AreaCalculator2.AreaType.Center
                            CurrentArithExpression.Expression &= "Calculated Center Area: " & CType(.CurrentShape.CenterArea, String)
                        Case AreaCalculator2.AreaType.Perimeter
                            CurrentArithExpression.Expression &= "Calculated Perimeter Area: " & CType(.CurrentShape.PerimeterArea, String)
                    End Select

                    Me.ArithExpressionControlSize.ArithExpression = CurrentArithExpression
                    ' The new expression is written to Size and the grid follows (Mono's
                    ' ContainerControl.Validate does nothing).
                    Me.ArithExpressionControlSize.DataBindings(0).WriteValue()
                    RaiseEvent ShellInputsChanged()

                    ' The shape is cloned so later use of a shared dialog does not change this
                    ' component's stored shape.
                    Me.DataSource.Shape = .CurrentShape.Clone
                End If
            End With
        End If

        ' This is raised even when the dialog is disabled or cancelled.
        RaiseEvent ButtonCliked()
    End Sub


    Public Function ValidateShellComponentInputs(Optional ByVal ShowMessageListDialog As Boolean = False) As Boolean
        ' validate the inputs. If we have any problems, show a message and exit so the
        ' user has to enter data.
        Dim v As New Validator
        Dim Messages As MessageList
        Dim TheControl As Control
        Dim MsgListText As String = ""

        ' Every message is listed in the dialog. Only messages whose property is bound to a
        ' control here also get an error icon.
        Messages = v.Validate(Me.DataSource)

        For Each Message As ValidationMessage In Messages
            TheControl = FindControlByBoundProperty(Message.PropertyName)
            If Not (TheControl Is Nothing) Then
                'see if this item is part of the shell control, if it is...
                Me.ErrorProviderShellComponent.SetError(TheControl, Message.Message)
            End If
            MsgListText &= "- " & Message.Message & vbCrLf
        Next
        If ShowMessageListDialog And Messages.Count > 0 Then
            ' Focus goes to the control for the first message, if that property is bound here.
            Dim ControlToSetFocus = FindControlByBoundProperty(Messages(0).PropertyName)
            If Not (ControlToSetFocus Is Nothing) Then
                Me.ActiveControl = ControlToSetFocus
            End If
            MsgListText = "Before leaving this shell component you must fix the following error(s) or delete the component." & vbCrLf & vbCrLf & MsgListText
            Dim ShellError = New DialogMessageList()
            ShellError.Text = "Invalid Shell Component"
            ShellError.RichTextBoxMessages.Text = MsgListText
            ShellError.OK_Button.Text = "Resume Editing"
            ShellError.Cancel_Button.Text = "Delete Component"

            ' Cancel is the button relabelled "Delete Component". Any parent form that is not a
            ' Building is treated as a Home.
            If ShellError.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                If TypeOf Me.ParentForm Is Building Then
                    If CType(Me.ParentForm, Building).DeleteShellComponent(CType(BindingToShellComponent.Current, ShellComponent).ID) Then
                        ' Clearing the messages makes this function return True, so the Validating
                        ' handler does not cancel once the component has been deleted.
                        Messages.Clear()
                    End If
                Else
                    If CType(Me.ParentForm, Home).DeleteShellComponent(CType(BindingToShellComponent.Current, ShellComponent).ID) Then
                        Messages.Clear()
                    End If
                End If
            End If
            ShellError.Dispose()
        End If

        ' True only when no messages remain, either none were found or the component was deleted.
        If Messages.Count > 0 Then
            Return False
        Else
            Return True
        End If
    End Function


    Private Function FindControlByBoundProperty(ByVal theBoundProperty As String) As Control
        Dim TheBindings As BindingsCollection
        ' A dotted member needs the binding manager for its parent path. For "A.B.C" that is data
        ' member "A.B", while the match below still uses the full "A.B.C".
        If InStr(theBoundProperty, ".") = 0 Then
            TheBindings = Me.BindingContext(Me.BindingToShellComponent).Bindings
        Else
            TheBindings = Me.BindingContext(Me.BindingToShellComponent, Mid(theBoundProperty, 1, InStrRev(theBoundProperty, ".") - 1)).Bindings
        End If

        ' BindableComponent is returned as a Control, so only bindings on controls are expected
        ' here.
        For Each aBinding As Binding In TheBindings
            If aBinding.BindingMemberInfo.BindingMember = theBoundProperty Then
                Return aBinding.BindableComponent
            End If
        Next

        'Nothing found
        Return Nothing
    End Function

    Private Sub ShellComponentControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        If Me.ComboBoxLocation.Visible Then
            ' Each control is placed relative to the one before it. With the temperature selector
            ' hidden, only the name box stretches to fill the row.
            UI_Helpers.AutoSizeControl(TextBoxName, LabelName, False, ErrorProviderShellComponent)
            UI_Helpers.AutoSizeControl(LabelLocation, TextBoxName, False, ErrorProviderShellComponent)
            UI_Helpers.AutoSizeControl(ComboBoxLocation, LabelLocation, True, ErrorProviderShellComponent)
            UI_Helpers.AutoSizeControl(ArithExpressionControlSize, Nothing, True, ErrorProviderShellComponent)
        Else
            UI_Helpers.AutoSizeControl(TextBoxName, LabelName, True, ErrorProviderShellComponent)

        End If
    End Sub

    Private Sub ShellComponentControl_Load(sender As Object, e As EventArgs) Handles Me.Load
        Application.DoEvents()
        ' This shows error icons for invalid data as soon as the control loads, without the
        ' message dialog.
        Call Me.ValidateShellComponentInputs()

        'Start wiring up all controls to the help file handler.
        Me.SetHelpHandlers(Me)
    End Sub


    Private Sub SetHelpHandlers(TheControl As System.Windows.Forms.Control)

        'Recurse through all of the controls on the form and disable F1
        If (TheControl.HasChildren = True) Then
            For Each c As System.Windows.Forms.Control In TheControl.Controls
                SetHelpHandlers(c)
            Next
        Else
            'Disable F1, anything that has an help implementation..
            Me.HelpProviderShellComponent.SetShowHelp(TheControl, False)

            'wire up the control help handler.
            AddHandler TheControl.HelpRequested, AddressOf Me.ShellComponentControl_HelpRequested
        End If
    End Sub

    Private Sub ShellComponentControl_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        'If validation fails cancel the close and set focus on this item again
        If ValidateShellComponentInputs(True) = False Then

            ' AutoValidate is EnableAllowFocusChange, so cancelling alone lets focus move on.
            ' Focus is pulled back here so the user stays on the invalid component.
            e.Cancel = True
            Me.Focus()
        End If
    End Sub

    Protected Sub ShowVeryDamagedInsulationWarning()
        'Warns the user to comment on the very damaged check box on the general tab
        MsgBox("Selecting 'Very Damaged' insulation quality requires that you add a note to SOLNORIA that explains the condition of the insulation. Please add the note in 'Notes to SOLNORIA' on the 'General' tab.")
    End Sub

    Private Sub TextBoxName_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBoxName.Validating
        Dim theSC As ShellComponent
        theSC = BindingToShellComponent.DataSource
        ' Both sides are always evaluated, so ShellImprovement and its Location must not be
        ' Nothing. The note appears only when the name changed and an improvement location text
        ' exists.
        If theSC.IDname <> TextBoxName.Text And theSC.ShellImprovement.Location.Length > 0 Then
            MsgBox("Note:  You have changed the Name of this Shell Component, " & vbCrLf & "but this will *not* change the text printed in the Improvements report. " & vbCrLf & "To change the text in the Improvements report, you need to change the" & vbCrLf & "Location entry on the Notes tab in the lower-left part of this screen, or" & vbCrLf & "you need to change the Location entry on the Improvement Results screen.", MsgBoxStyle.Exclamation, "Improvement Report Warning")
        End If
    End Sub

    Private Sub ShellComponentControl_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        UI_Helpers.ShowAkWarmHelp(sender, hlpevent, HelpProviderShellComponent)
    End Sub
End Class
