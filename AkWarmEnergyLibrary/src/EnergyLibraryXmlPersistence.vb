' Reads and writes the library cache, a SerializableObjectDictionary keyed by string, as XML
' files. On load, the file extension chooses the path: ".lib" files are XOR-decoded and then
' gunzipped before deserializing, while ".xml" files are deserialized as they are. On save, the
' Encrypt flag turns on both gzip and XOR, and without it plain XML is written. The byte steps run
' in reverse order on load, so each one undoes its partner from the save.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml
Imports System.IO.Compression
Imports AkWarmEnergyLibraryEntities

Public Class EnergyLibraryXmlPersistence
   Implements IEnergyLibraryPersistence

	Public Function LoadCacheFromPath(ByVal Filename As String) As SerializableObjectDictionary(Of String) Implements IEnergyLibraryPersistence.LoadCacheFromPath
		Dim MyObject As SerializableObjectDictionary(Of String)
		Dim Extension As String = Path.GetExtension(Filename)

      Select Case Extension
         Case ".lib"
				' The optional flags default to True, so a ".lib" file goes through both decoding
				' steps.
				MyObject = LoadFromCache(Filename)
			Case ".xml"
				' Plain XML files skip both the XOR and the gzip steps.
				MyObject = LoadFromCache(Filename, False, False)
         Case Else
            ' Any other extension is rejected before the file is opened.
            Throw New System.ArgumentException("Invalid Library File Type.")
      End Select
		Return MyObject
	End Function

	Private Function LoadFromCache(ByVal Filename As String, Optional ByVal Uncompress As Boolean = True, Optional ByVal Decrypt As Boolean = True) As SerializableObjectDictionary(Of String)
      Dim FileStream As FileStream = Nothing
      Dim ObjectStream As Stream = Nothing
      Dim MyObject As New SerializableObjectDictionary(Of String)

      Try

			'Get the XML serializer for type of class we are deserializing
			Dim Serializer As New XmlSerializer(MyObject.GetType())

			'Open the XML file for reading
			FileStream = New FileStream(Filename, FileMode.Open, FileAccess.Read)

			ObjectStream = FileStream
			' XOR has to come first because the save applied it last. A fresh FileStream starts at
			' position 0, so the whole file is read.
			If Decrypt = True Then ObjectStream = CompressionHelper.XorEncryptStream(ObjectStream)
			' The decompress step buffers all of the output in memory before the serializer reads
			' it.
			If Uncompress = True Then ObjectStream = CompressionHelper.GZipDecompressLibrary(ObjectStream)

			'Deserialize the XML and create the object
			MyObject = CType(Serializer.Deserialize(ObjectStream), SerializableObjectDictionary(Of String))

      Catch ex As Exception
         Throw ex
      Finally
			'Close the File Stream
			If FileStream IsNot Nothing Then FileStream.Close()
      End Try
		Return MyObject
	End Function

	Public Sub SaveCacheToPath(ByVal Cache As SerializableObjectDictionary(Of String), Path As String, Optional FormatOptions As LibraryEnumerations.FileFormatOptions = LibraryEnumerations.FileFormatOptions.None) Implements IEnergyLibraryPersistence.SaveCacheToPath
		Dim Compress As Boolean
		Dim Encrypt As Boolean

		Select Case FormatOptions
			Case LibraryEnumerations.FileFormatOptions.None
				Compress = False
				Encrypt = False
			Case Else
				' Only the Encrypt bit is tested, and it sets compression too, so an encrypted
				' file is always also gzipped.
				If (FormatOptions And LibraryEnumerations.FileFormatOptions.Encrypt) = LibraryEnumerations.FileFormatOptions.Encrypt Then
					Compress = True
					Encrypt = True
				End If
		End Select

		SaveCache(Cache, Path, Compress, Encrypt)
	End Sub

	Private Sub SaveCache(ByVal Cache As SerializableObjectDictionary(Of String), Path As String, Optional ByVal Compress As Boolean = True, Optional ByVal Encrypt As Boolean = True)

		Dim StreamWriter As StreamWriter = Nothing
		' The XML is built in memory first so it can be compressed and XOR-ed before anything
		' touches the disk.
		Dim ObjectStream As MemoryStream = New MemoryStream()
		Dim FileStream As System.IO.FileStream = Nothing

		Try
			'Get the XML serializer for type of class we are serializing
			Dim Serializer As New System.Xml.Serialization.XmlSerializer(Cache.GetType())

			'Create a Stream writer and open the file for writing
			StreamWriter = New StreamWriter(ObjectStream)

			'Ignore the namespaces in the serializer.
			Dim NameSpaces As New System.Xml.Serialization.XmlSerializerNamespaces()
			' Mapping the empty prefix to an empty namespace keeps the default xsi and xsd
			' declarations off the root element.
			NameSpaces.Add("", "")

			'Serialize the XML and create the object
			Serializer.Serialize(StreamWriter, Cache, NameSpaces)
			' The compress step seeks to the start and returns a new stream positioned at 0, ready
			' for the XOR step.
			If Compress = True Then ObjectStream = CompressionHelper.GZipCompressLibrary(ObjectStream)
			If Encrypt = True Then ObjectStream = CompressionHelper.XorEncryptStream(ObjectStream)

         ' FileMode.Create replaces any existing file at this path.
         FileStream = New FileStream(Path, FileMode.Create)


         'Write to FileStream.
         Dim ByteArray(ObjectStream.Length - 1) As Byte
         ' ToArray copies the whole buffer whatever the current position is.
         ByteArray = ObjectStream.ToArray()
         FileStream.Write(ByteArray, 0, ByteArray.Length)

		Catch ex As Exception
			Throw ex
		Finally
			'Close the System Stream
			If StreamWriter IsNot Nothing Then StreamWriter.Close()
			If FileStream IsNot Nothing Then FileStream.Close()
		End Try

	End Sub

End Class
