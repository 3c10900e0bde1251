' Stores month arrays under an enum first key and a second key. The constructor pre-fills one
' entry per enum value, so K1type must be an enum. AddOther merges another instance key by key and
' returns Me for chaining, and TotalAcrossKey1 combines all first-key entries into one dictionary.
Imports System.Text

Public Class MonthArrayDictionary2Key(Of K1type, K2type)
  Inherits Dictionary(Of K1type, MonthArrayDictionary(Of K2type))

  Public Sub New()
    ' Enum.GetValues throws if K1type is not an enum, and duplicate enum values simply reassign
    ' the same entry.
    For Each e As Object In System.Enum.GetValues(GetType(K1type))
      Item(e) = New MonthArrayDictionary(Of K2type)(False)
    Next
  End Sub

  Public Function AddOther(ByVal other As MonthArrayDictionary2Key(Of K1type, K2type)) As MonthArrayDictionary2Key(Of K1type, K2type)
    For Each k1 As K1type In other.Keys
      ' Both instances are pre-filled from the same enum, so every key of other is already present
      ' here.
      Item(k1).AddOther(other(k1))
    Next
    Return Me
  End Function

  Public Function TotalAcrossKey1() As MonthArrayDictionary(Of K2type)
    Dim ret As New MonthArrayDictionary(Of K2type)(False)
    For Each k1 As K1type In Keys
      ret.AddOther(Item((k1)))
    Next
    Return ret
  End Function

  Public Overrides Function ToString() As String
    Dim ret As New StringBuilder
    For Each k1 As K1type In Keys
      ret.AppendLine()
      ret.AppendFormat("Key1: {0}", k1)
      ret.AppendLine()
      ret.Append(Item(k1).ToString)
    Next
    Return ret.ToString
  End Function
End Class
