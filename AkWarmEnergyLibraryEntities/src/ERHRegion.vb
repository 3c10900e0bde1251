''' <summary>
''' Library region entry that holds a nullable AvgPoints value and notes.
''' </summary>
Public Class ERHRegion
    Inherits EnergyLibraryObject

    Public Property AvgPoints As Nullable(Of Single)
    Public Property Notes As String


End Class
