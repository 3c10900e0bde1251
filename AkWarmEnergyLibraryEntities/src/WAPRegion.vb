''' <summary>
''' Region entry that adds nothing to the ID, name and description it inherits.
''' </summary>
Public Class WAPRegion
    Inherits EnergyLibraryObject


End Class
