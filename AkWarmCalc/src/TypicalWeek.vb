''' <summary>Represents an array of 12 monthly 7 by 24 typical weeks.</summary>
<Serializable()>
Public Class MonthArrayOfTypicalWeek
    ''' <summary>The 13 months.</summary>
    Private _Months(12) As TypicalWeek
    ''' <summary>
    ''' Taken from MonthArray once, when this type is first initialised, so both types share the
    ''' same month tables.
    ''' </summary>
    Public Shared HoursInMonth() As Double = MonthArray.HoursInMonth
    Public Shared MonthAbbrev() As String = MonthArray.MonthAbbrev

    ''' <summary>
    ''' Fills all 13 slots, including slot 0, with empty weeks so that no indexer or bulk operation
    ''' meets a Nothing entry.
    ''' </summary>
    Public Sub New()
        For i As Integer = 0 To _Months.Length - 1
            _Months(i) = New TypicalWeek()
        Next
    End Sub

    ''' <summary>
    ''' Deep copy: each week is cloned through the default indexer, so changing the copy never
    ''' touches the source's weeks.
    ''' </summary>
    Private Sub New(ByVal copyFrom As MonthArrayOfTypicalWeek)
        For i As Integer = 0 To _Months.Length - 1
            _Months(i) = copyFrom(i).Clone()
        Next
    End Sub

    Public Function Clone() As MonthArrayOfTypicalWeek
        Return New MonthArrayOfTypicalWeek(Me)
    End Function

    ''' <summary>
    ''' Like the other bulk operations below, this changes every slot (0 through 12) in place and
    ''' returns Me so calls can be chained, e.g. x.Clone().MultiplyScalar(2).AddScalar(1).
    ''' </summary>
    Public Function SetAllValues(ByVal x As Single) As MonthArrayOfTypicalWeek
        For Each m As TypicalWeek In _Months
            m.SetAllValues(x)
        Next

        Return Me

    End Function

    ''' <summary>
    ''' Adds hour by hour, in place, slot by slot; other must hold at least as many months as this
    ''' object, or the index into other.Months fails.
    ''' </summary>
    Public Function Add(ByVal other As MonthArrayOfTypicalWeek) As MonthArrayOfTypicalWeek
        For i As Integer = 0 To _Months.Length - 1
            _Months(i).Add(other.Months(i))
        Next

        Return Me
    End Function

    ''' <summary>
    ''' Months 1 to 12 each get the mean of their 168 hourly values; slot 0 of this object is
    ''' ignored.
    ''' </summary>
    Public Function AverageToMonthArray() As MonthArray
        Dim ret As New MonthArray(True)

        For theMonth As Short = 1 To 12
            ret(theMonth) = Me(theMonth).Average
        Next

        ' AverageHourly is called only after entries 1 to 12 are filled, so whatever it reads from
        ' ret already sees the monthly averages.
        ret(0) = ret.AverageHourly()

        Return ret
    End Function
    ''' <summary>
    ''' Each month's entry is its single highest hour, and slot 0 is filled from ret after entries 1
    ''' to 12 are set.
    ''' </summary>
    Public Function MaxToMonthArray() As MonthArray
        Dim ret As New MonthArray(True)

        For theMonth As Short = 1 To 12
            ret(theMonth) = Me(theMonth).Max
        Next

        ret(0) = ret.Max()

        Return ret
    End Function

    Public Function AddScalar(ByVal scalar As Single) As MonthArrayOfTypicalWeek
        For Each m As TypicalWeek In _Months
            m.AddScalar(scalar)
        Next

        Return Me

    End Function
    Public Function MultiplyScalar(ByVal scalar As Single) As MonthArrayOfTypicalWeek
        For Each m As TypicalWeek In _Months
            m.MultiplyScalar(scalar)
        Next

        Return Me

    End Function
    ''' <summary>
    ''' Applies (1 - v) * scalar to every hour of every slot; see the TypicalWeek method for a
    ''' worked value.
    ''' </summary>
    Public Function MultiplyOneMinusValuesByScalar(ByVal scalar As Single) As MonthArrayOfTypicalWeek

        For Each m As TypicalWeek In _Months
            m.MultiplyOneMinusValuesByScalar(scalar)
        Next

        Return Me

    End Function
    Public Function LinearTransform(ByVal multiplyBy As Single, ByVal thenAdd As Single) As MonthArrayOfTypicalWeek
        For Each m As TypicalWeek In _Months
            m.LinearTransform(multiplyBy, thenAdd)
        Next

        Return Me

    End Function


    ''' <summary>
    ''' Returns the live array, and the setter swaps it without a length check; the 1-to-12 loops
    ''' and the copy constructor assume at least 13 entries.
    ''' </summary>
    Public Property Months() As TypicalWeek()
        Get
            Return _Months
        End Get
        Set(ByVal value As TypicalWeek())
            _Months = value
        End Set
    End Property

    ''' <summary>
    ''' Index 0 is a valid slot alongside months 1 to 12, and setting a slot stores the given week
    ''' itself, not a copy.
    ''' </summary>
    Default Public Property Month(ByVal theMonth As Integer) As TypicalWeek
        Get
            Return _Months(theMonth)
        End Get
        Set(ByVal value As TypicalWeek)
            _Months(theMonth) = value
        End Set
    End Property

    ''' <summary>
    ''' Lists months 1 to 12 with each week's per-day summary; slot 0 is left out.
    ''' </summary>
    Public ReadOnly Property Debug() As String
        Get
            Dim retVal As New System.Text.StringBuilder()

            For month As Integer = 1 To 12
                retVal.AppendFormat("Month: {0}" & vbCrLf, month)
                retVal.Append(Me(month).Debug)
            Next

            Return retVal.ToString()
        End Get
    End Property
    Public ReadOnly Property DebugShort() As String
        Get
            Dim retVal As New System.Text.StringBuilder()

            For month As Integer = 1 To 12
                ' No separator is added between months, so each entry ends only with the line
                ' break that TypicalWeek.DebugShort appends.
                retVal.AppendFormat("Month {0}: {1}", month, Me(month).DebugShort)
            Next

            Return retVal.ToString()
        End Get
    End Property
End Class


''' <summary>
'''  Represent 7 days x 24 hours of energy use.
''' </summary>
<Serializable()>
Public Class TypicalWeek

    ''' <summary>
    ''' Inclusive upper bounds: days 0 to 6 and hours 0 to 23 give 7 x 24 = 168 cells.
    ''' </summary>
    Private Const DAY_MAX As Integer = 6
    Private Const HR_MAX As Integer = 23

    Private _Values(DAY_MAX, HR_MAX) As Single
    ''' <summary>
    ''' Hands out the internal array itself, so writes through it change this week directly.
    ''' </summary>
    Public ReadOnly Property Values() As Single(,)
        Get
            Return _Values
        End Get
    End Property

    Default Public Property Value(ByVal theDay As Integer, ByVal theHour As Integer) As Single
        Get
            Return _Values(theDay, theHour)
        End Get
        Set(ByVal value As Single)
            _Values(theDay, theHour) = value
        End Set
    End Property

    Public Sub New()

    End Sub

    Private Sub New(ByVal copyFrom As TypicalWeek)
        ' Array.Clone copies the Single values, which are value types, so the new week is fully
        ' independent.
        _Values = DirectCast(copyFrom.Values.Clone(), Single(,))
    End Sub

    Public Function Clone() As TypicalWeek
        Return New TypicalWeek(Me)
    End Function

    Public Function Add(ByVal OtherValues As TypicalWeek) As TypicalWeek
        For day As Integer = 0 To DAY_MAX
            For hr As Integer = 0 To HR_MAX
                _Values(day, hr) += OtherValues(day, hr)
            Next
        Next

        Return Me
    End Function

    Public Function Clear() As TypicalWeek
        ' Zeroes all 168 cells in one call.
        Array.Clear(_Values, 0, _Values.Length)
        Return Me
    End Function

    Public Function SetAllValues(ByVal x As Single) As TypicalWeek
        For day As Integer = 0 To DAY_MAX
            For hr As Integer = 0 To HR_MAX
                _Values(day, hr) = x
            Next
        Next

        Return Me
    End Function

    Public Function AddScalar(ByVal scalar As Single) As TypicalWeek
        For day As Integer = 0 To DAY_MAX
            For hr As Integer = 0 To HR_MAX
                _Values(day, hr) += scalar
            Next
        Next

        Return Me
    End Function
    Public Function MultiplyScalar(ByVal scalar As Single) As TypicalWeek
        For day As Integer = 0 To DAY_MAX
            For hr As Integer = 0 To HR_MAX
                _Values(day, hr) *= scalar
            Next
        Next

        Return Me
    End Function
    Public Function MultiplyOneMinusValuesByScalar(ByVal scalar As Single) As TypicalWeek
        For day As Integer = 0 To DAY_MAX
            For hr As Integer = 0 To HR_MAX
                ' Each hour becomes (1 - v) * scalar, e.g. v = 0.25 with scalar 4 gives 3.
                _Values(day, hr) = ((1 - _Values(day, hr)) * scalar)
            Next
        Next

        Return Me
    End Function
    Public Function LinearTransform(ByVal multiplyBy As Single, ByVal thenAdd As Single) As TypicalWeek
        For day As Integer = 0 To DAY_MAX
            For hr As Integer = 0 To HR_MAX
                ' Multiply first, then add: v = 2 with multiplyBy 3 and thenAdd 1 gives 7.
                _Values(day, hr) = (_Values(day, hr) * multiplyBy) + thenAdd
            Next
        Next

        Return Me
    End Function



    Public Function SetMinimum(ByVal minimumValue As Single) As TypicalWeek
        For day As Integer = 0 To DAY_MAX
            For hr As Integer = 0 To HR_MAX
                ' Raises values below the floor, e.g. -1 with a minimum of 0 becomes 0; a NaN
                ' fails the comparison and stays NaN.
                If (_Values(day, hr) < minimumValue) Then
                    _Values(day, hr) = minimumValue
                End If
            Next
        Next

        Return Me
    End Function

    Public ReadOnly Property Sum() As Single
        Get
            ' Totals are kept in Single and added in day-then-hour order.
            Dim retVal As Single = 0
            For day As Integer = 0 To DAY_MAX
                For hr As Integer = 0 To HR_MAX
                    retVal += _Values(day, hr)
                Next
            Next

            Return retVal
        End Get
    End Property

    Public ReadOnly Property Average() As Single
        Get
            ' Divides by all 168 cells, so hours that are zero still lower the mean.
            Return Me.Sum / _Values.Length
        End Get
    End Property
    Public ReadOnly Property Max() As Single
        Get
            ' Starting from Single.MinValue means any real value replaces it, including a week
            ' that is all negative.
            Dim retVal As Single = Single.MinValue
            For Each val As Single In _Values
                If (val > retVal) Then
                    retVal = val
                End If
            Next
            Return retVal
        End Get
    End Property

    Public ReadOnly Property SortedValues() As Single()
        Get
            ' For Each walks the 2-D array in row-major order (day 0 hours 0 to 23, then day 1,
            ' and so on), which fills exactly these 168 slots before the ascending sort.
            Dim retVal(167) As Single
            Dim i As Integer = 0
            For Each val As Single In _Values
                retVal(i) = val
                i += 1
            Next

            Array.Sort(retVal)

            Return retVal
        End Get
    End Property

    ''' <summary>Returns an array, sorted by ascending load, of the indices to this.Values().
    ''' Note: Day index is integer division by 24, hour index is mod 24.  J = 24D + H.</summary>
    Public ReadOnly Property SortedIndices() As Integer(,)
        Get
            Dim tbSort(167) As Single
            Dim indices(UBound(tbSort)) As Integer
            Dim retVal(UBound(tbSort), 1) As Integer

            Dim i As Integer = 0
            ' Row-major enumeration makes i equal to 24 * day + hour, the flat index that is
            ' decoded below.
            For Each f As Single In _Values
                tbSort(i) = f
                indices(i) = i
                i += 1
            Next

            ' Sorts the loads and reorders the matching flat indices in step; Array.Sort is not
            ' stable, so the order of equal loads is not fixed.
            Array.Sort(tbSort, indices)

            For i = 0 To UBound(indices)
                ' Integer division and Mod recover day and hour, e.g. flat index 50 gives day 2,
                ' hour 2; column 0 holds the day and column 1 the hour.
                retVal(i, 0) = indices(i) \ 24
                retVal(i, 1) = indices(i) Mod 24
            Next

            Return retVal
        End Get
    End Property

    Public Sub DebugPrintValues()
        For day As Integer = 0 To DAY_MAX
            System.Diagnostics.Debug.Print("")
            System.Diagnostics.Debug.Print("Day: " & day.ToString())
            For hr As Integer = 0 To HR_MAX
                System.Diagnostics.Debug.Print(hr.ToString() & ": " & _Values(day, hr).ToString())
            Next
        Next
    End Sub

    ''' <summary>
    ''' Has no As clause, so it returns Object; each line holds one day's mean, minimum and maximum
    ''' over its 24 hours.
    ''' </summary>
    Public ReadOnly Property Debug()
        Get
            Dim sb As New System.Text.StringBuilder()

            For day As Integer = 0 To DAY_MAX
                Dim avg As Single = 0
                Dim min As Single = Single.MaxValue
                Dim max As Single = Single.MinValue
                Dim val As Single
                For hr As Integer = 0 To HR_MAX
                    val = _Values(day, hr)
                    avg += val
                    min = Math.Min(min, val)
                    max = Math.Max(max, val)
                Next
                ' Divides by HR_MAX + 1, which is 24 hours per day.
                avg = CType((avg / (HR_MAX + 1)), Single)

                sb.AppendFormat("Day {0}: {1:0.000}, {2:0.000}, {3:0.000}" & vbCrLf, day, avg, min, max)
            Next

            Return sb.ToString()
        End Get
    End Property
    ''' <summary>
    ''' Gives one line with the mean, minimum and maximum over the whole week, ending in vbCrLf.
    ''' </summary>
    Public ReadOnly Property DebugShort()
        Get
            Dim sb As New System.Text.StringBuilder()

            Dim avg As Single = 0
            Dim min As Single = Single.MaxValue
            Dim max As Single = Single.MinValue
            Dim val As Single
            For day As Integer = 0 To DAY_MAX
                For hr As Integer = 0 To HR_MAX
                    val = _Values(day, hr)
                    avg += val
                    min = Math.Min(min, val)
                    max = Math.Max(max, val)
                Next
            Next
            ' Divides by (6 + 1) * (23 + 1) = 168, the same cell count that Average uses.
            avg = CType((avg / ((DAY_MAX + 1) * (HR_MAX + 1))), Single)
            sb.AppendFormat("{0:0.000}, {1:0.000}, {2:0.000}" & vbCrLf, avg, min, max)

            Return sb.ToString()
        End Get
    End Property

End Class
