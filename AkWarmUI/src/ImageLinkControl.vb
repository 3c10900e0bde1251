Imports System.ComponentModel
Imports AkWarmCalc

Public Class ImageLinkControl
    Private _ImageLink As New ImageLink
    ''' <summary>
    ''' ImageLink shown and edited by this control
    ''' </summary>
    ''' <value>ImageLink</value>
    ''' <returns>_ImageLink</returns>
    Public Property ImageLink() As ImageLink
        Get
            Return _ImageLink
        End Get
        Set(ByVal value As ImageLink)
            _ImageLink = value
            BindControl()
        End Set
    End Property

    'list of attachment types from model
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property AvailableAttachmentTypes() As ImageLink.AttachmentTypes() = Nothing

    'Bind Control to Image Link Object
    Private Sub BindControl()
        ' Clearing first lets ImageLink be replaced repeatedly without binding the same property
        ' twice, which would throw.
        ImagePathTextBox.DataBindings.Clear()
        ImagePathTextBox.DataBindings.Add("Text", ImageLink, "Path")
        ComboBoxAttachmentType.DataBindings.Clear()
        ' Fill the list before binding SelectedValue so the bound AttachmentType has an item to
        ' match.
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxAttachmentType, GetType(ImageLink.AttachmentTypes), "", Nothing, True, AvailableAttachmentTypes, Nothing)
        ' When item is selected or changed then update
        ComboBoxAttachmentType.DataBindings.Add("SelectedValue", ImageLink, "AttachmentType", False, DataSourceUpdateMode.OnPropertyChanged)
        NotesTextBox.DataBindings.Clear()
        NotesTextBox.DataBindings.Add("Text", ImageLink, "Notes")
        UpdateThumbNail()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim ofd As New OpenFileDialog

        'Dialog Setup
        ofd.Title = "Locate Image"
        ofd.Filter = "Image Files (JPEG,GIF,BMP,PNG,PDF)|*.jpg;*.jpeg;*.gif;*.bmp;*.png;*.pdf"

        'setup dialog to point to the right spot
        If ImageLink.Path <> "" Then
            ' An existing attachment's folder takes precedence, then the last-used folder, then
            ' C:\.
            ofd.InitialDirectory = System.IO.Path.GetDirectoryName(ImageLink.Path)
        ElseIf My.Settings.LastUsedImagePath <> Nothing Then
            ofd.InitialDirectory = My.Settings.LastUsedImagePath
        Else
            ofd.InitialDirectory = "C:\"
        End If
        'display dialog and record selection
        If (ofd.ShowDialog = Windows.Forms.DialogResult.OK) Then
            My.Settings.LastUsedImagePath = System.IO.Path.GetDirectoryName(ofd.FileName)
            SetImage(ofd.FileName)
        End If
        ofd.Dispose()
    End Sub

    ''' <summary>
    ''' Set the Image from the selected  File selection
    ''' </summary>
    ''' <param name="imagePath"></param>
    ''' <remarks></remarks>
    Public Sub SetImage(ByVal imagePath As String)
        'Load straight into textbox then set imagesource
        ImagePathTextBox.Text = imagePath
        ImageLink.SetImage(imagePath)
        UpdateThumbNail()
    End Sub

    ''' <summary>
    ''' Update THe Thumbnail From The ImageLink's ByteArray
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateThumbNail()
        Dim img As Image = Nothing
        Dim oldThumb As Image = ThumbNailPictureBox.Image
        Try
            If ImageLink.ImageType = ImageLink.ImageTypes.Pdf Then
                img = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Icons\pdficon.png"))
            ElseIf ImageLink.ImageType = ImageLink.ImageTypes.JPG Then
                ' Left open because GDI+ may read from the stream for the life of the image.
                img = Image.FromStream(New System.IO.MemoryStream(ImageLink.ImageByteArr))

            End If
            If img IsNot Nothing Then
                ' Scale to fit the box while keeping the shape. A 200x100 image has ratio 2.0, so
                ' on the 95x76 box it becomes 95 wide and CInt(47.5)=48 high, since CInt rounds
                ' halves to even. A 100x200 image becomes 76 high and 38 wide.
                Dim aspectRatio As Double = CDbl(img.Width) / CDbl(img.Height)
                Dim newWidth As Integer
                Dim newHeight As Integer
                If aspectRatio > CDbl(ThumbNailPictureBox.Width) / CDbl(ThumbNailPictureBox.Height) Then ' wider than the box
                    newWidth = ThumbNailPictureBox.Width
                    newHeight = CInt(ThumbNailPictureBox.Width / aspectRatio)
                Else ' as tall as or taller than the box
                    newHeight = ThumbNailPictureBox.Height
                    newWidth = CInt(ThumbNailPictureBox.Height * aspectRatio)
                End If
                ThumbNailPictureBox.Image = img.GetThumbnailImage(newWidth, newHeight, Nothing, System.IntPtr.Zero)

            Else

                ' Any type other than Pdf or Image shows the error picture rather than keeping the
                ' previous thumbnail.
                ThumbNailPictureBox.Image = ThumbNailPictureBox.ErrorImage
            End If


        Catch ex As Exception
            ' This covers a missing pdficon.png or bytes that are not a readable image.
            ThumbNailPictureBox.Image = ThumbNailPictureBox.ErrorImage
        Finally
            If img IsNot Nothing Then img.Dispose()
            If oldThumb IsNot Nothing AndAlso oldThumb IsNot ThumbNailPictureBox.ErrorImage AndAlso oldThumb IsNot ThumbNailPictureBox.Image Then oldThumb.Dispose()
        End Try
    End Sub

    Private Sub ThumbNailPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThumbNailPictureBox.Click
        ' Fewer than 2 bytes counts as no attachment. Validating uses the same threshold.
        If ImageLink.ImageByteArr.Length >= 2 Then
            ' Every click writes the same per-user file named after ImageName, replacing any
            ' earlier copy.
            Dim tempFilePath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" & ImageLink.ImageName

            If ImageLink.ImageType = ImageLink.ImageTypes.Pdf Then
                'For pdfs we just save the bytearr to the path with the correct filename extension. PDF readers will do the rest.
                Dim Mstream As New System.IO.MemoryStream(ImageLink.ImageByteArr)
                Dim arrData() As Byte = Mstream.ToArray()
                ' A failed write is swallowed, and the open step below still runs.
                Try
                    Dim fstream As New System.IO.FileStream(tempFilePath, IO.FileMode.Create)
                    fstream.Write(arrData, 0, arrData.Length) 'Write to a file
                    fstream.Close() 'Close our file
                    Mstream.Close()
                Catch ex As Exception
                    'Lets not kartwheel if something goes wrong. The message box at process start should tell the user what they need to do.
                End Try

            ElseIf ImageLink.ImageType = ImageLink.ImageTypes.JPG Then
                'For Images We know that the Extension is valid for .net image classes, so we can use the Image object to (re)map the bytearr to the path with the correct filename extension.
                Dim imageMem As New System.IO.MemoryStream(ImageLink.ImageByteArr)
                'Now that we have our images and memory stream created lets save them to our file
                Using img As Image = Drawing.Image.FromStream(imageMem)
                    img.Save(tempFilePath)
                End Using
            End If

            ''Execute the associated application for viewing (or editing) the files
            'Exceptions can occur if the person makes it this far and does not have an application (a default PDF viewer) installed. 
            'Message box infor the user what the problem might be
            Try
                Dim p As New System.Diagnostics.Process
                p.StartInfo.FileName = tempFilePath
                ' With the .NET Framework default of shell execute, this opens the file in the
                ' viewer associated with its extension.
                p.StartInfo.Verb = "Open"
                p.Start()
            Catch ex As Exception
                MsgBox("You do not have an Application installed to view this Image or PDF.", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub



    Private Sub ImageLinkControl_Validating(sender As Object, e As CancelEventArgs) Handles Me.Validating
        ' Cancelling keeps focus inside this control, so the user cannot leave it until at least 2
        ' bytes are attached.
        If ImageLink.ImageByteArr.Length <= 1 Then
            MsgBox("Please select a file to attach.")
            e.Cancel = True
            Focus()
        End If

    End Sub
End Class
