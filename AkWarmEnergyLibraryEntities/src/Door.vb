''' <summary>
''' Door library entry with an active flag, display order, a ShellTypeID link, a nullable U-value
''' and notes.
''' </summary>
Public Class Door
    Inherits EnergyLibraryObject

    Public Property Active As Boolean
    Public Property Order As Nullable(Of Short)
    Public Property ShellTypeID As Nullable(Of Short)
    Public Property UValue As Nullable(Of Single)
    Public Property Notes As String


End Class
