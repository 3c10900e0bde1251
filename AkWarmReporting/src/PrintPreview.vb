' Hosts a print preview for a PrintableReport, with paging, zoom, printing and RTF export. Setting
' Report binds the report's PrintDocument to the preview control, which renders the pages. When
' rendering ends, the report raises PrintFinished and the page buttons are refreshed from its
' PageCount. Printing reuses that same document, with the printer choices kept in mPrintSettings
' from one print to the next.
Imports System.Drawing.Printing

Public Class PrintPreview

    Const ZOOM_CHG As Double = 1.2

    ''' <summary>
    ''' Printer choices that persist across prints; btnPrint_Click seeds the print dialog with them
    ''' and stores the dialog's result back here.
    ''' </summary>
    Private mPrintSettings As New PrinterSettings

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        mPrintSettings.Collate = True
        mPrintSettings.Copies = 1
        mPrintSettings.PrinterName = "Junk"

    End Sub

    Private WithEvents mReport As PrintableReport
    Public Property Report() As PrintableReport
        Get
            Return mReport
        End Get
        Set(ByVal Value As PrintableReport)
            ' On Nothing only the export button is hidden, and the current report and preview are
            ' left as they were.
            If Value Is Nothing Then
                btnExport.Visible = False
                Return
            End If
            ' Export is offered only for RtfReport, because btnExport_Click casts Report to that
            ' type.
            If TypeOf Value Is RtfReport Then btnExport.Visible = True Else btnExport.Visible = False

            Try
                mReport = Value
                ' Binding the document makes the preview render pages, which resets and then
                ' counts PageCount in the report and ends with PrintFinished.
                prnPvwCtl.Document = mReport.PrinterDoc
                prnPvwCtl.InvalidatePreview()
            Catch ex As Exception
                MsgBox("The preview of the report failed, probably because no printer" & vbCrLf & _
                       "has been selected, or the printer is not available." & vbCrLf & _
                       "Use the 'Printer...' button to select an available printer.", , "Printing Error")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' PageCount is complete only after rendering ends, so the Next button state is recomputed
    ''' here.
    ''' </summary>
    Private Sub mReport_PrintFinished() Handles mReport.PrintFinished
        SetPageButtons()
    End Sub

    Public Property Zoom() As Double
        Get
            Return prnPvwCtl.Zoom
        End Get
        Set(ByVal Value As Double)
            prnPvwCtl.Zoom = Value
        End Set
    End Property


    Private Sub btnNextPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPage.Click
        ' No upper bound is checked here; SetPageButtons disables this button on the last page.
        prnPvwCtl.StartPage += 1
    End Sub

    Private Sub btnPriorPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPriorPage.Click
        If prnPvwCtl.StartPage > 0 Then
            prnPvwCtl.StartPage -= 1
        End If
    End Sub

    Private Sub btnZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomIn.Click
        ' Zoom grows geometrically, so 1.0 becomes 1.2 and then 1.44; zooming out divides by the
        ' same factor and returns to the earlier value.
        prnPvwCtl.Zoom *= ZOOM_CHG
    End Sub

    Private Sub btnZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomOut.Click
        prnPvwCtl.Zoom /= ZOOM_CHG
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        prnDialog.PrinterSettings = mPrintSettings

        If prnDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' Keep the dialog's choices so the next print starts from them.
                mPrintSettings = prnDialog.PrinterSettings
                Report.PrinterDoc.PrinterSettings = mPrintSettings
                ' Printing reuses the preview's document, so PageCount restarts and PrintFinished
                ' fires again. The preview leaves its own print controller on the document, which
                ' would draw the pages for the preview again instead of sending them to the printer.
                Report.PrinterDoc.PrintController = New StandardPrintController
                Report.PrinterDoc.Print()
            Catch ex As Exception
                MsgBox("The printing of the report failed, probably because no printer" & vbCrLf & _
                       "has been selected, or the printer is not available.", , "Printing Error")
            End Try
        End If

    End Sub

    Private Sub prnPvwCtl_StartPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles prnPvwCtl.StartPageChanged
        SetPageButtons()
    End Sub

    ''' <summary>
    ''' Called both when rendering finishes and when the start page changes, so the buttons follow
    ''' page moves from the buttons, the keys or the control itself.
    ''' </summary>
    Private Sub SetPageButtons()
        If prnPvwCtl.StartPage = 0 Then
            btnPriorPage.Enabled = False
        Else
            btnPriorPage.Enabled = True
        End If

        ' Example: with PageCount 3, StartPage 2 gives 2 >= 2, so Next is disabled; before any
        ' pages are counted, PageCount 0 also disables it.
        If Report Is Nothing OrElse prnPvwCtl.StartPage >= Report.PageCount - 1 Then
            btnNextPage.Enabled = False
        Else
            btnNextPage.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' PageDown and PageUp mirror the Next and Prior buttons; returning True marks the key as
    ''' handled, and any other key goes to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.PageDown Then
            prnPvwCtl.StartPage += 1
        ElseIf keyData = Keys.PageUp Then
            If prnPvwCtl.StartPage > 0 Then
                prnPvwCtl.StartPage -= 1
            End If
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True

    End Function

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Dim dialog As New SaveFileDialog()
        dialog.Title = "Save report as (" & Me.Text & ") as:"
        dialog.DefaultExt = ".rtf"
        dialog.Filter = "Rich Text Files (*.rtf)|*.rtf"
        If dialog.ShowDialog() = DialogResult.OK Then
            ' The cast holds because this button is visible only when the report is an RtfReport.
            DirectCast(Report, RtfReport).RichTextControl.SaveFile(dialog.FileName)
        End If

    End Sub
End Class
