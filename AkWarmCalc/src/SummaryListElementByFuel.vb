''' <summary>
''' Pairs an ID and name with a SummaryByFuel; the parameterless constructor supplies an empty
''' SummaryByFuel so Value starts non-null.
''' </summary>
<Serializable()> Public Class SummaryListElementByFuel
    Property ID() As Integer
    Property Name() As String
    Property Value() As SummaryByFuel

    Sub New()
        Value = New SummaryByFuel
    End Sub

    Public Sub New(ByVal newID As Integer, ByVal newName As String, ByVal newValue As SummaryByFuel)
        ID = newID
        Name = newName
        Value = newValue
    End Sub

End Class
