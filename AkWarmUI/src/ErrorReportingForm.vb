' A dialog shows an error message next to the user's own notes and lets the user either upload the
' open project file or get an e-mail prompt instead. Both buttons first copy the notes and the
' error text into the project's Debug property, so the report travels inside the project file. To
' upload, the code serializes the project to a temporary file and sends it with WebClient to the
' URL held in settings. Any failure falls back to the EmailFile form. The caller must set
' AkWarmProject before the user clicks a button.
Imports System.Net
Imports AkWarmCalc
Imports System.ComponentModel

Public Class ErrorReportingForm
    ''' <summary>
    ''' A Project or ProjectComm, or Nothing when no file is open (then Send File has nothing to
    ''' send and offers the e-mail). Debug is reached by late binding on this Object.
    ''' </summary>
    Private mAkWarmProject          As Object

    ' ********** New ********************************************************
    Sub New(ByVal ErrorText As String, Optional ByVal UserNotes As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ErrorText = ErrorText
        Me.UserNotes = UserNotes
    End Sub

    ' ********** AkWarmProject **********************************************
    Property AkWarmProject() As Object
        Get
            Return Me.mAkWarmProject
        End Get
        Set(ByVal value As Object)
            Me.mAkWarmProject = value
        End Set
    End Property

    ''' <summary>
    ''' ErrorText and UserNotes read and write the rich text boxes directly, so a report carries
    ''' whatever the user last typed into them.
    ''' </summary>
    Property ErrorText() As String
        Get
            Return Me.RichTextBoxErrorText.Text
        End Get
        Set(ByVal value As String)
            RichTextBoxErrorText.Text = value
        End Set
    End Property

    Property UserNotes() As String
        Get
            Return Me.RichTextBoxUserNotes.Text
        End Get
        Set(ByVal value As String)
            Me.RichTextBoxUserNotes.Text = value
        End Set
    End Property


    ' ********** btnSendFile_Click ******************************************
    Private Sub btnSendFile_Click(sender As Object, e As EventArgs) Handles btnSendFile.Click
        Dim theFileBuffer() As Byte
        Dim thePath As String = Nothing
        Dim theTempFile As String = Nothing
        Dim theFileStream As System.IO.FileStream
        ' The upload target comes from application settings, so changing the server needs no code
        ' change.
        Dim cURL As String = My.Settings.ErrorReportUploadUrl

        Cursor.Current = Cursors.WaitCursor

        ' This runs before serialization so the notes end up in the uploaded bytes. With no
        ' project it does nothing, and the DirectCast below yields Nothing, whose member access
        ' throws and sends control to the e-mail fallback.
        SaveErrorDataToProject()

        Try
            ' GetTempFileName creates an empty ".tmp" file. The extension is added only to the
            ' copy in thePath, so two files exist, and Finally removes both.
            theTempFile = IO.Path.GetTempFileName()
            thePath = theTempFile
            ' A Project becomes "name.tmp.hm2"; any other object is treated as a ProjectComm and
            ' becomes "name.tmp.hmc".
            If TypeOf AkWarmProject Is Project Then
                With DirectCast(AkWarmProject, Project)
                    ' The stamp is set before ToByteArray so that it is part of the serialized
                    ' bytes.
                    .ModifiedVersionInfo.SetToCurrent()
                    theFileBuffer = .ToByteArray()
                End With
                thePath &= ".hm2"
            Else
                With DirectCast(AkWarmProject, ProjectComm)
                    .ModifiedVersionInfo.SetToCurrent()
                    theFileBuffer = .ToByteArray()
                End With
                thePath &= ".hmc"
            End If

            theFileStream = New System.IO.FileStream(thePath, IO.FileMode.Create, IO.FileAccess.Write)
            theFileStream.Write(theFileBuffer, 0, theFileBuffer.Length)
            theFileStream.Close()
            Dim client As New WebClient
            ' Any exception from here on is caught below, whether it comes from the network, the
            ' server or the file system.
            client.UploadFile(cURL, thePath)
            IO.File.Delete(thePath)

            Cursor.Current = Cursors.Default
            MsgBox("The file was successfully sent.  Thank you.", MsgBoxStyle.Information, "File Sent")
            Me.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Dim EmailFileForm As New EmailFile With {
                            .Message = "We are unable to send the file to the developer, possibly because " &
                                "your computer is not connected to the Internet.  You can create " &
                                "an e-mail to the AkWarm Developers by clicking the link below.  " &
                                "Save your AkWarm file, attach it to the E-mail, and send the E-mail when " &
                                "you are connected to the Internet.  Thank you."
            }
            EmailFileForm.ShowDialog()
            Me.Close()
        Finally
            ' File.Delete does not throw for a path that is already gone, so deleting thePath
            ' twice is harmless. Other cleanup errors are swallowed so they cannot replace the
            ' outcome the user has already seen.
            Try
                If theTempFile IsNot Nothing Then IO.File.Delete(theTempFile)
                If thePath IsNot Nothing Then IO.File.Delete(thePath)
            Catch
            End Try
        End Try
    End Sub

    ' ***** btnCancel_Click ****************************************************
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel still records the notes in the project, so a file the user saves afterwards
        ' carries them.
        SaveErrorDataToProject()
        Dim EmailFileForm As New EmailFile With {
                    .Message = "You also can E-mail your saved file to the AkWarm Developers." &
                        "  Clicking the link below will create an e-mail for you.  " &
                        "Save your AkWarm file, attach it to the E-mail, and send the E-mail " &
                        "when you are connected to the Internet.  Thank you."
        }
        EmailFileForm.ShowDialog()
        Me.Close()
    End Sub

    ' ********** SaveErrorDataToProject *************************************
    Private Sub SaveErrorDataToProject()
        ' This is a late-bound assignment. With notes "X" and error "Y", Debug becomes "X", a
        ' blank line, then "Y".
        If AkWarmProject IsNot Nothing Then AkWarmProject.Debug = UserNotes & vbCrLf & vbCrLf & Me.ErrorText
    End Sub
End Class
