' Edits one lighting or appliance load that pairs existing equipment with a proposed retrofit, all
' bound through one binding source. Setting DataSource fires the binding's change handler, which
' labels the category, builds both equipment pickers' trees for that category before giving them
' the existing and proposed loads, and turns the retrofit inputs on or off. The same-as-existing
' checkbox pushes its value into the load, rebinds the retrofit picker and toggles those inputs
' again. Edits in either picker are passed upward as an inputs-changed event. On leaving the
' control, failed validation shows a dialog that either keeps focus here or asks the owner to
' delete the load.
Imports AkWarmCalc
Imports System.ComponentModel
Imports DataAttributes

Public Class LightOrApplianceControl

#Region "Properties And Events"
    ''' <summary>
    ''' Hidden from the designer so that it never writes a bound load into the form's generated
    ''' code.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property DataSource() As LightOrAppliancePrePost
        Get
            ' Returns Nothing whenever the binding source is empty or holds any other kind of
            ' object.
            If TypeOf BindingToLightOrAppliancePrePost.DataSource Is LightOrAppliancePrePost Then
                Return CType(BindingToLightOrAppliancePrePost.DataSource, LightOrAppliancePrePost)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As LightOrAppliancePrePost)
            BindingToLightOrAppliancePrePost.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Raised only from the validation dialog; the owner is expected to remove the load, since this
    ''' control does not.
    ''' </summary>
    Public Event PleaseDelete(ByVal theLoad As LightOrAppliancePrePost)
#End Region

#Region " Event Handlers "
    Private Sub BindingToLightOrAppliancePrePost_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingToLightOrAppliancePrePost.DataSourceChanged
        ' The change event also fires when the source is cleared, and there is then nothing to
        ' show.
        If Me.DataSource Is Nothing Then Exit Sub
        LabelCategory.Text = Me.DataSource.Category.CategoryName & " Load"
        ' The item trees are built before the loads are bound, so the bound item finds its node.
        LightOrApplianceEquipmentControlExisting.BuildDropdownTree(Me.DataSource.CategoryID)
        LightOrApplianceEquipmentControlRetrofit.BuildDropdownTree(Me.DataSource.CategoryID)
        LightOrApplianceEquipmentControlExisting.DataSource = Me.DataSource.ExistingLoad
        LightOrApplianceEquipmentControlRetrofit.DataSource = Me.DataSource.ProposedLoad
        ' When existing and proposed are the same, the retrofit cost, life and equipment inputs
        ' are disabled.
        SetRetrofitEditablity(Not Me.DataSource.ExistingAndProposedSame)
        ' Processes queued window messages before the validation pass runs.
        Application.DoEvents()
        ValidateAllControls(False)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Set the dropdown datasource
        ListControl_SetEnumDatasource(ComboBoxLocation, GetType(LightOrAppliancePrePost.LightOrApplianceLocation), "", Nothing, True, Nothing, Nothing)

        ' Add any initialization after the InitializeComponent() call.
        SetupHandlers()
        DefaultHelpTopic = "resi-electrical-detailed-audit"
    End Sub

    Private Sub LightOrApplianceControl_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        Me.SuspendLayout()
        ' Each call sizes a control against its label. Suspend and Resume batch these changes into
        ' one layout pass.
        AutoSizeControl(TextBoxName, LabelName, True, Me.ErrorProviderBase)
        AutoSizeControl(ComboBoxLocation, LabelLocation, True, Me.ErrorProviderBase)
        AutoSizeControl(NumericTextBoxRetrofitCost, LabelRetrofitCost, False, Me.ErrorProviderBase)
        AutoSizeControl(NumericTextBoxRetrofitLife, LabelRetrofitLife, False, Me.ErrorProviderBase)
        AutoSizeControl(LabelRetrofitLifeYears, NumericTextBoxRetrofitLife, False, Me.ErrorProviderBase)
        Me.ResumeLayout()
    End Sub

    Private Sub LightOrApplianceEquipmentControl_InputsChanged()
        RaiseInputsChangedEvent()
    End Sub

    Private Sub CheckBoxSameAsExisting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSameAsExisting.CheckedChanged
        Try
            ' Writes the checkbox into the load at once, so ProposedLoad reflects the new state
            ' before the picker is rebound. A failed write is ignored.
            Me.CheckBoxSameAsExisting.DataBindings.Item(0).WriteValue()
        Catch
        End Try
        ' Rebinding shows whatever ProposedLoad now returns for the changed checkbox state.
        Me.LightOrApplianceEquipmentControlRetrofit.DataSource = Me.DataSource.ProposedLoad
        SetRetrofitEditablity(Not Me.CheckBoxSameAsExisting.Checked)
    End Sub

    Private Sub SetRetrofitEditablity(ByVal EditableState As Boolean)
        Me.LabelRetrofitCost.Enabled = EditableState
        Me.NumericTextBoxRetrofitCost.Enabled = EditableState
        Me.LabelRetrofitLife.Enabled = EditableState
        Me.NumericTextBoxRetrofitLife.Enabled = EditableState
        Me.LabelRetrofitLifeYears.Enabled = EditableState
        Me.LightOrApplianceEquipmentControlRetrofit.Enabled = EditableState
    End Sub

    Private Sub LightOrApplianceControl_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        If Not ValidateAllControls(False) Then
            Dim MessageString As String = ""
            Dim SectionString As String = ""
            For Each theVM As ValidationMessage In Me.ValidationMessageList
                ' The last part is the property itself. The parts before it name the section, so
                ' "LoadList(0).Name" becomes "LoadList(0)".
                Dim thePropertyList As List(Of String) = Split(theVM.PropertyName, ".").ToList
                thePropertyList.RemoveAt(thePropertyList.Count - 1)
                SectionString = Join(thePropertyList.ToArray, "->")
                If SectionString IsNot Nothing Then
                    ' Continuing the example, "LoadList(0)" becomes "Load(0)". The loop then turns
                    ' it into "Load #1", with one-based numbering for indexes 0 through 99.
                    SectionString = SectionString.Replace("List", "")
                    For x As Integer = 99 To 0 Step -1
                        SectionString = SectionString.Replace("(" & x.ToString & ")", " #" & (x + 1).ToString)
                    Next
                    SectionString &= ": "
                Else
                    SectionString = ""
                End If
                MessageString &= SectionString & theVM.Message & vbCrLf
            Next

            Dim the As New DialogMessageList
            With the
                .Text = "Before leaving this load component you must fix the following errors"
                With .RichTextBoxMessages
                    .Text = MessageString
                    .SelectAll()
                    .SelectionBullet = True
                End With
                .OK_Button.Text = "Resume Editing"
                .Cancel_Button.Text = "Delete Load"
                ' Cancel means "Delete Load": validation is not cancelled, so focus can leave
                ' while the owner removes the load. Otherwise e.Cancel keeps focus in this
                ' control.
                If .ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    RaiseEvent PleaseDelete(Me.DataSource)
                Else
                    e.Cancel = True
                    Me.Focus()
                End If
            End With
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Edits in the existing-equipment picker are passed on to this control's listeners.
    ''' </summary>
    Private Sub LightOrApplianceEquipmentControlExisting_InputsChanged() Handles LightOrApplianceEquipmentControlExisting.InputsChanged
        RaiseInputsChangedEvent()
    End Sub

    Private Sub LightOrApplianceEquipmentControlRetrofit_InputsChanged() Handles LightOrApplianceEquipmentControlRetrofit.InputsChanged
        RaiseInputsChangedEvent()
    End Sub

End Class
