''' <summary>
''' Stores image links in a serializable list and finds one by its ID.
''' </summary>
<Serializable()>
Public Class ImageLinkList
    Inherits List(Of ImageLink)

    Public Function GetFromID(id As Integer) As ImageLink
        Return Find(Function(il As ImageLink) il.UniqueID = id)
    End Function

End Class
