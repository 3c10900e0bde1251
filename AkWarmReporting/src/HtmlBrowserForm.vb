''' <summary>
''' Display window for a generated report. The caller passes in the full HTML text.
''' </summary>
Public Class HtmlBrowserForm

    Private mHtml As String
    Public Property Html() As String
        Get
            Return mHtml
        End Get
        Set(ByVal value As String)
            mHtml = value
            WebBrowser1.DocumentText = mHtml
        End Set
    End Property

    Private mTitle As String
    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Set(ByVal value As String)
            mTitle = value
            Me.Text = mTitle
        End Set
    End Property

    ''' <summary>
    ''' Link clicks inside the report cannot move the window away from it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        WebBrowser1.AllowNavigation = False
    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        ' Opens the browser's print dialog for the loaded page.
        WebBrowser1.Document.ExecCommand("Print", True, Nothing)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Lets the user choose where to save the rendered HTML.
        If WebBrowser1.Document Is Nothing Then
            ' Without a browser engine (Mono) there is no document: the report's HTML is saved as it is.
            Using d As New SaveFileDialog With {.Filter = "HTML files (*.htm)|*.htm", .FileName = mTitle & ".htm"}
                If d.ShowDialog(Me) = DialogResult.OK Then IO.File.WriteAllText(d.FileName, mHtml)
            End Using
            Return
        End If
        WebBrowser1.Document.ExecCommand("SaveAs", True, Nothing)
    End Sub
    
End Class
