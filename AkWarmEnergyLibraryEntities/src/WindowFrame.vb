''' <summary>
''' Window frame entry holding only an active flag and display order.
''' </summary>
Public Class WindowFrame
    Inherits EnergyLibraryObject

    Public Property Active As Boolean
    Public Property [Order] As Nullable(Of Short)

End Class
