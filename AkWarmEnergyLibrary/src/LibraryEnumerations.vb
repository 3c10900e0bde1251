''' <summary>
''' Groups the library's enumerations: path kinds, test-object filtering, save format, file-format
''' flags and error codes.
''' </summary>
Public Class LibraryEnumerations

	Public Enum LibraryPathType
		FilePath
	End Enum


   Public Enum IncludeTestObjectsOption
      IncludeTestObjects
      ExcludeTestObjects
      OnlyTestObjects
   End Enum

   Public Enum FileSaveFormat
      XmlFormat
   End Enum


   ''' <summary>
   ''' Flags value; SaveCacheToPath tests Encrypt as a bit mask.
   ''' </summary>
   <Flags()>
   Enum FileFormatOptions
      None = 0
      Encrypt = 1
   End Enum

   Public Enum EnergyLibraryErrors
      LibraryFileTypeNotSupported
      PersistenceClassNotLoaded
      XmlStreamIsEmpty
   End Enum
End Class
