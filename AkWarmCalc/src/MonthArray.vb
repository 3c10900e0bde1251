''' <summary>
''' Holds thirteen doubles per quantity: index 0 for an annual value and 1 to 12 for the months. Its
''' arithmetic works in place and returns the same instance, so calls can be chained.
''' MonthArrayDictionary keeps one such array per key, filled for every value of an enum key type
''' unless created sparse, and sums them element by element. Totals read months 1 to 12 only, and
''' hourly totals weight each month by its hours.
''' </summary>
<Serializable()>
Public Class MonthArray
    Inherits List(Of Double) 'so really I want a dictionary so another object that uses this does not need to adhere to my rules.

    ''' <summary>
    ''' Hours per period with the same indexing. Index 0 is 365.25 × 24 = 8766, and the twelve
    ''' months, with February at 28.25 days (678 hours), add up to the same 8766.
    ''' </summary>
    Public Shared HoursInMonth() As Double = _
      New Double() {365.25 * 24, 31 * 24, 28.25 * 24, 31 * 24, 30 * 24, _
        31 * 24, 30 * 24, 31 * 24, 31 * 24, 30 * 24, 31 * 24, 30 * 24, 31 * 24}

    Public Shared MonthAbbrev() As String = _
        New String() {"Annual", "Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}

    ''' <summary>
    ''' Creates an empty list. The arithmetic loops then do nothing, but Total, TotalHourly and
    ''' ToString index up to 12 and throw until thirteen values exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The argument is ignored; this overload always starts with thirteen zeros.
    ''' </summary>
    Public Sub New(Initialize As Boolean)
        MyBase.New(Array.CreateInstance(GetType(Double), 13))
    End Sub

    Public Function Clone() As MonthArray
        Dim copy As New MonthArray
        copy.AddRange(Me)
        Return copy
    End Function

    Public Function SetAllValues(val As Double) As MonthArray
        For i = 0 To Me.Count - 1
            Me(i) = val
        Next
        Return Me
    End Function

    Public Function MultiplyScalar(scalar As Double) As MonthArray
        For i = 0 To Me.Count - 1
            Me(i) *= scalar
        Next
        Return Me
    End Function

    Public Function AddScalar(scalar As Double) As MonthArray
        For i = 0 To Me.Count - 1
            Me(i) += scalar
        Next
        Return Me
    End Function

    ''' <summary>
    ''' arr must have at least as many entries as this array; the same holds for SubtractArray and
    ''' MultiplyArray.
    ''' </summary>
    Public Function AddArray(arr As MonthArray) As MonthArray
        For i = 0 To Me.Count - 1
            Me(i) += arr(i)
        Next
        Return Me
    End Function
    Public Function SubtractArray(arr As MonthArray) As MonthArray
        For i = 0 To Me.Count - 1
            Me(i) -= arr(i)
        Next
        Return Me
    End Function
    Public Function MultiplyArray(arr As MonthArray) As MonthArray
        For i = 0 To Me.Count - 1
            Me(i) *= arr(i)
        Next
        Return Me
    End Function

    Public Function SetFloor(floor As Double) As MonthArray
        For i = 0 To Me.Count - 1
            If Me(i) < floor Then
                Me(i) = floor
            End If
        Next
        Return Me
    End Function

    Public Overrides Function ToString() As String
        Dim sb As New Text.StringBuilder
        For i As Integer = 0 To 12
            sb.AppendFormat("{0}: {1}" & vbCrLf, i, Me(i))
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Sums months 1 to 12 and ignores the annual slot at index 0.
    ''' </summary>
    Public Function Total() As Double
        Dim sum As Double = 0
        For i = 1 To 12
            sum += Me(i)
        Next
        Return sum
    End Function

    Public Function MultiplyByHoursInMonth() As MonthArray
        For i = 0 To Me.Count - 1
            Me(i) *= HoursInMonth(i)
        Next
        Return Me
    End Function

    Public Function TotalHourly() As Double
        Dim total As Double = 0
        For i = 1 To 12
            total += Me(i) * HoursInMonth(i)
        Next
        Return total
    End Function

    ''' <summary>
    ''' Hour-weighted monthly mean: if every month holds 2, TotalHourly is 2 × 8766 and the result
    ''' is 2.
    ''' </summary>
    Public Function AverageHourly() As Double
        Return TotalHourly() / HoursInMonth(0)
    End Function

    ''' <summary>
    ''' Takes the larger value month by month. It then sets index 0 to the hour-weighted average of
    ''' those maxima, not to the larger of the two annual values.
    ''' </summary>
    Public Shared Function Max(MonthArray1 As MonthArray, MonthArray2 As MonthArray) As MonthArray
        Dim result As MonthArray = New MonthArray(True)
        For m As Int16 = 1 To 12
            result(m) = Math.Max(MonthArray1(m), MonthArray2(m))
        Next
        result(0) = result.AverageHourly
        Return result
    End Function

    Public ReadOnly Property Debug() As String 'ToString casues redraws in views to take longer.
        Get
            Return ToString()
        End Get
    End Property

End Class

<Serializable()>
Public Class MonthArrayDictionary(Of KeyType)
    Inherits Dictionary(Of KeyType, MonthArray)

    ''' <summary>
    ''' Used by the dictionary's binary deserialization to rebuild its contents.
    ''' </summary>
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, _
                      context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Unless sparse, adds a zeroed array for every value of KeyType, which must then be an Enum
    ''' type or GetValues throws ArgumentException.
    ''' </summary>
    Public Sub New(Optional sparse As Boolean = False)
        If Not sparse Then
            For Each k In [Enum].GetValues(GetType(KeyType))
                Me(k) = New MonthArray(True)
            Next
        End If
    End Sub

    Public Overrides Function ToString() As String
        Dim sb As New Text.StringBuilder
        For Each k In Me.Keys
            sb.AppendFormat("Key: {0}" & vbCrLf, k)
            sb.Append(Me(k).ToString + vbCrLf)
        Next
        Return sb.ToString
    End Function

    Public Sub SetAllValues(val As Double)
        For Each k In Me.Keys
            Me(k).SetAllValues(val)
        Next
    End Sub

    Public Function AddOther(other As MonthArrayDictionary(Of KeyType)) As MonthArrayDictionary(Of KeyType)
        For Each k In other.Keys
            ' Keys present only in other are first added as zeroed arrays, so the result covers
            ' the union of both key sets.
            If Not (Me.ContainsKey(k)) Then Me(k) = New MonthArray(True)
            Me(k).AddArray(other(k))
        Next
        Return Me
    End Function

    ''' <summary>
    ''' Adds all arrays element by element, index 0 included, into a new array; an empty dictionary
    ''' gives thirteen zeros.
    ''' </summary>
    Public Function Total() As MonthArray
        Dim sum As New MonthArray(True)
        For Each k In Me.Keys
            sum.AddArray(Me(k))
        Next
        Return sum
    End Function

    Public Function TotalHourly() As Double
        Return Total().TotalHourly
    End Function

    Public ReadOnly Property Debug() As String 'ToString casues redraws in views to take longer.
        Get
            Return ToString()
        End Get
    End Property
End Class
