''' <summary>
''' Links a zip code to a city through CityID; both values can be missing.
''' </summary>
Public Class ZipCode
    Inherits EnergyLibraryObject

    Public Property CityID As Nullable(Of Integer)
    Public Property zipCode As Nullable(Of Integer)

End Class
