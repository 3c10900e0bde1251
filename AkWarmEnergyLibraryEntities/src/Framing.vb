''' <summary>
''' Framing library entry with an active flag, display order, nullable width and thickness, and
''' notes.
''' </summary>
<Serializable()>
Public Class Framing
    Inherits EnergyLibraryObject

    Public Property Active As Boolean
    Public Property [Order] As Nullable(Of Short)
    Public Property Width As Nullable(Of Single)
    Public Property Thickness As Nullable(Of Single)
    Public Property Notes As String

End Class
