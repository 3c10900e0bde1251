' A WinForms user control that edits one AkWarmLoad through two binding sources.
' BindingToAkWarmLoad holds the load object itself, and BindingToElectricalLoad holds its
' ExistingLoad or RetrofitLoad, chosen by the selected tab. Setting DataSource or switching tabs
' rebinds the inner source, and its DataSourceChanged handler rebuilds the listed controls'
' bindings, tooltips and help keywords before validating. Each edit passes through
' Control_BindingComplete, which refreshes sibling bindings, revalidates with
' DataAttributes.Validator, marks errors through the ErrorProvider and raises LoadInputsChanged.
' The Validating handler keeps focus in the control while validation messages remain, and
' PriorErrorList carries the error-marked controls from one ValidateInputs call to the next so
' that stale marks can be cleared.
Imports System.ComponentModel
Imports AkWarmCalc
Imports DataAttributes


Public Class ElectricalLoadControl

#Region "Events"
    ''' <summary>
    ''' Carries the tooltip text of the control that gains focus, or an empty string when it loses
    ''' focus, so a host can mirror it in a status bar.
    ''' </summary>
    Public Event UpdateStatusText(ByVal StatusText As String)
    ''' <summary>
    ''' Raised after the controls have been rebound to a newly selected ExistingLoad or RetrofitLoad
    ''' object.
    ''' </summary>
    Public Event ElectricalLoadDataSourceChanged()
    ''' <summary>
    ''' Raised after each value a control writes back to its data object, once validation for that
    ''' edit has run.
    ''' </summary>
    Public Event LoadInputsChanged()
    ''' <summary>
    ''' Raised when the user picks Delete Load in the validation dialog; this control only asks, and
    ''' it does not remove the load itself.
    ''' </summary>
    Public Event PleaseDeleteLoad(ByVal theLoad As AkWarmCalc.AkWarmLoad)

