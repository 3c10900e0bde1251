''' <summary>
''' Region rating defaults: fuel and floor, wall and ceiling R-values, ACH50, heating efficiency and
''' EF. RegionID stores nothing of its own but reads and writes the inherited ID, so an ID outside
''' the Short range fails on read and setting Nothing fails on write.
''' </summary>
Public Class RatingInfoByRegion
    Inherits EnergyLibraryObject
    Public Property [RegionID] As Nullable(Of Short)
        Get
            Return CType(_id, Nullable(Of Short))
        End Get
        Set(value As Nullable(Of Short))
            _id = value.Value
        End Set
    End Property
    Public Property FuelID As Nullable(Of Short)
    Public Property FloorR As Nullable(Of Single)
    Public Property WallR As Nullable(Of Single)
    Public Property CeilingR As Nullable(Of Single)
    Public Property ACH50 As Nullable(Of Single)
    Public Property HtgEffic As Nullable(Of Single)
    Public Property EF As Nullable(Of Single)

End Class
