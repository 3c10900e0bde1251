''' <summary>
''' Holds a rating certificate as raw bytes in two arrays, ByteArr and ByteArrComplete, plus the
''' file format they are tagged with (PNG unless set). Both arrays start as one-element byte arrays
''' rather than Nothing.
''' </summary>
<Serializable()>
Public Class EnergyRatingCertificate
	Inherits SmartObject

    Private mByteArr() As Byte = New Byte(0) {}
	Private mByteArrComplete() As Byte = New Byte(0) {}

    Public Property ByteArr() As Byte()
		Get
            Return mByteArr
		End Get
		Set(ByVal value As Byte())
            mByteArr = value
        End Set
	End Property

    Public Property ByteArrComplete() As Byte()
        Get
            Return mByteArrComplete
        End Get
        Set(ByVal value As Byte())
            mByteArrComplete = value
        End Set
    End Property

    Public Enum FileTypes
		JPG
		PDF
		PNG
	End Enum

	Private _FileType As FileTypes = FileTypes.PNG
	Public Property FileType() As FileTypes
		Get
			Return _FileType
		End Get
		Set(ByVal Value As FileTypes)
			_FileType = Value
		End Set
	End Property

End Class
