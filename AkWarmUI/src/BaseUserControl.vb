Imports System.ComponentModel

Public Class BaseUserControl

    Public Event UpdateStatusText(ByVal theText As String)
    Public Event InputsChanged()

    Protected Sub RaiseInputsChangedEvent()
        RaiseEvent InputsChanged()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Screen Level Declarations"

    <Browsable(True)> _
    Public Property DefaultHelpTopic As String
        Get
            Return _DefaultHelpTopic
        End Get
        Set(ByVal value As String)
            If value <> "" Then
                ' Update all the HelpKeywords to have this defaultHelpTopic
                For Each ctl In UI_Helpers.GetAllChildControls(Me)
                    ' Only keywords that are empty or still equal to the previous default are
                    ' replaced, so a keyword set per control survives. After an empty default is
                    ' stored, the next non-empty value fills only empty keywords.
                    If HelpProviderBase.GetHelpKeyword(ctl) = "" OrElse HelpProviderBase.GetHelpKeyword(ctl) = _DefaultHelpTopic Then
                        HelpProviderBase.SetHelpKeyword(ctl, value)
                        ' Any value containing ".htm" opens as a topic page. Anything else is
                        ' looked up in the keyword index.
                        If value.Contains(".htm") Then
                            HelpProviderBase.SetHelpNavigator(ctl, HelpNavigator.Topic)
                        Else
                            HelpProviderBase.SetHelpNavigator(ctl, HelpNavigator.KeywordIndex)
                        End If
                    End If
                Next
            End If
            _DefaultHelpTopic = value
        End Set
    End Property

    Private _DefaultHelpTopic As String = ""

    Friend Sub SetupHandlers()

        ' Loops through all child controls and set up handlers to update the statusStrip during Enter and Leave events
        For Each ctl In UI_Helpers.GetAllChildControls(Me)
            ' Only controls with a tooltip update the status bar. Handlers from an earlier call are
            ' taken off first, so repeated calls leave one of each.
            If ToolTipHints.GetToolTip(ctl) <> "" Then
                RemoveHandler ctl.Enter, AddressOf UpdateStatusOnControlEnter
                RemoveHandler ctl.Leave, AddressOf UpdateStatusOnControlLeave
                ' Add handler to update status bar with tooltip text
                AddHandler ctl.Enter, AddressOf UpdateStatusOnControlEnter
                AddHandler ctl.Leave, AddressOf UpdateStatusOnControlLeave
            End If
            ' Add BindingComplete handler to display any errors.
            Add_Control_BindingComplete_Handler(ctl)
        Next
    End Sub
    Friend Property EnableValidation As Boolean = True
    Friend Property EnableErrorProvider As Boolean = True
    Friend Sub Add_Control_BindingComplete_Handler(ctl As Control)
        If ctl.DataBindings.Count > 0 Then
            ' Only the first binding of a control reports BindingComplete. Further bindings on the
            ' same control are not checked here.
            AddHandler ctl.DataBindings(0).BindingComplete, AddressOf Control_BindingComplete
            ' The designer creates its bindings with formatting on, which Mono's Binding constructor
            ' drops; without it the binding raises no BindingComplete.
            ctl.DataBindings(0).FormattingEnabled = True
        End If
    End Sub

    ' Event handlers to update status on entry and exit of controls
    Private Sub UpdateStatusOnControlEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A tooltip of "Ceiling area." shows as "Ceiling area. Press F1 for Detailed Help."
        RaiseEvent UpdateStatusText(ToolTipHints.GetToolTip(sender) & " Press F1 for Detailed Help.")
    End Sub
    Private Sub UpdateStatusOnControlLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent UpdateStatusText("")
    End Sub

    Protected Sub RaiseStatusEvent(statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub

#End Region

#Region "Validation Code"

    Private _ValidationMessageList As New DataAttributes.MessageList

    <Browsable(False)>
    Protected Property ValidationMessageList As DataAttributes.MessageList
        Get
            Return _ValidationMessageList
        End Get
        Set(value As DataAttributes.MessageList)
            _ValidationMessageList = value
        End Set
    End Property
    Public Function ValidateAllControls(Optional ShowMessageListDialog As Boolean = False) As Boolean
        Dim theResult As Boolean = True
        ' Go through all the controls with bindings on this control
        ValidationMessageList.Clear()
        ' The HashSet visits each data source once. The non-short-circuit And keeps validating the
        ' remaining sources after a failure, so every field gets its error mark.
        For Each bs In BindingDataSources()
            theResult = theResult And ValidateControlInputs(bs, ShowMessageListDialog)
        Next
        ValidateAllControls = theResult
    End Function
    Public Function BindingDataSources() As HashSet(Of Object)
        Dim theResult As New HashSet(Of Object)
        For Each ctl In UI_Helpers.GetAllChildControls(Me)
            If ctl.DataBindings.Count > 0 Then
                theResult.Add(ctl.DataBindings(0).DataSource)
            End If
        Next
        BindingDataSources = theResult
    End Function
    Private Sub Control_BindingComplete(ByVal sender As Object, ByVal e As BindingCompleteEventArgs)
        If e.BindingCompleteState = BindingCompleteState.Success Then
            ' This assignment of '' is needed to address a subtle issue with the DataGridView
            ' which was allowing a bad value '5ddd' to get to the underlying datasource
            Me.ErrorProviderBase.SetError(e.Binding.Control, "")
        ElseIf Me.ErrorProviderBase.GetError(e.Binding.Control) = "" Then
            ' Failed binding, hopefully error text isn't already set
            Me.ErrorProviderBase.SetError(e.Binding.Control, e.ErrorText)
            Exit Sub
        End If
        If EnableValidation Then
            If e.BindingCompleteContext = System.Windows.Forms.BindingCompleteContext.DataSourceUpdate Then
                ' For this control only the bound member is validated, so errors on other
                ' properties of the same object are left as they are.
                If TypeOf e.Binding.Control IsNot ArithExpressionControl Then
                    ValidateControlInputs(e.Binding.DataSource)
                Else
                    ' Special handling for ArithExpressionControl
                    ' We only want to validate a single property, not all properties in the control
                    Dim validator1 As New DataAttributes.Validator
                    Try
                        Dim result As DataAttributes.MessageList
                        If TypeOf e.Binding.DataSource Is BindingSource Then
                            result = validator1.Validate(DirectCast(e.Binding.DataSource, BindingSource).DataSource, e.Binding.BindingMemberInfo.BindingMember.ToString)
                        Else
                            result = validator1.Validate(e.Binding.DataSource, e.Binding.BindingMemberInfo.BindingMember.ToString)
                        End If
                        If EnableErrorProvider Then
                            If result.Count = 0 Then   ' no errors
                                Me.ErrorProviderBase.SetError(e.Binding.Control, "")
                            Else
                                Me.ErrorProviderBase.SetError(e.Binding.Control, result(0).Message)
                            End If
                        End If
                        Me.Scale(New SizeF(1, 1))
                    Catch ex As Exception

                    End Try
                End If
            End If
            ' Raised on every binding completion that reaches here while validation is enabled,
            ' whether or not validation ran.
            RaiseEvent InputsChanged()
        End If
    End Sub

    Public Function ValidateControlInputs(BindingDatasource As Object, Optional ShowMessageListDialog As Boolean = False) As Boolean
        Dim validator As New DataAttributes.Validator
        Dim result As DataAttributes.MessageList
        Dim ResultString As String = ""
        If TypeOf BindingDatasource Is BindingSource Then
            result = validator.Validate(DirectCast(BindingDatasource, BindingSource).DataSource)
        Else
            result = validator.Validate(BindingDatasource)
        End If
        For Each ctl In FindControlsByBindings(BindingDatasource)

            ' Find any ValidationMessage with our propertyName
            Dim vm As DataAttributes.ValidationMessage
            Try

                ' Only the first binding's member is compared. Any exception counts as no message,
                ' which clears the control's error.
                vm = result.Find(Function(x) x.PropertyName = ctl.DataBindings(0).BindingMemberInfo.BindingMember)

            Catch exs As Exception
                vm = Nothing

            End Try

            If EnableErrorProvider Then
                If vm Is Nothing Then
                    Me.ErrorProviderBase.SetError(ctl, "")
                Else
                    Me.ErrorProviderBase.SetError(ctl, vm.Message)
                End If
            End If

        Next

        ' Gather up all the validation messages
        For Each msg In result
            ' Each message becomes one line, e.g. "- Area is required" followed by CRLF.
            ResultString = ResultString & "- " & msg.Message & vbCrLf
        Next

        ' See if we have anything to display.
        If ShowMessageListDialog And result.Count > 0 Then
            ' Passing Nothing as the parent accepts any source. Focus moves to the control of the
            ' first message only.
            Dim ctlControlWithError As Control = FindControlByBoundProperty(result(0).PropertyName, BindingDatasource, Nothing)
            If ctlControlWithError IsNot Nothing Then
                Me.ActiveControl = ctlControlWithError
            End If

            ResultString = "Before leaving this area you must fix the following error(s)." & vbCrLf & vbCrLf & ResultString
            With New DialogMessageList
                .Text = "Invalid Component"
                .RichTextBoxMessages.Text = ResultString
                .OK_Button.Text = "Resume Editing"
                .Cancel_Button.Text = "Delete Component"
                ' With Cancel hidden, the dialog can only return to editing, and its result is not
                ' used.
                .Cancel_Button.Visible = False
                .ShowDialog()
            End With
        End If
        Me.Scale(New SizeF(1, 1))
        ' Add to the screen's list of all validation messages
        ValidationMessageList.AddRange(result)
        ' Returns True only when the source produced no messages.
        If result.Count > 0 Then
            ValidateControlInputs = False
        Else
            ValidateControlInputs = True
        End If
    End Function
    Public Function FindControlByBoundProperty(theBoundProperty As String, Optional theDataSource As Object = Nothing, Optional ByRef theParentObject As Object = Nothing, Optional MakeActive As Boolean = False) As Control
        ' Find the control that's bound to the indicated property
        Dim theMatchingControls As List(Of Control)
        If theDataSource IsNot Nothing Then
            theMatchingControls = FindControlsByBindings(theDataSource)
        Else
            ' With no source given, every control that has at least one binding is searched.
            theMatchingControls = UI_Helpers.GetAllChildControls(Me).FindAll(Function(x) x.DataBindings.Count > 0)
        End If
        ' Always keep going until we find the first match.
        For Each ctl In theMatchingControls
            For Each dataBinding As Binding In ctl.DataBindings
                Dim dataSourceToCheck As Object
                If TypeOf dataBinding.DataSource Is System.Windows.Forms.BindingSource Then
                    ' This unwraps a BindingSource so the comparison with theParentObject uses the
                    ' underlying object.
                    dataSourceToCheck = dataBinding.DataSource.DataSource
                Else
                    dataSourceToCheck = dataBinding.DataSource
                End If
                If theParentObject Is Nothing OrElse dataSourceToCheck Is theParentObject Then
                    ' The second test matches dotted paths, e.g. "Wall.Area" matches a control
                    ' bound to "Area".
                    If dataBinding.BindingMemberInfo.BindingMember = theBoundProperty OrElse theBoundProperty Like "*." & dataBinding.BindingMemberInfo.BindingMember Then
                        FindControlByBoundProperty = ctl
                        Exit Function
                    End If
                End If
            Next
        Next
        Return Nothing
    End Function


    Private Function FindControlsByBindings(theDataSource As Object) As List(Of Control)
        Dim theControlList As New List(Of Control)
        FindBoundControlsRecursive(Me, theDataSource, theControlList)
        Return theControlList
    End Function
    Private Sub FindBoundControlsRecursive(parent As Control, targetSource As Object, ByRef resultList As List(Of Control))
        If parent Is Nothing Then Exit Sub ' Guard clause: Exit if node is null
        ' Check if the current node's DataSource matches the search term
        For Each dataBinding As Binding In parent.DataBindings
            ' This is a reference comparison with the binding's own DataSource. A BindingSource
            ' and the object it wraps count as different sources.
            If dataBinding.DataSource Is targetSource Then
                resultList.Add(parent)
                ' A control is added once even if several of its bindings use the source.
                Exit For
            End If
        Next
        ' Recursively search each child
        For Each child As Control In parent.Controls
            FindBoundControlsRecursive(child, targetSource, resultList)
        Next
    End Sub


#End Region

#Region "Help Code"

    Private Sub BaseUserControl_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Validate all controls when the user control is loaded to update the mandatory messaging
        If Not Me.DesignMode Then
            ' Validating on load marks mandatory fields before the user edits anything.
            ValidateAllControls()
            SetHelpHandlers(Me)
        End If
    End Sub
    Private Sub SetHelpHandlers(TheControl As Control)
        ' Only leaf controls get the custom help handler. A container with children is not hooked
        ' itself.
        If TheControl.HasChildren Then
            ' Loop thru all the child controls, if any, and check them
            For Each ctrl As Control In TheControl.Controls
                SetHelpHandlers(ctrl)
            Next
        Else
            ' Override the default winforms help event behavior
            HelpProviderBase.SetShowHelp(TheControl, False)
            ' Set our own help event handler.
            AddHandler TheControl.HelpRequested, AddressOf BaseUserControl_HelpRequested
        End If
    End Sub
    Private Sub BaseUserControl_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        UI_Helpers.ShowAkWarmHelp(sender, hlpevent, HelpProviderBase)

    End Sub
#End Region


End Class
