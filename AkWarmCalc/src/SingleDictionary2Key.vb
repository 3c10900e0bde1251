''' <summary>
''' Stores a two-level table of Single values, keyed first by K1type and then by K2type. The
''' constructors create one inner SingleDictionary for every member of K1type, so any outer lookup
''' finds a table. K1type must be an enum, because both constructors and SetAllValues loop over
''' [Enum].GetValues.
''' </summary>
<Serializable>
Public Class SingleDictionary2Key(Of K1type, K2type)
    Inherits Dictionary(Of K1type, SingleDictionary(Of K2type))

    ''' <summary>
    ''' Deserialization constructor: entries are restored from the stream, not refilled from the
    ''' enum.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Sub New()
        Dim aKey As K1type
        For Each aKey In [Enum].GetValues(GetType(K1type))
            Me(aKey) = New SingleDictionary(Of K2type)
        Next
    End Sub

    Public Sub New(initValue As Single)
        Dim aKey As K1type
        For Each aKey In [Enum].GetValues(GetType(K1type))
            ' Each inner table is built with the same initValue.
            Me(aKey) = New SingleDictionary(Of K2type)(initValue)
        Next
    End Sub

    Public Overrides Function ToString() As String
        Dim sb As New Text.StringBuilder
        For Each aKey1 As K1type In Keys
            sb.AppendLine()
            sb.AppendFormat("Key1: {0}", aKey1)
            sb.AppendLine()
            sb.Append(CObj(Me(aKey1)))
        Next
        Return sb.ToString
    End Function

    Public Sub SetAllValues(ByVal val As Single)
        Dim aKey As K1type
        For Each aKey In [Enum].GetValues(GetType(K1type))
            Me(aKey).SetAllValues(val)
        Next
    End Sub
End Class