#End Region

    'Controls that had errors at the last validation.
    Private PriorErrorList As List(Of Control)

    ''=======================================================================
    ''' <summary>
    ''' Construct a control, explicitly setting its datasource.
    ''' </summary>
    ''' <param name="theDataSource"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal theDataSource As AkWarmCalc.AkWarmLoad)
        ' InitializeComponent must run first because setting DataSource touches
        ' BindingToAkWarmLoad and TabControlLoad, which the designer code creates. Unlike the
        ' parameterless constructor, this one leaves DoubleBuffered unchanged.
        Me.InitializeComponent()
        ' Assigning through the property, rather than to the binding source directly, also binds
        ' the inner source to ExistingLoad or RetrofitLoad for the current tab.
        DataSource = theDataSource
    End Sub


    ''=======================================================================
    ''' <summary>
    ''' ElectricalLoadControl constructor.
    ''' </summary>
    ''' <remarks>DoubleBuffering is set to prevent flickering when moused 
    ''' over.</remarks>
    Public Sub New()
        ' Designer-time construction; no load is bound until DataSource is set.
        Me.InitializeComponent()
        Me.DoubleBuffered = True
    End Sub


    ''=======================================================================
    Public Property DataSource() As AkWarmCalc.AkWarmLoad
        Get
            ' Returns Nothing when no AkWarmLoad is bound. Callers that go on to ExistingLoad or
            ' RetrofitLoad through this property need a load to be set first.
            If TypeOf Me.BindingToAkWarmLoad.DataSource Is AkWarmCalc.AkWarmLoad Then
                Return CType(Me.BindingToAkWarmLoad.DataSource, AkWarmCalc.AkWarmLoad)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As AkWarmCalc.AkWarmLoad)
            ' The outer source is set first because SetElectricalLoadDataSource reads the load
            ' back through this property's getter.
            Me.BindingToAkWarmLoad.DataSource = value
            Me.SetElectricalLoadDataSource()  'Depends on selected TabPage.
        End Set
    End Property


    ''===========================================================================
    Public Sub SetElectricalLoadDataSource()
        ' The inner source follows the selected tab: the Existing tab binds ExistingLoad and the
        ' Retrofit tab binds RetrofitLoad. The same input controls therefore edit whichever object
        ' is bound.
        If Me.TabControlLoad.SelectedTab Is Me.TabPageExistingLoad Then
            Me.BindingToElectricalLoad.DataSource = Me.DataSource.ExistingLoad
        ElseIf Me.TabControlLoad.SelectedTab Is Me.TabPageRetrofitLoad Then
            Me.BindingToElectricalLoad.DataSource = Me.DataSource.RetrofitLoad
        Else
            ' Any other tab page gets a message and an empty inner source, so the inner-bound
            ' controls show nothing.
            MsgBox("Unexpected electrical load tab page: " & _
                      Me.TabControlLoad.SelectedTab.Name)
            Me.BindingToElectricalLoad.DataSource = Nothing
        End If
    End Sub  'SetElectricalLoadDataSource

    ''===========================================================================
    Public Property ScheduleList() As AkWarmCalc.UsageSchedulesList
        Get
            ' A pass-through to the schedule chooser; this control keeps no copy of the list.
            Return Me.ScheduleChooserControlUsage.ScheduleList
        End Get
        Set(ByVal value As AkWarmCalc.UsageSchedulesList)
            Me.ScheduleChooserControlUsage.ScheduleList = value
        End Set
    End Property

    ''===========================================================================
    ''' <summary>
    ''' Sets various control properties so we don't have to paint them all in
    ''' the Forms Designer.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetUpElectricalLoadControls()
        ' The caption always comes from the existing load's category, even while the Retrofit tab
        ' is shown.
        Me.LabelCategory.Text = _
                UI_Helpers.GetEnumDescription(Me.DataSource.ExistingLoad.LoadCategory) & _
                " Load"

        ' A member name without the "AkWarmLoad." prefix binds to the current Existing or Retrofit
        ' object. A prefixed name binds to the AkWarmLoad itself (see AddDatabinding), so the
        ' retrofit costs, lifetimes and check boxes below hold one value per load, whichever tab
        ' is selected.
        SetControlProperties(Me.TextBoxEquipmentType,
                             "Type of Equipment", "EquipmentType")

        SetControlProperties(Me.TextBoxDescription, _
                             "Description of the Equipment", "UserDescription")

        SetControlProperties(Me.RichTextBoxNotes, _
                             "Notes describing the equipment or its condition.", "Notes")

        ' The "Enum" list type with this nested type name fills the combo box with the location
        ' enumeration's values.
        SetControlProperties(Me.ComboBoxLocation, _
                             "Location of this load", "EquipmentLocation",
                             "Enum", "EnergyUtil+EquipmentLocationEnum")

        ' An empty help keyword here means the keyword falls back to "com-electrical" and no F1
        ' hint is appended to the tooltip.
        SetControlProperties(Me.NumericTextBoxNumUnits, _
                             "Number of Identical Units", "NumberOfUnits",
                             "", "", "")

        ' The ScheduleChooserControl is bound through its Schedule property (see the type switch
        ' in SetControlProperties).
        SetControlProperties(Me.ScheduleChooserControlUsage, _
                             "Usage Schedule for this load",
                             "UsageSchedule", "", "", "bldg-usage-schedules")

        ' These check boxes bind to the load itself, and their CheckedChanged handlers below
        ' enable or disable the matching retrofit inputs.
        SetControlProperties(Me.CheckBoxPowerSameAsExistin, _
                             "Use the same power inputs as the existing load",
                             "AkWarmLoad.PowerRetrofitSameAsExisting", "", "", "com-electrical")

        SetControlProperties(Me.CheckBoxControlsSameAsExisting, _
                             "Use the same controls inputs as the existing load",
                             "AkWarmLoad.ControlsRetrofitSameAsExisting", "", "", "com-electrical")

        SetControlProperties(Me.NumericTextBoxPowerRetrofitCost, _
                             "Installed cost for the selected power retrofit",
                             "AkWarmLoad.PowerRetrofitCost", "", "", "com-electrical")

        SetControlProperties(Me.NumericTextBoxPowerRetrofitMaintenanceSavings, _
                            "Annual maintenance savings due to this power retrofit",
                            "AkWarmLoad.PowerRetrofitMaintenanceSavings", "", "", "com-electrical")

        SetControlProperties(Me.NumericTextBoxPowerRetrofitLifetime, _
                             "Lifetime of the power retrofit",
                             "AkWarmLoad.PowerRetrofitLife", "", "", "com-electrical")

        SetControlProperties(Me.NumericTextBoxControlsRetrofitCost, _
                             "Installed cost of the selected controls retrofit",
                             "AkWarmLoad.ControlsRetrofitCost", "", "", "com-electrical")

        SetControlProperties(Me.NumericTextBoxControlsRetrofitMaintenanceSavings, _
                            "Annual maintenance savings due to this controls retrofit",
                            "AkWarmLoad.ControlsRetrofitMaintenanceSavings", "", "", "com-electrical")

        SetControlProperties(Me.NumericTextBoxControlsRetrofitLifetime, _
                             "Lifetime of the controls retrofit",
                             "AkWarmLoad.ControlsRetrofitLife", "", "", "com-electrical")

        SetControlProperties(Me.CheckBoxRetrofitsAreLinked, _
                            "Must the power and controls retrofits be applied together?",
                            "AkWarmLoad.RetrofitsAreLinked", "", "", "com-electrical")

    End Sub  'SetUpElectricalLoadControls

    ''===========================================================================
    ''' <summary>
    ''' Set properties of a user control.  This is called on a control by control
    ''' basis when the control is added.
    ''' </summary>
    ''' <param name="TheControl">The control to be set up.</param>
    ''' <param name="CaptionText">Text shown for (a) label controls or (b) tooltip
    ''' for other controls.</param>
    ''' <param name="DataBindingMember"></param>
    ''' <param name="ListSourceType"></param>
    ''' <param name="ListSource">Select the datasource to be bound to the control,
    ''' e.g. a combobox list.</param>
    ''' <remarks></remarks>
    Public Sub SetControlProperties(ByRef TheControl As Control, _
                                    Optional ByVal CaptionText As String = "", _
                                    Optional ByVal DataBindingMember As String = "", _
                                    Optional ByVal ListSourceType As String = "", _
                                    Optional ByVal ListSource As String = "", _
                                    Optional ByVal HelpKeyword As String = "")

        ' Only an explicitly passed keyword adds the hint; the defaulted keyword set at the end
        ' does not. For example, "Lifetime of the power retrofit" with "com-electrical" becomes
        ' "Lifetime of the power retrofit Press F1 for detailed help."
        If HelpKeyword <> "" Then CaptionText &= " Press F1 for detailed help."

        'Set tooltip and status bar message.
        If CaptionText <> "" Then
            ' The tooltip text doubles as status text, because UpdateStatusOnControlEnter reads it
            ' back from this tooltip component.
            Me.ToolTipElectricalLoad.SetToolTip(TheControl, CaptionText)
            ' This method runs again on every inner data source change. Removing the handlers
            ' before adding them keeps one handler of each kind per control, and removing a
            ' handler that is not attached does nothing.
            RemoveHandler TheControl.Enter, AddressOf UpdateStatusOnControlEnter
            RemoveHandler TheControl.Leave, AddressOf UpdateStatusOnControlLeave
            AddHandler TheControl.Enter, AddressOf UpdateStatusOnControlEnter
            AddHandler TheControl.Leave, AddressOf UpdateStatusOnControlLeave  'Call the same sub for 'Leave'.
        End If

        'Bind control to a property on the dataobject.
        If DataBindingMember <> "" Then
            Dim BoundProperty As String
            ' The match is on the runtime type's simple name, so a subclass with a different name
            ' falls to Case Else.
            Select Case TheControl.GetType.Name
                Case "TextBox", "Label", "MaskedTextBox" : BoundProperty = "Text"
                Case "RichTextBox" : BoundProperty = "Text"

                Case "NumericUpDown" : BoundProperty = "Value"
                Case "NumericTextBox" : BoundProperty = "Value"

                Case "ComboBox", "ListBox"
                    BoundProperty = "SelectedValue"
                    ' ListBoxes and DropDownList combo boxes keep the SelectedValue binding, while
                    ' editable combo boxes bind Text instead.
                    If TypeOf TheControl IsNot ComboBox OrElse _
                       CType(TheControl, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList Then
                        'Don't allow typing value into this combobox
                        'because it confuses 'SelectedValue' binding usage. This is
                        'because the disabled combobox takes on the selectedtext,
                        'even when no item is selected.
                    Else
                        'Allows use of combobox without having to click.
                        BoundProperty = "Text"
                    End If

                Case "CheckBox" : BoundProperty = "Checked"
                Case "VScrollBar" : BoundProperty = "Value"
                Case "RadioGroupBox" : BoundProperty = "Value"
                Case "ImprovementInputsControl" : BoundProperty = "ImprovementInputs"
                Case "ArithExpressionControl" : BoundProperty = "ArithExpression"
                Case "ScheduleChooserControl" : BoundProperty = "Schedule"
                Case "DropDownTreeControl" : BoundProperty = "Value"
                Case "LightingControlControl" : BoundProperty = "Value"

                Case Else
                    ' An unknown control type is reported and then bound by its Text property
                    ' anyway.
                    MsgBox("UnHandled Control Type: " & TheControl.GetType.Name)
                    BoundProperty = "Text"
            End Select

            'Set Binding using property selected above.
            Try
                ' ClearAllFirst drops this control's earlier bindings, so repeated setup after a
                ' tab switch does not stack bindings. If adding the binding throws, the control is
                ' left with none and a message names it.
                Me.AddDatabinding(TheControl, BoundProperty, DataBindingMember, True)
            Catch
                MsgBox("Couldn't bind control:" & TheControl.Name)
            End Try
        End If

        'FOR CONTROLS BOUND TO A LIST
        If ListSource <> "" Then
            Select Case ListSourceType
                Case "Enum"
                    ' The list type is resolved by its assembly-qualified name. For example,
                    ' "EnergyUtil+EquipmentLocationEnum" becomes
                    ' "AkWarmCalc.EnergyUtil+EquipmentLocationEnum, AkWarmCalc", where "+" is the
                    ' reflection separator for a nested type.
                    UI_Helpers.ListControl_SetEnumDatasource(TheControl, _
                         Type.GetType("AkWarmCalc." & ListSource & ", AkWarmCalc"), _
                         "", Nothing, True, Nothing, Nothing)
                    'Call read methods to get it to bind correctly.
                    Try
                        ' After the list is attached, the first binding is re-read so the
                        ' selection shows the bound value. Any exception is swallowed, including
                        ' when the control has no binding at index 0.
                        TheControl.DataBindings(0).ReadValue()
                    Catch ex As Exception
                    End Try

                Case "Database"
                    ' A "Database" list draws its items from the EnergyUtil.EnergyLibrary under
                    ' the ListSource name.
                    UI_Helpers.ListControl_SetLibraryDatasource( _
                         TheControl, EnergyUtil.EnergyLibrary, ListSource, Nothing, "ValueShort", "")

                Case ""
                    '***Caution: Do not set TheComboBox datasource here, because
                    'the BindingSource doesn't recognize changes.***
                    '  Add items manually in Forms Designer.

                Case Else

                    ' An unrecognised list type is reported and the control gets no list.
                    MsgBox("Unhandled list source type: " & ListSourceType)
            End Select
        End If

        'Set helpkeyword.
        If HelpKeyword = "" Then HelpKeyword = "com-electrical"
        ' Every control passed to this method gets a help keyword, falling back to
        ' "com-electrical" when none is given.
        HelpProviderElectricalLoad.SetHelpKeyword(TheControl, HelpKeyword)
        ' A keyword containing ".htm" opens as a topic page, and any other keyword is looked up in
        ' the help index.
        If HelpKeyword.Contains(".htm") Then
            HelpProviderElectricalLoad.SetHelpNavigator(TheControl, HelpNavigator.Topic)
        Else
            HelpProviderElectricalLoad.SetHelpNavigator(TheControl, HelpNavigator.KeywordIndex)
        End If
    End Sub

    ''===========================================================================
    ''' <summary>
    ''' Add a single databinding to a control.
    ''' </summary>
    ''' <param name="theControl">The control to bind to.</param>
    ''' <param name="theBoundProperty">The property exposed by the control.</param>
    ''' <param name="theDatabindingMember">The property of the load object to bind to.</param>
    ''' <remarks></remarks>
    Protected Sub AddDatabinding(ByRef theControl As Control, _
                                 ByVal theBoundProperty As String, _
                                 ByVal theDatabindingMember As String, _
                                 Optional ByVal ClearAllFirst As Boolean = False)
        ' The default is False; SetControlProperties passes True.
        If ClearAllFirst Then theControl.DataBindings.Clear()

        Dim MyBinding As Binding

        ' Example: "AkWarmLoad.PowerRetrofitCost" binds "PowerRetrofitCost" on
        ' BindingToAkWarmLoad, while "NumberOfUnits" binds on BindingToElectricalLoad. The prefix
        ' is matched anywhere in the string, and Replace removes every occurrence of it.
        If theDatabindingMember.Contains("AkWarmLoad.") Then
            MyBinding = New Binding(theBoundProperty, Me.BindingToAkWarmLoad,
                                    Replace(theDatabindingMember, "AkWarmLoad.", ""), True)

        Else
            MyBinding = New Binding(theBoundProperty, BindingToElectricalLoad,
                                    theDatabindingMember, True)
        End If

        ' BindingComplete is raised only for bindings created with formatting enabled, hence the
        ' True passed above (set again: Mono's Binding drops it). Error display and validation
        ' after edits depend on this handler.
        MyBinding.FormattingEnabled = True
        AddHandler MyBinding.BindingComplete, AddressOf Control_BindingComplete
        theControl.DataBindings.Add(MyBinding)
    End Sub

    ''===========================================================================
    Private Sub UpdateStatusOnControlEnter(ByVal sender As Object, _
                                           ByVal e As System.EventArgs)
        ' Only controls given a caption have this handler, so the tooltip read here is never
        ' looked up for an uncaptioned control.
        RaiseEvent UpdateStatusText(Me.ToolTipElectricalLoad.GetToolTip(CType(sender, Control)))
    End Sub

    ''===========================================================================
    Private Sub UpdateStatusOnControlLeave(ByVal sender As Object, _
                                           ByVal e As System.EventArgs)
        ' Clears the status text when focus leaves any captioned control.
        RaiseEvent UpdateStatusText("")
    End Sub

    ''===========================================================================
    Private Sub Control_BindingComplete(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.BindingCompleteEventArgs)
        ' A failed binding marks its control only if it has no error yet, so the first message
        ' stays. A failure on a control that is already marked falls to the ElseIf and still runs
        ' validation when it happened during a data source update.
        If e.BindingCompleteState <> BindingCompleteState.Success AndAlso _
           Me.ErrorProviderElectricalLoad.GetError(e.Binding.Control) = "" Then
            Me.ErrorProviderElectricalLoad.SetError(e.Binding.Control, e.ErrorText)
        ElseIf e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then
            ' The inputs worked out from this one, such as the total wattage, are shown again (Mono's
            ' binding source doesn't refresh them itself).
            For Each b As Binding In e.Binding.BindingManagerBase.Bindings
                ' The binding that just completed is skipped; the others re-read, so values
                ' derived from the edited one are shown again.
                If b IsNot e.Binding Then b.ReadValue()
            Next
            'Validate inputs.
            If TypeOf (e.Binding.Control) IsNot ArithExpressionControl _
                Then ValidateInputs(False)

            Dim MyValidationMessages = New DataAttributes.Validator
            Try
                ' e.Binding.DataSource is a BindingSource, and its DataSource (reached late-bound)
                ' is the Existing, Retrofit or AkWarmLoad object being edited.
                Dim theDataObject As Object = e.Binding.DataSource.DataSource
                Dim theMemberName = e.Binding.BindingMemberInfo.BindingMember.ToString

                ' Only this member is validated here. Zero messages clears this control's mark,
                ' while a nonzero count leaves any mark already set by ValidateInputs or by the
                ' failure branch above. Exceptions from the lookup or the validator are swallowed.
                Dim ret As Integer = MyValidationMessages.Validate( _
                            theDataObject, _
                            theMemberName).Count
                If ret = 0 Then
                    'No validation messages for that control.
                    Me.ErrorProviderElectricalLoad.SetError( _
                            e.Binding.Control, "")
                End If

            Catch ex As Exception
            End Try

            'Fix things that change, e.g. after changing equip catagory.
            RaiseEvent LoadInputsChanged()
        End If
    End Sub  'Control_BindingComplete

    ''===========================================================================
    Private Sub BindingToElectricalLoad_DataError(ByVal sender As Object, ByVal e As BindingManagerDataErrorEventArgs) _
                    Handles BindingToElectricalLoad.DataError
        ' Under a debugger a data error stops execution; otherwise the user sees its message.
        If Debugger.IsAttached Then Debugger.Break() Else MsgBox("Data error: " & e.Exception.Message)
    End Sub

    ''===========================================================================
    Private Sub BindingToElectricalLoad_DataSourceChanged(ByVal sender As Object, _
                                                     ByVal e As EventArgs) _
                Handles BindingToElectricalLoad.DataSourceChanged

        ' The controls are rebound before the host is notified, and validation runs last so that
        ' it sees the new bindings. DoEvents processes the queued window messages in between,
        ' which can include user input.
        Me.SetUpElectricalLoadControls()

        ' Hosts refresh after the controls have been rebound to the new object.
        RaiseEvent ElectricalLoadDataSourceChanged()
        Application.DoEvents()
        ' The False argument marks errors without showing the message dialog.
        ValidateInputs(False)
    End Sub

    ''===========================================================================
    ''' <summary>
    ''' Find a control on this control that is bound to the Databinding 
    ''' 'BoundProperty' of a class property.
    ''' </summary>
    ''' <param name="theBoundProperty"></param>
    ''' <param name="theParentObject">Control's parent.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FindControlByBoundProperty( _
                ByVal theBoundProperty As String, _
                Optional ByVal theParentObject As Object = Nothing) As Control
        Dim ControlBindings As System.Windows.Forms.BindingsCollection

        ' Three forms are handled. A name without a dot, such as "PowerRetrofitCost", is searched
        ' in the bindings of the load itself. Names beginning "ExistingLoad." or "RetrofitLoad."
        ' are searched in the inner source, which belongs to the current tab whichever prefix is
        ' given. Any other dotted name is searched in the manager for the path before its last
        ' dot.
        If InStr(theBoundProperty, ".") = 0 Then
            ControlBindings = Me.BindingContext.Item( _
                                Me.BindingToAkWarmLoad).Bindings
        ElseIf theBoundProperty Like "ExistingLoad.*" _
                    Or theBoundProperty Like "RetrofitLoad.*" Then
            ControlBindings = Me.BindingContext.Item( _
                                Me.BindingToElectricalLoad).Bindings
            ' Both prefixes are 13 characters long, so Mid from 14 starts at the member. For
            ' example, "ExistingLoad.UsageSchedule.IsPerPerson" becomes
            ' "UsageSchedule.IsPerPerson", and the next step cuts it to "UsageSchedule".
            theBoundProperty = Mid(theBoundProperty, 14)  'Assume no more than one level deeper.
            If InStr(theBoundProperty, ".") > 0 Then
                theBoundProperty = Mid(theBoundProperty, 1, InStrRev(theBoundProperty, ".") - 1)
            End If
        Else
            'e.g. UsageSchedule.IsPerPerson, remove ".IsPerPerson" prior to find.
            ControlBindings = Me.BindingContext.Item( _
                                Me.BindingToAkWarmLoad, _
                                Mid(theBoundProperty, _
                                1, _
                                InStrRev(theBoundProperty, ".") - 1)).Bindings
        End If

        ' Returns the first control whose binding member matches, or Nothing if none does.
        For Each b As System.Windows.Forms.Binding In ControlBindings
            If b.BindingMemberInfo.BindingMember = theBoundProperty Then
                Return CType(b.BindableComponent, Control)
            End If
        Next

        Return Nothing  'no control found with this databinding.
    End Function

#Region "Input Validation"

    Private Sub ElectricalLoadControl_Layout(ByVal sender As Object, _
                        ByVal e As System.Windows.Forms.LayoutEventArgs) _
                                    Handles Me.Layout
        ' Layout is suspended so that the five resizes, each sizing an input against its label,
        ' lead to a single relayout at ResumeLayout.
        Me.SuspendLayout()
        UI_Helpers.AutoSizeControl(Me.TextBoxDescription, Me.LabelDescription, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.TextBoxEquipmentType, Me.LabelEquipmentType, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.ComboBoxLocation, Me.LabelLocation, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.ScheduleChooserControlUsage, Me.LabelSchedule, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxNumUnits, Me.LabelNumberOfUnits, False, ErrorProviderElectricalLoad)
        Me.ResumeLayout()
    End Sub


    ''===========================================================================
    Private Sub ElectricalLoadControl_Validating(ByVal sender As Object, _
                    ByVal e As System.ComponentModel.CancelEventArgs) _
                                                 Handles Me.Validating
        ' Passing True shows the message dialog. Cancelling keeps focus in this control, unless
        ' the user chose Delete Load, which makes ValidateInputs return True.
        If Not ValidateInputs(True) Then
            e.Cancel = True
            Me.Focus()
        End If
    End Sub  'Validating

    ''===========================================================================
    ''' <summary>
    ''' Validate inputs and highlight questionable ones.
    ''' </summary>
    ''' <param name="ShowMessageListDialog"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ValidateInputs(ByVal ShowMessageListDialog As Boolean) As Boolean

        ' At the end of the call this list replaces PriorErrorList.
        Dim ReturnedControlList = New List(Of Control)  'Temporary list of controls with errors.
        ' The whole load object is validated, so messages can come from both its Existing and
        ' Retrofit parts.
        Dim MyValidationMessages = New DataAttributes.Validator
        Dim ReturnedMessageList = New DataAttributes.MessageList
        Dim ErrorMessage As String = ""
        Dim PathToProperty As String = ""
        Dim CurrentControl As Control
        Dim ErrorControlsHaveChanged As Boolean = False

        'Initialize prior errors list.
        If IsNothing(Me.PriorErrorList) Then Me.PriorErrorList = New List(Of Control)

        ' Return any messages for the load object.
        ReturnedMessageList = MyValidationMessages.Validate(Me.DataSource, MessageList:=Nothing)

        'Go through ValidationMessage List & get control for each PropertyName.
        '  Where the PropertyName does not get a control, the control corresponding
        'to the highest parent with a control is used.
        For Each vm As DataAttributes.ValidationMessage In ReturnedMessageList

            'GET THE CONTROL.
            CurrentControl = FindControlByBoundProperty(vm.PropertyName, Nothing)

            'Messages for the load that is not on the selected tab get no control.
            If vm.PropertyName Like "*ExistingLoad.*" AndAlso _
                   Me.TabControlLoad.SelectedTab Is Me.TabPageExistingLoad = False _
            Then
                CurrentControl = Nothing
            ElseIf vm.PropertyName Like "*RetrofitLoad.*" AndAlso _
                   Me.TabControlLoad.SelectedTab Is Me.TabPageRetrofitLoad = False _
            Then
                CurrentControl = Nothing
            End If

            If CurrentControl IsNot Nothing Then
                ' When several messages map to the same control, the last one's text stays on it.
                Me.ErrorProviderElectricalLoad.SetError(CurrentControl, vm.Message)

                '  Save new errors in temporary collection of controls with errors.
                ReturnedControlList.Add(CurrentControl)

                'Remove any controls in PriorErrorList that currently have errors.
                Me.PriorErrorList.Remove(CurrentControl)
                ' This is set whenever any control is marked, even if it was already marked last
                ' time, so the rescale below runs on every call that finds an error.
                ErrorControlsHaveChanged = True  'for rescaling form.
            End If


            'help text
            Dim PropertyNameList As List(Of String) = Split(vm.PropertyName, ".").ToList
            ' The path drops the final property name. Example: "RetrofitLoad.LampList(2).Wattage"
            ' becomes "RetrofitLoad->LampList(2)", then "RetrofitLoad->Lamp(2)", then
            ' "RetrofitLoad->Lamp #3: ".
            PropertyNameList.RemoveAt(PropertyNameList.Count - 1)
            PathToProperty = Join(PropertyNameList.ToArray, "->")
            If PathToProperty IsNot Nothing Then
                PathToProperty = PathToProperty.Replace("List", "")
                ' Indices 0 to 99 are shown one-based as "#n"; larger indices keep their "(n)"
                ' form.
                For i = 99 To 0 Step -1
                    PathToProperty = PathToProperty.Replace("(" & i.ToString & ")", " #" & (i + 1).ToString)
                Next
                PathToProperty = PathToProperty & ": "
            Else
                PathToProperty = ""
            End If

            'Build aggregate Error Message for MessageList dialog.
            ErrorMessage &= PathToProperty & vm.Message & vbNewLine
        Next vm

        'Clear errors for controls that no longer have errors.
        For Each cntrl As Control In Me.PriorErrorList
            Me.ErrorProviderElectricalLoad.SetError(cntrl, "")
            ErrorControlsHaveChanged = True  'for rescaling form.
        Next cntrl
        '  Update prior error list.
        Me.PriorErrorList = ReturnedControlList

        'Some error display options make the form larger or smaller, so make
        'sure size is correct.
        If ErrorControlsHaveChanged Then Me.Scale(New System.Drawing.SizeF(1.0!, 1.0!))

        'Pop up window to display ReturnedMessageList and set focus to first control.
        If ShowMessageListDialog And ReturnedMessageList.Count > 0 Then
            ' Focus goes to the control of the first message. The tab is switched first when
            ' needed, which moves the shared details panel and rebinds the controls, so the same
            ' control instance becomes visible.
            Dim ControlToFocus As Control = _
                FindControlByBoundProperty(ReturnedMessageList(0).PropertyName, Nothing)
            If ControlToFocus IsNot Nothing Then
                If ReturnedMessageList(0).PropertyName Like "*ExistingLoad.*" AndAlso _
                   Me.TabControlLoad.SelectedTab Is Me.TabPageExistingLoad = False _
                Then
                    Me.TabControlLoad.SelectedTab = Me.TabPageExistingLoad
                ElseIf ReturnedMessageList(0).PropertyName Like "*RetrofitLoad.*" AndAlso _
                       Me.TabControlLoad.SelectedTab Is Me.TabPageRetrofitLoad = False _
                Then
                    Me.TabControlLoad.SelectedTab = Me.TabPageRetrofitLoad
                End If
                Me.ActiveControl = ControlToFocus
            End If

            'display error message in MessageList dialog.
            Dim MessageDialog As New DialogMessageList With _
                {.Text = "Before leaving this load component you must fix the " & _
                         "following errors"}
            ' Selecting all the text before setting SelectionBullet puts a bullet on every message
            ' line.
            With MessageDialog.RichTextBoxMessages
                .Text = ErrorMessage
                .SelectAll()
                .SelectionBullet = True
            End With

            MessageDialog.OK_Button.Text = "Resume Editing"
            MessageDialog.Cancel_Button.Text = "Delete Load"
            ' The dialog's Cancel button is relabelled Delete Load. Choosing it asks the host to
            ' delete the load, and clearing the list makes the function return True so that focus
            ' may leave.
            If MessageDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                RaiseEvent PleaseDeleteLoad(Me.DataSource)
                ReturnedMessageList.Clear()  ' Suppress validation error.
            End If
            MessageDialog.Dispose()
        End If

        'Return True if there are no errors.
        If ReturnedMessageList.Count > 0 Then Return False Else Return True

    End Function  'ValidateInputs




#End Region


    ''=========================================================================
    ''' <summary>
    ''' Enables controls depending on which tab is selected.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TabControlLoad_SelectedIndexChanged(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles TabControlLoad.SelectedIndexChanged
        'Manage datasource binding based on which tab is selected.
        Me.SetElectricalLoadDataSource()

        ' Layout is suspended while visibility changes and the details panel is moved, then
        ' resumed with a forced layout at the end.
        Me.FlowPanelControlDetails.SuspendLayout()

        ' On the Existing tab all inputs are enabled and the retrofit-only check boxes and costs
        ' are hidden.
        If Me.TabControlLoad.SelectedTab Is Me.TabPageExistingLoad Then
            'Existing tab
            Me.CheckBoxPowerSameAsExistin.Visible = False
            Me.CheckBoxControlsSameAsExisting.Visible = False
            Me.GroupBoxRetrofitCosts.Visible = False
            Me.FlowPanelControlControls.Enabled = True
            Me.FlowPanelControlPower.Enabled = True
            Me.TextBoxDescription.Enabled = True
            Me.ComboBoxLocation.Enabled = True
            Me.ScheduleChooserControlUsage.Enabled = True
        Else
            'Retrofit tab
            Me.CheckBoxPowerSameAsExistin.Visible = True
            Me.CheckBoxControlsSameAsExisting.Visible = True

            Me.GroupBoxRetrofitCosts.Visible = True
            ' Retrofit cost and lifetime follow the "same as existing" check boxes. Maintenance
            ' savings is not set here; it is set only in the CheckedChanged handlers below.
            Me.NumericTextBoxControlsRetrofitCost.Enabled = Not Me.CheckBoxControlsSameAsExisting.Checked
            Me.NumericTextBoxControlsRetrofitLifetime.Enabled = Not Me.CheckBoxControlsSameAsExisting.Checked
            Me.NumericTextBoxPowerRetrofitCost.Enabled = Not Me.CheckBoxPowerSameAsExistin.Checked
            Me.NumericTextBoxPowerRetrofitLifetime.Enabled = Not Me.CheckBoxPowerSameAsExistin.Checked
            Me.FlowPanelControlControls.Enabled = Not Me.CheckBoxControlsSameAsExisting.Checked
            Me.FlowPanelControlPower.Enabled = Not Me.CheckBoxPowerSameAsExistin.Checked

            ' Description, location and schedule can be edited only on the Existing tab.
            Me.TextBoxDescription.Enabled = False
            Me.ComboBoxLocation.Enabled = False
            Me.ScheduleChooserControlUsage.Enabled = False
        End If

        With Me.FlowPanelControlDetails
            ' A single FlowPanelControlDetails is moved onto whichever page is selected, so both
            ' tabs share the same input controls.
            .Parent = TabControlLoad.SelectedTab
            .ResumeLayout(True)
        End With
    End Sub  'TabControlLoads_SelectedIndexChanged

#Region "Retrofit Stuff"
    ''===========================================================================
    Private Sub GroupBoxPower_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles GroupBoxPower.Layout
        ' Fits the group box to the bottom of its flow panel. For example, a panel at Y 20 with
        ' height 100 and a bottom margin of 3 gives a height of 123.
        GroupBoxPower.Height = FlowPanelControlPower.Location.Y + FlowPanelControlPower.Height + FlowPanelControlPower.Margin.Bottom
    End Sub

    ''===========================================================================
    Private Sub GroupBoxControls_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles GroupBoxControls.Layout
        ' The same fit as the power group box, applied to the controls group box.
        GroupBoxControls.Height = FlowPanelControlControls.Location.Y + FlowPanelControlControls.Height + FlowPanelControlControls.Margin.Bottom
    End Sub

    ''===========================================================================
    Private Sub CheckBoxControlsSameAsExisting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxControlsSameAsExisting.CheckedChanged
        'Set datasource, then get control's value.
        Try : CheckBoxControlsSameAsExisting.DataBindings(0).WriteValue()
            ' The box's value is written to the load first, then controls on the inner source
            ' re-read what the write may have changed. Exceptions are swallowed, including when
            ' the box has no binding yet.
            BindingToElectricalLoad.ResetCurrentItem()
        Catch ex As Exception

        End Try

        ' Checking the box zeroes the retrofit cost; unchecking it leaves the cost as it is.
        If CheckBoxControlsSameAsExisting.Checked Then NumericTextBoxControlsRetrofitCost.Value = 0
        ' The existing load's inputs stay open on the Existing tab.
        Me.FlowPanelControlControls.Enabled = Not CheckBoxControlsSameAsExisting.Checked OrElse Me.TabControlLoad.SelectedTab Is Me.TabPageExistingLoad
        ' These three inputs are disabled whenever the box is checked, whatever the tab; on the
        ' Existing tab their group box is hidden anyway.
        Me.NumericTextBoxControlsRetrofitCost.Enabled = Not CheckBoxControlsSameAsExisting.Checked
        Me.NumericTextBoxControlsRetrofitLifetime.Enabled = Not CheckBoxControlsSameAsExisting.Checked
        Me.NumericTextBoxControlsRetrofitMaintenanceSavings.Enabled = Not CheckBoxControlsSameAsExisting.Checked
    End Sub

    ''===========================================================================
    Private Sub CheckBoxPowerSameAsExistin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPowerSameAsExistin.CheckedChanged
        'Set datasource, then get control's value.
        Try : CheckBoxPowerSameAsExistin.DataBindings(0).WriteValue()
            ' Writes the box to the load, then refreshes the inner-bound controls, the same as for
            ' the controls retrofit box.
            BindingToElectricalLoad.ResetCurrentItem()
        Catch ex As Exception

        End Try

        ' Checking the box zeroes the power retrofit cost; unchecking it leaves the cost as it is.
        If CheckBoxPowerSameAsExistin.Checked Then NumericTextBoxPowerRetrofitCost.Value = 0
        ' The existing load's inputs stay open on the Existing tab.
        Me.FlowPanelControlPower.Enabled = Not CheckBoxPowerSameAsExistin.Checked OrElse Me.TabControlLoad.SelectedTab Is Me.TabPageExistingLoad
        Me.NumericTextBoxPowerRetrofitCost.Enabled = Not CheckBoxPowerSameAsExistin.Checked
        Me.NumericTextBoxPowerRetrofitLifetime.Enabled = Not CheckBoxPowerSameAsExistin.Checked
        Me.NumericTextBoxPowerRetrofitMaintenanceSavings.Enabled = Not CheckBoxPowerSameAsExistin.Checked
    End Sub


    ''===========================================================================
    Private Sub ButtonCompareRetrofitAndExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Msg As New DialogMessageList With {.Text = "Comparison of Retrofit to Existing Load"}
        ' Tab stops at 200, 275, 350 and 425 pixels line up the columns of the comparison text.
        Msg.RichTextBoxMessages.SelectionTabs = {200, 275, 350, 425}
        ' The comparison text is built by the load object itself.
        Msg.RichTextBoxMessages.Text = Me.DataSource.GetRetrofitToExistingComparisonText
        Msg.ShowDialog()
        Msg = Nothing
    End Sub

    ''===========================================================================
    Private Sub GroupBoxRetrofitCosts_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles GroupBoxRetrofitCosts.Layout
        ' Each call sizes one control against the control placed before it, chaining label, box,
        ' label and box across each row.
        Me.GroupBoxRetrofitCosts.SuspendLayout()
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxPowerRetrofitCost, Me.LabelPowerRetrofitCost, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.LabelPowerRetrofitMaintenanceSavings, Me.NumericTextBoxPowerRetrofitCost, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxPowerRetrofitMaintenanceSavings, Me.LabelPowerRetrofitMaintenanceSavings, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxPowerRetrofitLifetime, Me.LabelPowerRetrofitLifetime, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.LabelLifeYears, Me.NumericTextBoxPowerRetrofitLifetime, False, ErrorProviderElectricalLoad)

        UI_Helpers.AutoSizeControl(Me.NumericTextBoxControlsRetrofitCost, Me.LabelControlsRetrofitCost, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.LabelControlsRetrofitMaintenanceSavings, Me.NumericTextBoxControlsRetrofitCost, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxControlsRetrofitMaintenanceSavings, Me.LabelControlsRetrofitMaintenanceSavings, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxControlsRetrofitLifetime, Me.LabelControlsRetrofitLifetime, False, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.LabelLifeYears2, Me.NumericTextBoxControlsRetrofitLifetime, False, ErrorProviderElectricalLoad)

        Me.GroupBoxRetrofitCosts.ResumeLayout()
    End Sub

#End Region

#Region "Helpfiles"

    ''=======================================================================
    ''' <summary>
    ''' Handles requests for help on this control.
    ''' </summary>
    Private Sub ElectricalLoadControl_HelpRequested( _
                            ByVal sender As Object, _
                            ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
                                                Handles Me.HelpRequested
        ' Help is shown with this control's help provider, which holds the keywords set in
        ' SetControlProperties.
        UI_Helpers.ShowAkWarmHelp(sender, hlpevent, Me.HelpProviderElectricalLoad)
    End Sub


    ''=======================================================================
    ''' <summary>
    ''' Sets HelpRequest handlers for all controls within this control.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ElectricalLoadControl_Load(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) _
                            Handles Me.Load
        ' Help handlers are attached once, when the control loads, to every leaf control in it.
        SetHelpHandlers(Me)
    End Sub

    ''=======================================================================
    ''' <summary>
    ''' Sets the Help Event Handler to Me.ElectricalLoadControl_HelpRequested for
    ''' all controls (recursive).
    ''' </summary>
    ''' <param name="TheControl"></param>
    Private Sub SetHelpHandlers(ByVal TheControl As Control)
        ' Only leaf controls get the handler; a container is just descended into.
        If TheControl.HasChildren Then
            For Each i As Control In TheControl.Controls
                SetHelpHandlers(i)
            Next
        Else
            ' Turning off the provider's own help display for each leaf sends F1 through
            ' ElectricalLoadControl_HelpRequested instead.
            HelpProviderElectricalLoad.SetShowHelp(TheControl, False)
            AddHandler TheControl.HelpRequested, AddressOf Me.ElectricalLoadControl_HelpRequested
        End If
    End Sub

#End Region

End Class
