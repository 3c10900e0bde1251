''' <summary>
''' One monthly weather entry, linked to a station through WeatherID and Month. It holds average DB
''' temperature, RH, wind and solar values for south, east-west, east, west, north and horizontal
''' surfaces, with bin data kept as one string.
''' </summary>
Public Class MonthlyWeatherItem
    Inherits EnergyLibraryObject


    Public Property WeatherID As Nullable(Of Integer)
    Public Property Month As Nullable(Of Short)
    Public Property DBTempAvg As Nullable(Of Single)
    Public Property RH As Nullable(Of Single)
    Public Property Wind As Nullable(Of Single)
    Public Property SouthSol As Nullable(Of Single)
    Public Property EWSol As Nullable(Of Single)
    Public Property EastSol As Nullable(Of Single)
    Public Property WestSol As Nullable(Of Single)
    Public Property NorthSol As Nullable(Of Single)
    Public Property HorizSol As Nullable(Of Single)
    Public Property BinData As String

End Class
