Imports System.ComponentModel
Imports AkWarmCalc

''' <summary>
''' Inputs for one improvement: the choice of improvement (a list set through DataSource,
''' DisplayMember and ValueMember, as for a ComboBox), its location and note, the boilerplate
''' texts to report with it and, when ShowCostInputs is on, a cost adjustment (DialogAdjustCost).
''' The chosen ID goes to ImprovementInputs.ImproveID.
''' </summary>
Public Class ImprovementInputsControl
    Inherits UserControl

    Public Event SelectedImprovementChanged(ByVal SelectedID As Integer)

    Private WithEvents LabelID As New Label With {.AutoSize = True, .Location = New Point(3, 6), .Text = "Improvement:"}
    Private WithEvents ComboBoxImprovement As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
    Private WithEvents LabelLocation As New Label With {.AutoSize = True, .Text = "Location:", .Font = New Font("Tahoma", 9.0!)}
    Private WithEvents TextBoxLocation As New TextBox With {.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
    Private WithEvents LabelNote As New Label With {.AutoSize = True, .Text = "Note:", .Font = New Font("Tahoma", 9.0!)}
    Private WithEvents TextBoxNote As New TextBox With {.Multiline = True, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
    Private WithEvents ButtonBoilerplate As New Button With {.Text = "Boilerplate...", .AutoSize = True, .Font = New Font("Tahoma", 9.0!)}
    Private WithEvents ButtonAdjustCost As New Button With {.Text = "Adjust Costs...", .AutoSize = True, .Font = New Font("Tahoma", 9.0!)}

    Private _ImprovementInputs As ImprovementInputs
    ''' <summary>
    ''' Set while this code changes the combo itself, so SelectedIndexChanged ignores those changes
    ''' and neither writes ImproveID nor raises SelectedImprovementChanged for them.
    ''' </summary>
    Private _Refreshing As Boolean
    Private _ShowCostInputs As Boolean = True

    Public Property LocationProvider As IHasLocation
    ''' <summary>
    ''' ShowDetails enables Adjust Costs only when both this and LocationProvider are set, besides a
    ''' chosen improvement.
    ''' </summary>
    Public Property LibraryCostsProvider As IHasLibraryImprovementCosts
    ''' <summary>Boilerplate category offered for this improvement ("None" for none).</summary>
    Public Property BoilerplateCategory As String = "None"

    Public Sub New()
        Controls.AddRange(New Control() {LabelID, ComboBoxImprovement, LabelLocation, TextBoxLocation, LabelNote, TextBoxNote, ButtonBoilerplate, ButtonAdjustCost})
        ' At the minimum width of 299, OnLayout still gives the location and note boxes 226 pixels
        ' (299 - 73).
        MinimumSize = New Size(299, 140)
        Size = New Size(400, 150)
    End Sub

    Public Property IDLabel As String
        Get
            Return LabelID.Text
        End Get
        Set(value As String)
            LabelID.Text = value
            ' The combo's top follows LabelID.Bottom in OnLayout, so a new label text needs the
            ' layout rerun.
            PerformLayout()
        End Set
    End Property

    Public Property ShowCostInputs As Boolean
        Get
            Return _ShowCostInputs
        End Get
        Set(value As Boolean)
            _ShowCostInputs = value
            ' This only hides the button; ShowDetails still sets its Enabled state whether it is
            ' shown or not.
            ButtonAdjustCost.Visible = value
        End Set
    End Property

#Region "List"
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property DataSource As Object
        Get
            Return ComboBoxImprovement.DataSource
        End Get
        Set(value As Object)
            ' Binding a list makes the combo select an item and raise SelectedIndexChanged; the
            ' flag keeps that from overwriting ImproveID with whatever item comes first.
            _Refreshing = True
            Try
                ComboBoxImprovement.DataSource = value
            Finally
                _Refreshing = False
            End Try
            ' Reselects the stored ImproveID in the new list, since the combo's own choice after
            ' binding need not match it.
            ShowImprovementInputs()
        End Set
    End Property

    Public Property DisplayMember As String
        Get
            Return ComboBoxImprovement.DisplayMember
        End Get
        Set(value As String)
            ComboBoxImprovement.DisplayMember = value
        End Set
    End Property

    Public Property ValueMember As String
        Get
            Return ComboBoxImprovement.ValueMember
        End Get
        Set(value As String)
            ' Changing ValueMember can raise selection events too, and those must not be written
            ' into the inputs.
            _Refreshing = True
            Try
                ComboBoxImprovement.ValueMember = value
            Finally
                _Refreshing = False
            End Try
        End Set
    End Property

    Public Property SelectedIndex As Integer
        Get
            Return ComboBoxImprovement.SelectedIndex
        End Get
        Set(value As Integer)
            ' An index at or past the item count is ignored instead of throwing; -1 clears the
            ' selection.
            If value < ComboBoxImprovement.Items.Count Then ComboBoxImprovement.SelectedIndex = value
        End Set
    End Property

    <Browsable(False)>
    Public ReadOnly Property SelectedValue As Object
        Get
            Return ComboBoxImprovement.SelectedValue
        End Get
    End Property
#End Region

    ''' <summary>The improvement inputs edited here (bind it to the object's improvement property).</summary>
    <Bindable(True), Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property ImprovementInputs As Object
        Get
            Return _ImprovementInputs
        End Get
        Set(value As Object)
            ' Anything that is not an ImprovementInputs is stored as Nothing, which blanks the
            ' boxes and disables the details.
            _ImprovementInputs = TryCast(value, ImprovementInputs)
            ShowImprovementInputs()
        End Set
    End Property

    Private Sub ShowImprovementInputs()
        _Refreshing = True
        Try
            Dim hasInputs = _ImprovementInputs IsNot Nothing
            ' Without a list there is nothing to select, so only the text boxes are refreshed.
            If hasInputs AndAlso ComboBoxImprovement.DataSource IsNot Nothing Then
                UI_Helpers.ListControl_SetSelectedValue(ComboBoxImprovement, _ImprovementInputs.ImproveID)
                ' An ImproveID of 0 that has no item of its own falls back to the item with value
                ' -9, if the list has one; ImproveID itself stays 0.
                If ComboBoxImprovement.SelectedIndex < 0 AndAlso _ImprovementInputs.ImproveID = 0 Then
                    UI_Helpers.ListControl_SetSelectedValue(ComboBoxImprovement, CShort(-9))
                End If
            End If
            ' Blank when there are no inputs, so text from an earlier object does not remain.
            TextBoxLocation.Text = If(hasInputs, _ImprovementInputs.Location, "")
            TextBoxNote.Text = If(hasInputs, _ImprovementInputs.Note, "")
        Finally
            _Refreshing = False
        End Try
        ' Runs after the flag is cleared, so details and listeners react as they would to a real
        ' choice.
        ShowDetails()
        ' What depends on the choice follows the inputs shown, as it follows a choice made.
        If _ImprovementInputs IsNot Nothing Then RaiseEvent SelectedImprovementChanged(_ImprovementInputs.ImproveID)
    End Sub

    ''' <summary>Details matter only when an improvement is chosen.</summary>
    Private Sub ShowDetails()
        ' For example, ImproveID 5 enables the details, while 0 or -9 (the two values
        ' ShowImprovementInputs treats as no choice) disables them.
        Dim chosen = _ImprovementInputs IsNot Nothing AndAlso _ImprovementInputs.ImproveID <> -9 AndAlso _ImprovementInputs.ImproveID <> 0
        For Each c As Control In New Control() {LabelLocation, TextBoxLocation, LabelNote, TextBoxNote, ButtonBoilerplate}
            c.Enabled = chosen
        Next
        ButtonAdjustCost.Enabled = chosen AndAlso LibraryCostsProvider IsNot Nothing AndAlso LocationProvider IsNot Nothing
    End Sub

    Private Sub ComboBoxImprovement_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxImprovement.SelectedIndexChanged
        ' Skips changes made by this code and a cleared selection, which has no ID to write.
        If _Refreshing OrElse ComboBoxImprovement.SelectedIndex < 0 Then Return
        Dim id As Integer
        Try
            ' A value that can't convert to an integer ends the handler with nothing written or
            ' raised.
            id = CInt(ComboBoxImprovement.SelectedValue)
        Catch ex As Exception
            Return
        End Try
        ' The ID is written before ShowDetails and the event, so listeners already see the new
        ' ImproveID on the inputs.
        If _ImprovementInputs IsNot Nothing Then _ImprovementInputs.ImproveID = CShort(id)
        ShowDetails()
        RaiseEvent SelectedImprovementChanged(id)
    End Sub

    Private Sub TextBoxLocation_Validated(sender As Object, e As EventArgs) Handles TextBoxLocation.Validated
        ' Writes only on a real change, so leaving the box untouched assigns nothing;
        ' ImprovementInputsDialog's OK calls ValidateChildren so this runs before it closes.
        If _ImprovementInputs IsNot Nothing AndAlso _ImprovementInputs.Location <> TextBoxLocation.Text Then _ImprovementInputs.Location = TextBoxLocation.Text
    End Sub

    Private Sub TextBoxNote_Validated(sender As Object, e As EventArgs) Handles TextBoxNote.Validated
        If _ImprovementInputs IsNot Nothing AndAlso _ImprovementInputs.Note <> TextBoxNote.Text Then _ImprovementInputs.Note = TextBoxNote.Text
    End Sub

    Private Sub ButtonAdjustCost_Click(sender As Object, e As EventArgs) Handles ButtonAdjustCost.Click
        ' Both the control and the inputs are handed over before BindData, and the dialog is
        ' disposed when it closes.
        Using dlg As New DialogAdjustCost
            dlg.ImprovementInputsControl = Me
            dlg.ImprovementInputs = _ImprovementInputs
            dlg.BindData()
            dlg.ShowDialog(Me)
        End Using
    End Sub

    Private Sub ButtonBoilerplate_Click(sender As Object, e As EventArgs) Handles ButtonBoilerplate.Click
        ' With no inputs there is no boilerplate selection to edit.
        If _ImprovementInputs Is Nothing Then Return
        ' The form is built here each time and disposed on closing; no result is read back from it
        ' here.
        Using dlg As New Form With {.Text = "Boilerplate for this Improvement", .Size = New Size(600, 400), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            Dim selector As New BoilerplateSelectionControl With {.Dock = DockStyle.Fill}
            dlg.Controls.Add(selector)
            selector.Category = BoilerplateCategory
            selector.SelectedBoilerplate = _ImprovementInputs.SelectedBoilerplate
            dlg.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Only a shown control validates: a control that can't be seen never had the focus (Mono's form
    ''' closing validates every child, also those on tabs not shown).
    ''' </summary>
    Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
        If Visible Then MyBase.OnValidating(e)
    End Sub

    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        ' OnLayout can run while the base UserControl is still being constructed, before these
        ' field initializers have run.
        If ComboBoxImprovement Is Nothing Then Return
        Dim w = ClientSize.Width
        Dim y = LabelID.Bottom + 3
        ' At a width of 400 the combo is 394 wide; the text boxes below start at x 70 and are 327
        ' wide, leaving 3 pixels on each side.
        ComboBoxImprovement.SetBounds(3, y, w - 6, ComboBoxImprovement.Height)
        y = ComboBoxImprovement.Bottom + 5
        LabelLocation.Location = New Point(3, y + 3)
        TextBoxLocation.SetBounds(70, y, w - 73, TextBoxLocation.Height)
        y = TextBoxLocation.Bottom + 4
        LabelNote.Location = New Point(3, y + 3)
        ' The buttons sit 3 pixels above the bottom and the note box fills the space above them:
        ' with height 150, 23-pixel buttons and y at 60, buttonsTop is 124 and the note is 60
        ' high, never less than 20.
        Dim buttonsTop = ClientSize.Height - ButtonBoilerplate.Height - 3
        TextBoxNote.SetBounds(70, y, w - 73, Math.Max(20, buttonsTop - y - 4))
        ButtonBoilerplate.Location = New Point(70, buttonsTop)
        ' Adjust Costs sits 6 pixels to the right of Boilerplate, so Boilerplate's auto-sized
        ' width decides where it goes.
        ButtonAdjustCost.Location = New Point(ButtonBoilerplate.Right + 6, buttonsTop)
    End Sub
End Class
