''' <summary>
''' Declares loading a string-keyed serializable object cache from a path and saving one back, with
''' format options defaulting to None.
''' </summary>
Public Interface IEnergyLibraryPersistence

    Function LoadCacheFromPath(ByVal Path As String) As SerializableObjectDictionary(Of String)

    Sub SaveCacheToPath(ByVal Cache As SerializableObjectDictionary(Of String), ByVal Path As String, Optional ByVal FormatOptions As LibraryEnumerations.FileFormatOptions = LibraryEnumerations.FileFormatOptions.None)

End Interface
