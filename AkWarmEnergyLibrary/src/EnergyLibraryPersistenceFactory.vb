''' <summary>
''' Picks the persistence class for a library location and file format, and hands the load or save
''' on to it. Library files are the only location and XML the only format.
''' </summary>
Public Class EnergyLibraryPersistenceFactory

    Public Function LoadCacheFromPath(ByVal Path As String, ByVal PathType As LibraryEnumerations.LibraryPathType) As SerializableObjectDictionary(Of String)
        Return GetPersistence(PathType).LoadCacheFromPath(Path)
    End Function

    Public Sub SaveCacheToPath(ByVal Cache As SerializableObjectDictionary(Of String), ByVal Path As String,
                               ByVal Format As LibraryEnumerations.FileSaveFormat,
                               ByVal FormatOptions As LibraryEnumerations.FileFormatOptions)
        Select Case Format
            Case LibraryEnumerations.FileSaveFormat.XmlFormat
                GetPersistence(LibraryEnumerations.LibraryPathType.FilePath).SaveCacheToPath(Cache, Path, FormatOptions)
            Case Else
                Throw New NotSupportedException(LibraryEnumerations.EnergyLibraryErrors.LibraryFileTypeNotSupported.ToString())
        End Select
    End Sub

    Private Function GetPersistence(ByVal PathType As LibraryEnumerations.LibraryPathType) As IEnergyLibraryPersistence
        Select Case PathType
            Case LibraryEnumerations.LibraryPathType.FilePath
                Return New EnergyLibraryXmlPersistence
            Case Else
                Throw New NotSupportedException(LibraryEnumerations.EnergyLibraryErrors.PersistenceClassNotLoaded.ToString())
        End Select
    End Function

End Class
