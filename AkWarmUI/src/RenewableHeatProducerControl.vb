''' <summary>
''' Edits one AkWarmCalc.RenewableHeatProducer through RenewableHeatProducerBindingSource, which
''' every binding made in the constructor reads from. Assigning Datasource points that source at a
''' new producer, so all fields refresh together before validation reruns. The attachments button
''' carries the producer's document list in its Tag and opens it in a modal dialog. Choosing the
''' Existing status hides the cost panel.
''' </summary>
Public Class RenewableHeatProducerControl

    Private _datasource As New AkWarmCalc.RenewableHeatProducer
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property Datasource() As AkWarmCalc.RenewableHeatProducer
        Get
            Return _datasource
        End Get
        Set(ByVal value As AkWarmCalc.RenewableHeatProducer)
            _datasource = value
            ' Swapping the BindingSource's DataSource refreshes every bound control at once;
            ' DoEvents lets queued UI updates run before validation.
            RenewableHeatProducerBindingSource.DataSource = _datasource
            Application.DoEvents()

            ValidateAllControls(False)
        End Set
    End Property


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Each month control binds its MonthArray property to one monthly series on the producer:
        ' space heat, hot water, and external electricity used.
        MonthArrayControlSpaceHeat.DataBindings.Add(New Binding("MonthArray", RenewableHeatProducerBindingSource, "MonthlyHeatForSpace"))
        MonthArrayControlDHWHeat.DataBindings.Add(New Binding("MonthArray", RenewableHeatProducerBindingSource, "MonthlyHeatForDHW"))
        MonthArrayControlElectricConsumption.DataBindings.Add(New Binding("MonthArray", RenewableHeatProducerBindingSource, "MonthlyExternalElectricityUsed"))

        ' With DataSourceUpdateMode.Never the Tag only receives the SupportingDocuments value and
        ' never writes a value back to the producer.
        ButtonAttachments.DataBindings.Add(New Binding("Tag", RenewableHeatProducerBindingSource, "SupportingDocuments", False, DataSourceUpdateMode.Never))

        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxHeatSource, GetType(AkWarmCalc.RenewableHeatProducer.HeatProducerType), "", Nothing, True, Nothing, Nothing)
        UI_Helpers.ListControl_SetListDatasource(ComboBoxSoftwareUsed, AkWarmCalc.RenewableProduction.ApprovedSoftwareList(), Nothing, "Name", "", "Name", "Name")

        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxStatus, GetType(AkWarmCalc.RenewableProduction.SystemStatus), "", Nothing, True, Nothing, Nothing)

        ' Add any initialization after the InitializeComponent() call.
        SetupHandlers()

        Me.DefaultHelpTopic = "renewable-energy-sys"

        AddHandler ButtonAttachments.Click, AddressOf ButtonAttachments_Click

    End Sub

    ''' <summary>
    ''' Lists the producer's supporting documents (the list the button's Tag carries) in a dialog,
    ''' where the modeling software's production and site details reports are attached.
    ''' </summary>
    Private Sub ButtonAttachments_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' If the Tag holds no ImageLinkList, for example before a producer is bound, the click
        ' does nothing.
        Dim documents = TryCast(ButtonAttachments.Tag, AkWarmCalc.ImageLinkList)
        If documents Is Nothing Then Exit Sub
        Using dlg As New Form With {.Text = "Supporting Documents", .Size = New Size(640, 420), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            Dim links As New ImageLinkListControl With {.Dock = DockStyle.Fill}
            ' Limits the attachment types offered to the production report, the site details
            ' report and Other.
            links.AvailableAttachmentTypes = {AkWarmCalc.ImageLink.AttachmentTypes.Renewable_Production_Report, AkWarmCalc.ImageLink.AttachmentTypes.Renewable_Site_Details_Report, AkWarmCalc.ImageLink.AttachmentTypes.Other}
            links.ImageLinkList = documents
            dlg.Controls.Add(links)
            dlg.ShowDialog(Me)
        End Using
        ' Validation reruns after the dialog closes, so the form reflects any change made to the
        ' attachments.
        ValidateAllControls(False)
    End Sub

    Private Sub ButtonModelNotesPopup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonModelNotesPopup.Click

        Dim myPopup As New EditTextPopup()
        myPopup.TextBoxControl = TextBoxNotes
        myPopup.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        myPopup.Dispose()

    End Sub

    Private Sub MonthArrayControlSpaceHeat_Load(sender As Object, e As EventArgs) Handles MonthArrayControlSpaceHeat.Load

    End Sub


    Private Sub ComboBoxStatus_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxStatus.SelectedValueChanged
        ' Only the Existing status hides the cost panel; every other status shows it.
        If ComboBoxStatus.SelectedValue = AkWarmCalc.RenewableProduction.SystemStatus.Existing Then
            PanelCost.Visible = False
        Else
            PanelCost.Visible = True
        End If
    End Sub
End Class
