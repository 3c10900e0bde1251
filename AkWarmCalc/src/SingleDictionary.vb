''' <summary>
''' A Dictionary of Single values keyed by an enum type, with helpers to sum it and to add, subtract
''' or multiply whole dictionaries key by key. Constructors that loop over [Enum].GetValues give a
''' dense dictionary with every enum value. The sparse and key/value-array constructors hold only
''' what is set, so SafeGet returns 0 and AddTo inserts for missing keys. A KeyType that is not an
''' enum makes those loops throw ArgumentException.
''' </summary>
<Serializable()> Public Class SingleDictionary(Of KeyType)
    Inherits Generic.Dictionary(Of KeyType, Single)

    ''' <summary>
    ''' Needed because the base Dictionary is ISerializable; runtime deserialization calls this
    ''' constructor.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' 0.0F is a Single, so this picks the initValue overload rather than the Boolean one, and
    ''' every key starts at 0.
    ''' </summary>
    Public Sub New()
        Me.New(0.0F)
    End Sub
    Public Sub New(ByVal sparse As Boolean)
        If Not sparse Then
            For Each key As KeyType In [Enum].GetValues(GetType(KeyType))
                Me(key) = 0
            Next
        End If
    End Sub

    Public Sub New(ByVal initValue As Single)
        For Each key As KeyType In [Enum].GetValues(GetType(KeyType))
            Me(key) = initValue
        Next
    End Sub

    Public Function KeyArray() As KeyType()
        Return [Enum].GetValues(GetType(KeyType))
    End Function

    ''' <summary>
    ''' Pairs keys and vals by index. A repeated key keeps its last value, and a vals array shorter
    ''' than keys throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub New(ByVal keys() As KeyType, ByVal vals() As Single)
        For i As Integer = 0 To keys.Length - 1
            Me(keys(i)) = vals(i)
        Next
    End Sub

    Public Overrides Function ToString() As String
        Dim sb As New Text.StringBuilder
        For Each k As KeyType In Keys
            sb.AppendFormat("{0}: {1}", k, Item(k))
            sb.AppendLine()
        Next
        Return sb.ToString
    End Function

    Public Function Sum() As Single
        Return Me.Sum(Function(it As KeyValuePair(Of KeyType, Single)) it.Value)
    End Function

    Public Function SafeGet(ByVal key As KeyType) As Single
        If ContainsKey(key) Then
            Return Me(key)
        Else
            Return 0.0
        End If
    End Function

    Public Sub AddTo(ByVal key As KeyType, ByVal value As Single)
        If ContainsKey(key) Then
            Me(key) += value
        Else
            Me(key) = value
        End If
    End Sub
    '   for a dictionary that has same same keys as this one,
    '   add the values from the passed dictionary into this one
    Public Sub AddDictionary(ByVal d As Generic.Dictionary(Of KeyType, Single))
        For Each k As KeyType In d.Keys
            Me.AddTo(k, d(k))
        Next
    End Sub
    ''' <summary>
    ''' Keys absent here are inserted negated; for example, an empty sparse dictionary minus {A: 2}
    ''' gives {A: -2}.
    ''' </summary>
    Public Sub SubtractDictionary(ByVal d As Generic.Dictionary(Of KeyType, Single))
        For Each k As KeyType In d.Keys
            Me.AddTo(k, -d(k))
        Next
    End Sub

    ''' <summary>
    ''' Covers only d's keys, and each must already be in this dictionary or the lookup throws
    ''' KeyNotFoundException. The result is built dense, so enum values missing from d come out as
    ''' 0.
    ''' </summary>
    Public Function Multiply(ByVal d As Generic.Dictionary(Of KeyType, Single)) As SingleDictionary(Of KeyType)
        Dim result As New SingleDictionary(Of KeyType)
        For Each key As KeyType In d.Keys
            result(key) = Me(key) * d(key)
        Next
        Return result
    End Function

    Public Sub SetAllValues(ByVal val As Single)
        For Each key As KeyType In [Enum].GetValues(GetType(KeyType))
            Me(key) = val
        Next
    End Sub

End Class
