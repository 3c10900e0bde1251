''' <summary>
''' Shell type entry with an active flag, display order and a short name.
''' </summary>
Public Class ShellType
    Inherits EnergyLibraryObject

    Public Property Active As Boolean
    Public Property [Order] As Nullable(Of Short)
    Public Property ShortName As String

End Class
