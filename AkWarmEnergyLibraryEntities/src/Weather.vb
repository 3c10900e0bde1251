''' <summary>
''' Weather station entry with station ID, elevation, temperatures, degree days, design values, wind
''' and notes. Only Latitude, HtgDesignWind and GroundTemp can be missing; the other numbers default
''' to zero.
''' </summary>
Public Class Weather
    Inherits EnergyLibraryObject

    Public Property Latitude As Nullable(Of Single)
    Public Property Elevation As Single
    Public Property StationID As String
    Public Property DBTemp As Single
    Public Property DegreeDays As Single
    Public Property HtgDesignTemp As Single
    Public Property HtgDesignWind As Nullable(Of Single)
    Public Property GroundTemp As Nullable(Of Single)
    Public Property Wind As Single
    Public Property Notes As String

End Class
