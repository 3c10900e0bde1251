' Defines a serializable list type for AnyFuelLoad items.
Imports System
Imports System.Collections.Generic
<Serializable> Public Class AnyFuelLoadList
    Inherits List(Of AnyFuelLoad)
End Class
