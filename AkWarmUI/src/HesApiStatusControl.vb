' Shows the progress of one Home Energy Score API call as a bullet symbol beside a link label
' whose text, link area, colour and weight follow the result's status code. UpdateStatus redraws
' both controls on construction, whenever ApiResult or LabelText is set, and whenever the held
' result raises PropertyChanged, so callers can update the result object in place. Clicking the
' link opens a dialog with the result's details.
Imports HPXML.HES_API
Imports System.ComponentModel

Public Class HesApiStatusControl

    ''' <summary>
    ''' Gets or sets the API result.
    ''' </summary>
    <Browsable(False)>
    <Bindable(True)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property ApiResult As result
        Get
            Return _ApiResult
        End Get
        Set(value As result)
            _ApiResult = value
            UpdateStatus()
        End Set
    End Property
    Public Property LabelText() As String
        Get
            Return _LabelText
        End Get
        Set(value As String)
            _LabelText = value
            UpdateStatus()
        End Set
    End Property
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new result through ApiResult moves the
    ''' PropertyChanged handler to that object, so in-place updates to it keep redrawing the
    ''' control.
    ''' </summary>
    Private WithEvents _ApiResult As New result
    Private _LabelText As String = "API Call Name"

    ''' <summary>
    ''' The recognised codes are -99 not processed, -9 processing, 0 completed and -1 error. Any
    ''' other code leaves the label as it was, but its font and colour are still copied to the
    ''' bullet.
    ''' </summary>
    Public Sub UpdateStatus()
        'Assumes API result is already updated with correct status, message and details
        Select Case ApiResult.status
            Case Is = -99
                'NOT PROCESSED YET
                With Label
                    .Text = LabelText
                    .LinkArea = New LinkArea(0, 0)
                    .ForeColor = SystemColors.GrayText
                    .Font = New Drawing.Font(.Font, FontStyle.Regular)
                End With
                Bullet.Text = "○"
            Case Is = -9
                'PROCESSING...
                With Label
                    .Text = LabelText & " - Processing..."
                    .LinkArea = New LinkArea(0, 0)
                    .ForeColor = SystemColors.ControlText
                    .Font = New Drawing.Font(.Font, FontStyle.Bold)
                End With
                Bullet.Text = "●"
            Case Is = 0
                'COMPLETED
                With Label
                    .Text = LabelText & " - Completed"
                    If ApiResult.details.Length > 0 Then
                        ' The link starts after the label text and the three characters of the
                        ' separator, so it covers just the status word. With the default LabelText
                        ' API Call Name (13 characters) it starts at 16, on Completed. When there
                        ' are no details, nothing is clickable.
                        .LinkArea = New LinkArea(LabelText.Length + 3, 99)
                    Else
                        .LinkArea = New LinkArea(0, 0)
                    End If
                    .ForeColor = SystemColors.ControlText
                    .Font = New Drawing.Font(.Font, FontStyle.Regular)
                End With
                Bullet.Text = "✓"
            Case Is = -1
                'ERROR
                With Label
                    .Text = LabelText & " - Error"
                    .LinkArea = New LinkArea(LabelText.Length + 3, 99)
                    .ForeColor = Color.Red
                    .Font = New Drawing.Font(.Font, FontStyle.Regular)
                End With
                Bullet.Text = "✘"
        End Select
        Bullet.Font = Label.Font
        Bullet.ForeColor = Label.ForeColor
    End Sub

    Private Sub Label_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Label.LinkClicked
        With New DialogMessageList()
            .Text = "Home Energy Score API Response"
            .RichTextBoxMessages.Text = ApiResult.details
            .OK_Button.Text = "Done"
            .Cancel_Button.Visible = False
            .FormBorderStyle = FormBorderStyle.Sizable
            .ShowDialog()
        End With
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' This runs after InitializeComponent because it writes to Label and Bullet, which that
        ' call creates.
        UpdateStatus()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ApiResult_PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Handles _ApiResult.PropertyChanged
        UpdateStatus()
    End Sub
End Class
