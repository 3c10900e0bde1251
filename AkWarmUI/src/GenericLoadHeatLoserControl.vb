Imports AkWarmCalc
Public Class GenericLoadHeatLoserControl
    Inherits BaseUserControl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        UI_Helpers.ListControl_SetEnumDatasource(ExposedToComboBox, GetType(HeatLoser.ExternalTypeEnum), "", Nothing, True, Nothing, Nothing)

        ' Add any initialization after the InitializeComponent() call.
        SetupHandlers()
        DefaultHelpTopic = "other-loads-generic-loads"
    End Sub

    Private _DataSource As New HeatLoser
    Public Property DataSource() As HeatLoser
        Get
            Return _DataSource
        End Get
        Set(ByVal value As HeatLoser)
            ' Nothing is replaced by a new HeatLoser, so the bindings always have an object to
            ' read.
            If value IsNot Nothing Then
                _DataSource = value
            Else
                _DataSource = New HeatLoser
            End If
            Me.HeatLoserBindingSource.DataSource = _DataSource

        End Set
    End Property
    ''' <summary>
    ''' Clicking keeps the selector checked. Only Leave unchecks it.
    ''' </summary>
    Private Sub CheckBoxSelector_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxSelector.Click
        CheckBoxSelector.Checked = True
    End Sub

    Private Sub CheckBoxSelector_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CheckBoxSelector.KeyDown
        ' Delete on the selector only raises PleaseDelete. Removing the control is left to the
        ' listener, and Handled keeps the key from going further.
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
            RaiseEvent PleaseDelete(Me)
        End If
    End Sub

    Private Sub GenericLoadHeatLoserControl_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Enter
        CheckBoxSelector.Checked = True
    End Sub

    Private Sub GenericLoadHeatLoserControl_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Leave
        CheckBoxSelector.Checked = False
    End Sub

    Private Sub GenericLoadHeatLoserControl_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
    End Sub

    Public Delegate Sub PleaseDeleteEventHandler(ByVal sender As GenericLoadHeatLoserControl)
    Public Event PleaseDelete As PleaseDeleteEventHandler

    Private Sub ExposedToComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ExposedToComboBox.SelectedValueChanged
        'Perform this action when the selected item in the ExposedToComboBox changes.
        'Normally, for combobox the change handler is the committed handler, 
        'But in this special case, it must be the value changed handler so the disabling and enabling takes place as soon as the selected item is changed.
        ExposedToComboBox.DataBindings(0).WriteValue()
        ' WriteValue runs first so DefaultExternalTemp and ExposedTo reflect the new choice before
        ' the fields are enabled or disabled.
        If Not DataSource.DefaultExternalTemp.HasValue Then
            ExternalTempTextBox.Enabled = False
        Else
            ExternalTempTextBox.Enabled = True
        End If
        If DataSource.ExposedTo = AkWarmCalc.HeatLoser.ExternalTypeEnum.User_Calculated Then
            'Disable when void.
            InternalTempWhenOnTextBox.Enabled = False
            InternalTempWhenOffTextBox.Enabled = False
        Else
            InternalTempWhenOnTextBox.Enabled = True
            InternalTempWhenOffTextBox.Enabled = True
        End If
    End Sub
    Private Sub ExposedToComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles ExposedToComboBox.SelectionChangeCommitted
        'Perform this action when the selection change in the ExposedToComboBox is committed.
        ExposedToComboBox.DataBindings(0).WriteValue()
        ' A Void exposure clears both heated temperatures, matching the boxes disabled above.
        If DataSource.ExposedTo = AkWarmCalc.HeatLoser.ExternalTypeEnum.User_Calculated Then
            DataSource.InternalTempWhenOn = Nothing
            DataSource.InternalTempWhenOff = Nothing
        End If
        ' Committing a choice always overwrites any entered ambient temperature with the default
        ' for that exposure. ReadValue then pulls the new value into the box.
        DataSource.ExternalTemp = DataSource.DefaultExternalTemp
        ExternalTempTextBox.DataBindings(0).ReadValue()
    End Sub

End Class
