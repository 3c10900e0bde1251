''' <summary>
''' Library entry for other above-grade wall types, with an active flag, order, nullable R-value and
''' notes.
''' </summary>
Public Class OtherAboveWall
    Inherits EnergyLibraryObject

    Public Property Active As Boolean
    Public Property [Order] As Nullable(Of Short)
    Public Property RValue As Nullable(Of Single)
    Public Property Notes As String

End Class
