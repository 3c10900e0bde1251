''' <summary>
''' Lets an implementing object report its city as a Short identifier.
''' </summary>
Public Interface IHasLocation

    Function CityID() As Short

End Interface
