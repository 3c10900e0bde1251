''' <summary>
''' Shows a caller-set message in a label and, when the email link is clicked, opens the default
''' mail handler with a support message already filled in.
''' </summary>
Public Class EmailFile
    ''' <summary>
    ''' Keeps no field of its own; the label's text is the stored value.
    ''' </summary>
    Public Property Message As String
        Set(value As String)
            Me.lblMessage.Text = value
        End Set
        Get
            Return Me.lblMessage.Text
        End Get
    End Property

    Private Sub LinkLabelEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelEmail.LinkClicked
        Process.Start("mailto:support@energyrating.example?subject=AkWarm Error&body=[Please save the AkWarm file and attach it to this message.]")
    End Sub
End Class
