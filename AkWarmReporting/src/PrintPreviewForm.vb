''' <summary>
''' Form wrapper that forwards Report and Zoom to its embedded PrintPreview control, which does the
''' previewing, paging and printing; on load the form's height is set to 725.
''' </summary>
Public Class PrintPreviewForm

    Public Property Report() As PrintableReport
        Get
            Return prnPreview.Report
        End Get
        Set(ByVal Value As PrintableReport)
            prnPreview.Report = Value
        End Set
    End Property

    Public Property Zoom() As Double
        Get
            Return prnPreview.Zoom
        End Get
        Set(ByVal Value As Double)
            prnPreview.Zoom = Value
        End Set
    End Property

    Private Sub PrintPreviewForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height = 725
    End Sub
End Class
