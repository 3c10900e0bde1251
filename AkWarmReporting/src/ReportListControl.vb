''' <summary>
''' Shows a vertical list of report entries, one child element per report, and previews the selected
''' report. Setting Reports rebuilds the panel. Old elements are unhooked and disposed. New ones are
''' created, stacked, given help keywords and wired so that their selection, double-click and help
''' events come back here. ReportSelected keeps _SelectedReport and every element's highlight in
''' step. PreviewReport then picks a preview by the report's type. Help requests open a
''' documentation web page named by the help keyword of the control that asked.
''' </summary>
Public Class ReportListControl

    Private _Reports As New List(Of AkWarmReport)
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Property Reports() As List(Of AkWarmReport)
        Get
            Return _Reports
        End Get
        Set(ByVal value As List(Of AkWarmReport))
            ' Nothing empties the list already held instead of storing Nothing, so _Reports is
            ' never Nothing.
            If value IsNot Nothing Then
                _Reports = value
            Else
                _Reports.Clear()
            End If
            With PanelReports
                ' The old elements are copied to an array so they can still be unhooked and
                ' disposed after Clear detaches them. An empty panel gives an empty array.
                Dim OldElements(.Controls.Count - 1) As Control
                .Controls.CopyTo(OldElements, 0)
                .Controls.Clear()
                ' Every child is cast to ReportListElementControl, so the panel may only hold
                ' elements added by this setter.
                For Each OldElement As ReportListElementControl In OldElements
                    ' Handlers are removed before Dispose so that no disposed element keeps a
                    ' delegate pointing back at this control.
                    RemoveHandler OldElement.ReportSelected, AddressOf ReportSelected
                    RemoveHandler OldElement.DoubleClick, AddressOf Report_DoubleClick
                    RemoveHandler OldElement.HelpRequested, AddressOf Me.ReportListControl_HelpRequested
                    OldElement.Dispose()
                Next
                For Each Report As AkWarmReport In _Reports
                    Dim ReportElement As New ReportListElementControl(Report)
                    AddHandler ReportElement.ReportSelected, AddressOf ReportSelected
                    AddHandler ReportElement.DoubleClick, AddressOf Report_DoubleClick
                    ' A report without a help topic falls back to a general keyword opened through
                    ' the index rather than a topic.
                    If Report.HelpTopic <> "" Then
                        Me.HelpProviderReportList.SetHelpKeyword(ReportElement, Report.HelpTopic)
                        Me.HelpProviderReportList.SetHelpNavigator(ReportElement, HelpNavigator.Topic)
                    Else
                        Me.HelpProviderReportList.SetHelpKeyword(ReportElement, "res-reports1")
                        Me.HelpProviderReportList.SetHelpNavigator(ReportElement, HelpNavigator.Index)
                    End If
                    ' The provider's own help display is switched off. F1 reaches
                    ' ReportListControl_HelpRequested instead, which reads the keyword stored
                    ' above.
                    Me.HelpProviderReportList.SetShowHelp(ReportElement, False)
                    AddHandler ReportElement.HelpRequested, AddressOf Me.ReportListControl_HelpRequested
                    .Controls.Add(ReportElement)
                    ' The new element is already in the collection, so Count - 2 is the previous
                    ' one. For example, a previous bottom at y=120 places this one at y=122. The
                    ' first element keeps its designed location.
                    If .Controls.Count > 1 Then
                        ReportElement.Location = New Point(2, .Controls.Item(.Controls.Count - 2).Bounds.Bottom + 2)
                    End If
                    ' The left offset is used as the margin on both sides, so Left=2 in a 300 px
                    ' client gives a width of 296.
                    ReportElement.Width = .ClientSize.Width - (ReportElement.Left * 2)
                    ReportElement.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                Next
            End With
            ' The first report is selected automatically, which also focuses its element.
            If _Reports.Count > 0 Then
                ReportSelected(_Reports(0), False)
            Else
                _SelectedReport = Nothing
            End If
        End Set
    End Property
    Private _SelectedReport As AkWarmReport

    ''' <summary>
    ''' Matches by reference and selects exactly one report; appendSelection is not used.
    ''' </summary>
    Private Sub ReportSelected(ByVal whichReport As AkWarmReport, ByVal appendSelection As Boolean)
        _SelectedReport = whichReport
        For Each ctrl As ReportListElementControl In PanelReports.Controls
            If ctrl.Report Is _SelectedReport Then
                ctrl.IsSelected = True
                ctrl.Focus()
            Else
                ctrl.IsSelected = False
            End If
        Next
    End Sub

    Private Sub PreviewReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPreviewReport.Click
        ' SetUp runs before every preview, so each preview is built from the report's current
        ' state.
        If _SelectedReport Is Nothing Then Return
        _SelectedReport.SetUp()
        If TypeOf (_SelectedReport) Is PrintableReport Then
            Dim Report As PrintableReport = _SelectedReport
            Dim PrintPreviewForm As New PrintPreviewForm()
            PrintPreviewForm.Report = Report
            PrintPreviewForm.Zoom = 0.85
            PrintPreviewForm.ShowDialog()
        ElseIf TypeOf (_SelectedReport) Is WordReport Then
            CType(_SelectedReport, WordReport).CreateReport()
        ElseIf TypeOf (_SelectedReport) Is HtmlReport Then
            Dim htmlReport As HtmlReport = CType(_SelectedReport, HtmlReport)
            Dim htmlForm As New HtmlBrowserForm()
            htmlForm.Html() = htmlReport.HTML()
            htmlForm.Title() = htmlReport.Title()
            htmlForm.ShowDialog()
        Else
            MsgBox("Unknown report type: " & _SelectedReport.GetType().Name)
        End If
    End Sub


    Private Sub ReportListControl_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        Dim s As String = ""
        Dim ctrl As Control = Nothing
        ' When F1 is pressed on this control itself, the sender is Me, so the active child
        ' supplies the keyword. Element events pass the element itself.
        If sender Is Me Then
            ctrl = CType(sender, ContainerControl).ActiveControl
        ElseIf TypeOf (sender) Is Control Then
            ctrl = CType(sender, Control)
        End If
        If ctrl IsNot Nothing Then
            s = Me.HelpProviderReportList.GetHelpKeyword(ctrl)
        End If
        Dim psi As New ProcessStartInfo()
        ' With no control found, s stays empty and the documentation root opens.
        psi.FileName = "https://helpdocs.example/documentation/" & s
        psi.UseShellExecute = True
        Process.Start(psi)

        ' Marking the event handled stops it from being passed on to parent controls.
        hlpevent.Handled = True
    End Sub

    Private Sub ReportListControl_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.SetHelpHandlers(Me)
    End Sub

    ''' <summary>
    ''' Recurses through containers and turns off provider help only on leaf controls.
    ''' </summary>
    Private Sub SetHelpHandlers(TheControl As Control)
        If TheControl.HasChildren Then

            For Each ChildControl As Control In TheControl.Controls
                SetHelpHandlers(ChildControl)
            Next
        Else
            Me.HelpProviderReportList.SetShowHelp(TheControl, False)
        End If

    End Sub

    ''' <summary>
    ''' Previews _SelectedReport; the sender does not choose the report.
    ''' </summary>
    Private Sub Report_DoubleClick(sender As Object, e As EventArgs)
        PreviewReport(sender, e)
    End Sub

End Class
