''' <summary>
''' Window glass entry with an active flag, order, shade coefficient and layer count.
''' </summary>
Public Class WindowGlass
    Inherits EnergyLibraryObject

    Public Property Active As Boolean
    Public Property [Order] As Nullable(Of Short)
    Public Property ShadeCoeff As Nullable(Of Single)
    Public Property Layers As Nullable(Of Short)
End Class
