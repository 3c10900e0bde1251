''' <summary>
''' Season consisting of dates and usage information used when modifying occupant estimated loads.
''' </summary>
<Serializable()> _
Public Class UsageSeason
    Implements ComponentModel.INotifyPropertyChanged
    Public Event PropertyChanged As ComponentModel.PropertyChangedEventHandler Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Private Sub NotifyPropertyChanged(ByVal info As [String])
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(info))
    End Sub

    Private _Name As String = ""
    ''' <summary>
    ''' Name that should be associated with the season.  For instance: "Winter" 
    ''' </summary>
    ''' <value>Name or label to be associated with the season</value>
    ''' <remarks>Other values have been seen such as [All Other Dates] when reading pre-version 2.0.3.1 files.</remarks>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me._Name = value
        End Set
    End Property

    Private WithEvents _Days As New ComponentModel.BindingList(Of UsageDays)

    Public Property Days() As ComponentModel.BindingList(Of UsageDays)
        Get
            Return Me._Days
        End Get

        Set(ByVal Value As ComponentModel.BindingList(Of UsageDays))
            ' Because _Days is WithEvents, assigning it moves the AddingNew and ListChanged
            ' handlers to the new list, so entries added to a replacement list still get the
            ' unclaimed days.
            Me._Days = Value
            Me.NotifyPropertyChanged("Days")
        End Set
    End Property


    Private _Is_AllRemainingDates As Boolean = False
    ''' <summary>
    ''' States if all remaining dates should be used.
    ''' </summary>
    ''' <value>True if all remaining dates.  Only one season should use this property.</value>
    Public Property Is_AllRemainingDates() As Boolean
        Get
            Return Me._Is_AllRemainingDates
        End Get
        Set(ByVal value As Boolean)
            Me._Is_AllRemainingDates = value
            Me.NotifyPropertyChanged("Is_AllRemainingDates")
        End Set
    End Property

    ''' <summary>
    ''' The defaults cover the whole current year. A season for all remaining dates keeps them,
    ''' because its setters drop any new dates.
    ''' </summary>
    Private _StartDate As New DateTime(Now.Year, 1, 1)
    Private _EndDate As New DateTime(Now.Year, 12, 31)

    ''' <summary>
    ''' Moves a date into the clock's current year, keeping its month and day; 29 February becomes
    ''' 28 February when the current year is not a leap year. Results therefore depend on the year
    ''' the program runs in.
    ''' </summary>
    Private Function DateInCurrentYear(ByVal originalDate As DateTime) As DateTime
        If originalDate.Year = Now.Year Then
            Return originalDate
        Else
            'The following handles leap year settings.
            Return originalDate.AddYears(Now.Year - originalDate.Year)
        End If
    End Function

    ''' <summary>
    ''' Start date for the period covered by the season.
    ''' </summary>
    ''' <value>The date within the season.  The </value>
    ''' <remarks>Calculations use the date in the current year.  The value differs to allow for not having to always 
    ''' convert for calculations (all files from prior to 2.02 would have been incorrect).  
    ''' This allows the file creation date to reflect the correct 
    ''' date of the file creation which is.  This allows human readers to realize that the input values may be off
    ''' by a year.</remarks>
    Public Property StartDate() As DateTime
        Get
            ' Converted on read as well as on write, so a value stored in an earlier year still
            ' reads as a date in the current year.
            Return DateInCurrentYear(Me._StartDate)
        End Get
        Set(ByVal value As DateTime)
            ' A season flagged for all remaining dates ignores new dates without notice. Set the
            ' dates before setting the flag if they must be kept.
            If Not Me.Is_AllRemainingDates Then
                Me._StartDate = DateInCurrentYear(value)
                Me.NotifyPropertyChanged("StartDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' End date for the period covered by the season.
    ''' </summary>
    ''' <value>The date within the season.  The </value>
    ''' <remarks>Calculations use the date in the current year.  The value differs to allow for not having to always 
    ''' convert for calculations (all files from prior to 2.02 would have been incorrect).  
    ''' This allows the file creation date to reflect the correct 
    ''' date of the file creation which is.  This allows human readers to realize that the input values may be off
    ''' by a year.</remarks>
    Public Property EndDate() As DateTime
        Get
            Return DateInCurrentYear(Me._EndDate)
        End Get
        Set(ByVal value As DateTime)
            If Not Me.Is_AllRemainingDates Then
                Me._EndDate = DateInCurrentYear(value)
                Me.NotifyPropertyChanged("EndDate")
            End If
        End Set
    End Property

    Public Sub New()
        Me.New(False)
    End Sub

    ''' <summary>
    ''' Only True changes anything. Fields are set directly, so the date setters' guard is not
    ''' involved and the whole-year defaults stay.
    ''' </summary>
    Public Sub New(ByVal Handle_AllRemainingDates As Boolean)

        If Handle_AllRemainingDates Then
            Me._Is_AllRemainingDates = True
            Me._Name = "[AllRemainingDates]"
        End If

    End Sub

    ''' <summary>
    ''' Runs for AddNew: the new entry starts with the weekdays no other entry claims. The new
    ''' object is not in the list yet, so passing Nothing counts every existing entry.
    ''' </summary>
    Private Sub UsageSeason_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles _Days.AddingNew
        e.NewObject = New UsageDays
        DirectCast(e.NewObject, UsageDays).DaysOfWeek = Me.GetUnhandledDays(Nothing)

    End Sub

    ''' <summary>
    ''' Handles the display of which days of the week are still available.
    ''' </summary>
    Public Function GetUnhandledDays(ByVal IgnoringHandler As UsageDays) As Boolean()
        Dim Available(0 To 6) As Boolean
        For I As Integer = 0 To 6
            Available(I) = True
        Next

        For Each singleDay As UsageDays In From x As UsageDays In Me.Days Where Not x Is IgnoringHandler  'This handles how is setting the property change on Form PropertyGridUpdating.
            For Day As Integer = 0 To 6
                If singleDay.DaysOfWeek(Day) Then Available(Day) = False
            Next
        Next

        Return Available
    End Function

    Private Sub UsageSeason_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _
            _Days.ListChanged
        ' Only additions are handled. An item added with no day set, as through Add rather than
        ' AddNew, gets the unclaimed days. It claims nothing itself, so counting it by passing
        ' Nothing changes no flag.
        If Not (e.ListChangedType <> System.ComponentModel.ListChangedType.ItemAdded) Then
            If Not Me.Days.Item(e.NewIndex).DaysOfWeek.Contains(True) Then Me.Days.Item(e.NewIndex).DaysOfWeek = GetUnhandledDays(Nothing)
        End If
        ' Raised for every kind of list change, not only additions.
        Me.NotifyPropertyChanged("Days_ListChanged")

    End Sub

    ''' <returns>0th month holds the totals</returns>
    ''' <remarks>Considered to create a usage an handled list that represents how many days in each month the season covers 
    ''' and how many hours in each day the season covers</remarks>
    Public Function SeasonHoursByMonth() As MonthArray
        ' Month comparisons assume the start and end lie in one year with the start month not
        ' after the end month; otherwise every month gets 0.
        Dim OutArray As New MonthArray(True)
        OutArray.SetAllValues(0)

        For Month As Integer = 1 To 12
            If Me.StartDate.Month > Month Or Me.EndDate.Month < Month Then
                OutArray(Month) = 0
            ElseIf Me.StartDate.Month < Month And Me.EndDate.Month > Month Then
                OutArray(Month) = MonthArray.HoursInMonth(Month)
            ElseIf Me.StartDate.Month = Month And Me.EndDate.Month = Month Then
                OutArray(Month) = (Me.EndDate.Day - Me.StartDate.Day + 1) * 24
            ElseIf Me.StartDate.Month = Month Then
                ' From the start day to month end inclusive: starting on the 15th of a 720-hour
                ' (30-day) month gives (30 - 15 + 1) * 24 = 384 hours.
                OutArray(Month) = (MonthArray.HoursInMonth(Month) / 24 - Me.StartDate.Day + 1) * 24
            ElseIf Me.EndDate.Month = Month Then
                ' Up to and including the end day: ending on the 10th gives 240 hours.
                OutArray(Month) = Me.EndDate.Day * 24
            End If

        Next
        ' Element 0 is still 0 from SetAllValues, so it adds nothing to the total.
        OutArray(0) = OutArray.Sum
        Return OutArray
    End Function

    ''' <summary>
    ''' Fraction of each month's hours the season covers, 0 to 1, using the same month rules as
    ''' SeasonHoursByMonth. VB's / is floating-point division, so partial months are not truncated.
    ''' </summary>
    Public Function MonthlyFractionsCovered() As MonthArray
        Dim OutArray As New MonthArray(True)
        OutArray.SetAllValues(0)

        For Month As Integer = 1 To 12
            If Me.StartDate.Month > Month Or Me.EndDate.Month < Month Then
                OutArray.Item(Month) = 0
            ElseIf Me.StartDate.Month < Month And Me.EndDate.Month > Month Then
                OutArray.Item(Month) = 1
            ElseIf Me.StartDate.Month = Month And Me.EndDate.Month = Month Then
                OutArray.Item(Month) = (Me.EndDate.Day - Me.StartDate.Day + 1) * 24 / MonthArray.HoursInMonth(Month)
            ElseIf Me.StartDate.Month = Month Then
                ' Starting on the 11th of a 720-hour month gives 1 - 24 * 10 / 720 = 0.667.
                OutArray.Item(Month) = (1 - (24 * (Me.StartDate.Day - 1) / MonthArray.HoursInMonth(Month)))
            ElseIf Me.EndDate.Month = Month Then
                OutArray.Item(Month) = (Me.EndDate.Day * 24 / MonthArray.HoursInMonth(Month))
            End If

        Next
        OutArray.Item(0) = OutArray.AverageHourly
        Return OutArray
    End Function

    ''' <summary>
    ''' Gets a result with the typical week and the fraction belonging to high use.
    ''' </summary>
    ''' <returns>Typical week where 1 is all the time and 0 is none of the time.</returns>
    Public Function FractionHighUse() As TypicalWeek
        ' Weekdays claimed by no UsageDays keep whatever a new TypicalWeek holds.
        Dim OutTypicalWeek As New TypicalWeek

        For DayNumber As Integer = 0 To 6
            For Each singleDays As UsageDays In Me.Days
                If singleDays.DaysOfWeek(DayNumber) Then
                    For HourNumber As Integer = 0 To 23
                        ' Reset for each UsageDays claiming the day, so if two claim the same day
                        ' the later one in the list decides its hours.
                        OutTypicalWeek(DayNumber, HourNumber) = 0.0
                        For Each Highs As UsageHighTimes In singleDays.HighTimes
                            ' Overlap of the period with the hour [h, h + 1): a period 8.25 to 9.5
                            ' adds 0.75 to hour 8 and 0.5 to hour 9. Zero-length periods add
                            ' nothing.
                            If Not Highs.StartTime >= HourNumber + 1 And Not Highs.EndTime <= HourNumber Then
                                OutTypicalWeek(DayNumber, HourNumber) += Math.Min(Highs.EndTime, HourNumber + 1.0) - Math.Max(Highs.StartTime, HourNumber)
                            End If
                            ' Overlapping periods can add up past a full hour, so the fraction is
                            ' capped at 1.
                            If OutTypicalWeek(DayNumber, HourNumber) > 1 Then
                                OutTypicalWeek(DayNumber, HourNumber) = 1
                            End If
                        Next

                    Next
                End If
            Next

        Next
        Return OutTypicalWeek
    End Function

    Public Overrides Function ToString() As String
        ' The XML goes through the property getters, so dates appear in the current year.
        Dim Serializer As New Xml.Serialization.XmlSerializer(Me.GetType)
        Dim tempstream As New IO.StringWriter
        Serializer.Serialize(tempstream, Me)
        Return tempstream.ToString
    End Function


End Class
