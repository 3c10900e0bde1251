''' <summary>
''' Window or skylight assembly that links a frame, glass, gas and gap by ID and stores a U-value;
''' every link can be missing.
''' </summary>
Public Class WindowCombination
    Inherits EnergyLibraryObject

    Public Property FrameID As Nullable(Of Integer)
    Public Property IsSkylight As Boolean
    Public Property GlassID As Nullable(Of Integer)
    Public Property GasID As Nullable(Of Short)
    Public Property GapID As Nullable(Of Short)
    Public Property UValue As Nullable(Of Single)
    Public Property Notes As String

End Class
