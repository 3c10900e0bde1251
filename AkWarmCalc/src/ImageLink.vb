Imports System.IO

''' <summary>
''' Represents a link between an attachment path
''' and the corresponding file on disk.
''' </summary>
<Serializable()> _
Public Class ImageLink
    Inherits SmartObject
    Public Enum ImageTypes
        JPG
        PDF
    End Enum
    Public Enum AttachmentTypes
        Photo
        PUR101_Form
        BEES_Checklist
        Renewable_Production_Report
        Renewable_Site_Details_Report
        HomeEnergyScore_Label
        Other
    End Enum
    Private mUniqueID As Integer = 0
    Public Property UniqueID() As Integer
        Get
            Return Me.mUniqueID
        End Get
        Set(ByVal value As Integer)
            Me.mUniqueID = value
        End Set
    End Property
    Private mPath As String = ""

    Public Sub New()
        'empty class constructor for serialization
    End Sub

    ''' <summary>
    ''' Reads the file right away, so the file must exist and be readable when this is
    ''' constructed.
    ''' </summary>
    Public Sub New(ByVal imagePath As String)
        SetImage(imagePath)
    End Sub
    ''' <summary>
    ''' Sets all the properties for an Image Link based on the path passed in.
    ''' </summary>
    ''' <param name="imagePath"></param>
    ''' <remarks></remarks>
    Public Sub SetImage(ByVal imagePath)
        ' The whole file is held in memory. PDFs are stored byte for byte.
        Me.Path = imagePath
        Me.ImageName = System.IO.Path.GetFileName(imagePath)

        'Stream used for resizing the image
        Dim imageStream As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(imagePath))

        'Allow PDF extension
        If System.IO.Path.GetExtension(imagePath).ToUpper = ".PDF" Then
            Me.ImageType = ImageLink.ImageTypes.PDF
        Else
            'Set ImageType to JPG
            Me.ImageType = ImageTypes.JPG

            'Load the image into an Image object
            Dim PassedImage As System.Drawing.Image = Nothing
            ' Any extension other than PDF is decoded as an image, and a file that is not one
            ' throws here. The stream has to stay open while PassedImage is used.
            PassedImage = System.Drawing.Image.FromStream(imageStream)
            'in some cases you may not want the images resized
            'because some pictures may actually benefit from higher resolution
            'this code will only resize images larger than 1024 by 768
            If PassedImage.Width > 1024 And PassedImage.Height > 768 Then

                ' A landscape 4000 × 3000 image becomes 768 × 576, and a portrait 3000 × 4000
                ' becomes 768 × 1024. Only images wider than 1024 and taller than 768 are
                ' resized.
                Dim tempHeight As Integer = 1024
                Dim tempWidth As Integer = 768
                'maintain the aspect Ratio
                If PassedImage.Height > PassedImage.Width Then
                    tempWidth = CInt(PassedImage.Width * 1024 / PassedImage.Height)
                Else
                    tempHeight = CInt(PassedImage.Height * 768 / PassedImage.Width)
                End If

                ' The resize draws from the original image, so the stream is only replaced
                ' after this.
                Dim resizedImage As System.Drawing.Image = ResizeImage(PassedImage, tempWidth, tempHeight)
                PassedImage.Dispose()
                PassedImage = resizedImage
                ' write the resized image to a new stream
                imageStream = New System.IO.MemoryStream()

                PassedImage.Save(imageStream, System.Drawing.Imaging.ImageFormat.Jpeg)

            End If
            PassedImage.Dispose()
        End If
        ' Images that were not resized keep their original bytes and format, while ImageType
        ' stays JPG.
        Me.ImageByteArr = imageStream.ToArray
    End Sub

    Private Function ResizeImage(ByVal originalImage As System.Drawing.Image, ByVal width As Integer, ByVal height As Integer) As System.Drawing.Image
        Dim returnImage As New System.Drawing.Bitmap(width, height)
        Dim tempGraphic As System.Drawing.Graphics = Drawing.Graphics.FromImage(returnImage)

        tempGraphic.CompositingQuality = Drawing.Drawing2D.CompositingQuality.HighQuality
        tempGraphic.SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighQuality
        'this is the step that actually does the resize
        tempGraphic.InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBicubic

        Dim statementRectangle As New Drawing.Rectangle
        statementRectangle = New Drawing.Rectangle(0, 0, width, height)

        ' The source is stretched to fill exactly width by height.
        tempGraphic.DrawImage(originalImage, statementRectangle)
        tempGraphic.Dispose()
        Return returnImage
    End Function
    Public Property Path() As String
        Get
            Return Me.mPath
        End Get
        Set(ByVal value As String)
            Me.mPath = value
        End Set
    End Property
    Private mImageName As String = ""
    Public Property ImageName() As String
        Get
            Return Me.mImageName
        End Get
        Set(ByVal value As String)
            Me.mImageName = value
        End Set
    End Property
    Private mNotes As String = ""
    Public Property Notes() As String
        Get
            Return Me.mNotes
        End Get
        Set(ByVal value As String)
            Me.mNotes = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as a one-byte array holding zero, not an empty array, until SetImage or the
    ''' setter assigns it.
    ''' </summary>
    Private mImageByteArr(0) As Byte
    Public Property ImageByteArr() As Byte()
        Get
            Return Me.mImageByteArr
        End Get
        Set(ByVal value As Byte())
            Me.mImageByteArr = value
        End Set
    End Property

    Public Property ImageType As ImageTypes = ImageTypes.JPG
    Public Property AttachmentType As AttachmentTypes = AttachmentTypes.Other
End Class
