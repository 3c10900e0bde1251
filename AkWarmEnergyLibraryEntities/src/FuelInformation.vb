''' <summary>
''' Pairs a nullable FuelID with a nullable SiteSourceMult value, one entry for each fuel.
''' </summary>
<Serializable()>
Public Class FuelInformation
    Inherits EnergyLibraryObject

    Public Property FuelID As Nullable(Of Short)
    Public Property SiteSourceMult As Nullable(Of Single)

End Class
