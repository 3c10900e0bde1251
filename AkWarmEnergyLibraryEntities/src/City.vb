''' <summary>
''' A community of the library: its weather station and adjustments, its fuel prices (or, with
''' FuelRefer set, the city FuelCityID whose prices it uses), sales taxes and improvement cost
''' level. The nullable fields are Nothing when no value was recorded.
''' </summary>
<Serializable()>
Public Class City
    Inherits EnergyLibraryObject

    Public Property Active As Boolean
    ''' <summary>A city listed only for its fuel prices, not offered as a reference city.</summary>
    Public Property FuelOnly As Boolean
    Public Property WeatherID As Nullable(Of Integer)
    Public Property Elevation As Nullable(Of Single)
    Public Property AverageTemperature As Nullable(Of Single)
    Public Property DegreeDays As Nullable(Of Single)
    Public Property DesignTemperature As Nullable(Of Single)
    Public Property WindSpeed As Nullable(Of Single)
    Public Property WindMult As Nullable(Of Single)
    Public Property SolarMult As Nullable(Of Single)
    Public Property ImprovementCostLevel As Nullable(Of Short)

    Public Property FuelRefer As Boolean
    Public Property FuelCityID As Integer
    Public Property BirchPrice As Nullable(Of Single)
    Public Property CoalPrice As Nullable(Of Single)
    Public Property HotWaterPrice As Nullable(Of Single)
    Public Property Oil1Price As Nullable(Of Single)
    Public Property Oil2Price As Nullable(Of Single)
    Public Property PropanePrice As Nullable(Of Single)
    Public Property SprucePrice As Nullable(Of Single)
    Public Property SteamPrice As Nullable(Of Single)
    Public Property WoodPelletsPrice As Nullable(Of Single)
    ''' <summary>Sales taxes as fractions (0.05 is 5%).</summary>
    Public Property MunicipalSalesTax As Nullable(Of Single)
    Public Property BoroughSalesTax As Nullable(Of Single)
    Public Property Notes As String

End Class
