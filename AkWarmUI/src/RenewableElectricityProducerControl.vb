Imports System.ComponentModel
Imports AkWarmCalc

Partial Public Class RenewableElectricityProducerControl
    Inherits BaseUserControl

    ''' <summary>
    ''' A default instance lets the control work before a producer is assigned.
    ''' </summary>
    Private _datasource As New RenewableElectrictyProducer

    <Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Datasource() As RenewableElectrictyProducer
        Get
            Return _datasource
        End Get
        Set(ByVal value As RenewableElectrictyProducer)
            ' Replacing the producer rebinds every control, so the previous instance is no longer
            ' edited by this panel.
            _datasource = value

            ' Set the BindingSource's Datasource
            RenewableElectrictyProducerBindingSource.DataSource = _datasource

            ' Manually bind MonthArrayControlProduction to the MonthlyProduction field of the Datasource
            Me.MonthArrayControlProduction.MonthArray = _datasource.MonthlyProduction

            ' Call DoEvents
            Application.DoEvents()

            ' Manually Validate all Controls to highlight Required/Recommended Controls
            ValidateAllControls(False)
        End Set
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MonthArrayControlProduction.DataBindings.Add(New Binding("MonthArray", Me.RenewableElectrictyProducerBindingSource, "MonthlyProduction"))
        ' The button carries the supporting documents through its Tag; update mode Never means it
        ' never writes back to the producer.
        Me.ButtonAttachments.DataBindings.Add(New Binding("Tag", Me.RenewableElectrictyProducerBindingSource, "SupportingDocuments", False, DataSourceUpdateMode.Never))

        UI_Helpers.ListControl_SetEnumDatasource(Me.ComboBoxPowerSource, GetType(RenewableElectrictyProducer.ElectricityProducerType), "", Nothing, True, Nothing, Nothing)

        UI_Helpers.ListControl_SetListDatasource(Me.ComboBoxSoftwareUsed, RenewableProduction.ApprovedSoftwareList(), Nothing, "Name", "", "Name", "Name")

        UI_Helpers.ListControl_SetEnumDatasource(Me.ComboBoxStatus, GetType(RenewableProduction.SystemStatus), "", Nothing, True, Nothing, Nothing)

        Call SetupHandlers()

        ' Set DefaultHelpTopic
        DefaultHelpTopic = "renewable-energy-sys"
    End Sub

    ''' <summary>
    ''' Lists the producer's supporting documents (the list the button's Tag carries) in a dialog,
    ''' where the modeling software's production and site details reports are attached.
    ''' </summary>
    Private Sub ButtonAttachments_Click(sender As Object, e As EventArgs) Handles ButtonAttachments.Click
        Dim documents = TryCast(ButtonAttachments.Tag, ImageLinkList)
        If documents Is Nothing Then Exit Sub
        Using dlg As New Form With {.Text = "Supporting Documents", .Size = New Size(640, 420), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            Dim links As New ImageLinkListControl With {.Dock = DockStyle.Fill}
            links.AvailableAttachmentTypes = {ImageLink.AttachmentTypes.Renewable_Production_Report, ImageLink.AttachmentTypes.Renewable_Site_Details_Report, ImageLink.AttachmentTypes.Other}
            links.ImageLinkList = documents
            dlg.Controls.Add(links)
            dlg.ShowDialog(Me)
        End Using
        ValidateAllControls(False)
    End Sub

    Private Sub ButtonModelNotesPopup_Click(sender As Object, e As EventArgs) Handles ButtonModelNotesPopup.Click
        Dim popup As New EditTextPopup
        ' The popup edits the notes text box itself, so its text still reaches ModelingNotes
        ' through that box's binding.
        popup.TextBoxControl = TextBoxNotes

        popup.ShowDialog()
        popup.Dispose()
    End Sub

    Private Sub ComboBoxStatus_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxStatus.SelectedValueChanged
        ' Only the Existing status hides the estimated cost panel, since a proposed system needs
        ' its cost; every other status shows it again.
        If ComboBoxStatus.SelectedValue = RenewableProduction.SystemStatus.Existing Then
            PanelCost.Visible = False
        Else
            PanelCost.Visible = True
        End If
    End Sub
End Class
