Imports System.IO
Imports System.IO.Compression

Public Module CompressionHelper
   ''' <summary>
   ''' Gzip Compresses the library stream so it saves on memory and disk space.
   ''' </summary>
   Public Function GZipCompressLibrary(ByVal UncompressedStream As Stream) As MemoryStream
      Dim MyStream As New MemoryStream
      Dim ZStream As GZipStream = New GZipStream(MyStream, CompressionMode.Compress, True)
      Dim ByteArray() As Byte

      ' The input must be seekable with a known Length, because it is read into one array from the
      ' start.
      UncompressedStream.Seek(0, SeekOrigin.Begin)
      ReDim ByteArray(UncompressedStream.Length - 1)
      UncompressedStream.Read(ByteArray, 0, ByteArray.Length)

      ' Disposing the GZipStream writes the gzip footer. With leaveOpen True, MyStream stays
      ' usable afterwards, and it is rewound only after this block.
      Using ZStream
         ZStream.Write(ByteArray, 0, ByteArray.Length)
      End Using

      MyStream.Position = 0
      Return MyStream
   End Function


   ''' <summary>
   ''' Decompresses a GZipped Library into a MemoryStream
   ''' </summary>
   Public Function GZipDecompressLibrary(ByVal CompressedStream As Stream) As MemoryStream

      'Extract the xml file into a stream (so it does not need to be read to disk)
      CompressedStream.Seek(0, SeekOrigin.Begin)
      Dim ZStream As GZipStream = New GZipStream(CompressedStream, CompressionMode.Decompress, True)
      Dim ZStreamReader As BinaryReader = New BinaryReader(ZStream)

      'Loop in reading the uncompressedStream
      Dim readBuffer As Byte()
      Dim UncompressedStream As New MemoryStream()

      'If the file is gzipped, then all the bytes in stream MUST be read PRIOR to 
      'loading the stream into the XMLSerializer. Otherwise the deserializer blows 
      'up on the footer of the file it does not expect.
      Do
         ' ReadBytes returns an empty array only at the end of the data, and that ends the loop.
         readBuffer = ZStreamReader.ReadBytes(4000000) '4 megabyte chunk
         If readBuffer.Length < 1 Then Exit Do
         UncompressedStream.Write(readBuffer, 0, readBuffer.Length)
      Loop
      ZStreamReader.Close()
      UncompressedStream.Position = 0

      Return UncompressedStream
   End Function


   ''' <summary>
   ''' Provides an Xor (Exclusive OR) based strem encryptor and decryptor  to the stream.
   ''' </summary>
   ''' <remarks></remarks>
   Public Function XorEncryptStream(ByVal UnencryptedStream As Stream) As MemoryStream

      ' Loop till end of the input stream.
      Dim EncryptedStream As New MemoryStream
      Dim byteBuffer As Integer
      Dim cipher As Byte = 30
      Do
         ' Reading starts at the current position with no rewind, so callers must pass a stream
         ' that is already at its start.
         byteBuffer = UnencryptedStream.ReadByte()
         If byteBuffer = -1 Then Exit Do
         ' XOR with the same byte undoes itself, so this one function both scrambles and
         ' unscrambles: 60 Xor 30 = 34, and 34 Xor 30 = 60.
         EncryptedStream.WriteByte(byteBuffer Xor cipher)
      Loop
      EncryptedStream.Position = 0

      Return EncryptedStream
   End Function


End Module
