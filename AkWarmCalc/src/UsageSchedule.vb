' Names a set of seasons and turns them into monthly typical-week fractions of high-use time.
' Dated seasons add their fraction weighted by how much of each month they cover, and the first
' season marked as covering all remaining dates fills whatever coverage is left. The result is
' cached and rebuilt lazily after the season list is replaced or changes, and the monthly high-use
' and low-use hour totals derive from it. Changes to the name or the seasons raise
' ValidateSchedule. The whole schedule round-trips through XML text for comparison and for .usc
' files.
Imports System.ComponentModel
Imports System.IO
Imports DataAttributes

<Serializable()> Public Class UsageSchedule
#Region "Constructors"
    Sub New()
    End Sub
#End Region
#Region "Properties"
    Public Event ValidateSchedule(ByVal IsValid As Boolean)
    ''' <summary>
    ''' Reports valid only when the name is non-empty and no two dated seasons overlap. And does not
    ''' short-circuit, so the overlap check runs even when the name is empty.
    ''' </summary>
    Private Sub RaiseValidateEvent()
        If Name <> "" And Not HasOverlappingSeasons() Then
            RaiseEvent ValidateSchedule(True)
        Else
            RaiseEvent ValidateSchedule(False)
        End If
    End Sub
    Private _Name As String = ""
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
            RaiseValidateEvent()    'Validate the schedule if the name is entered.
        End Set
    End Property
    Private WithEvents _UsageSeasons As New BindingList(Of UsageSeason)
    Public Property UsageSeasons As BindingList(Of UsageSeason)
        Get
            Return _UsageSeasons
        End Get
        Set(value As BindingList(Of UsageSeason))
            _UsageSeasons = value
            _NeedsCacheUpdate = True
            RaiseValidateEvent()
        End Set
    End Property
    ''' <summary>
    ''' Checks every pair of seasons not marked Is_AllRemainingDates with an inclusive range test,
    ''' so a season ending on 31 March and one starting on 31 March overlap and return True.
    ''' Remaining-dates seasons are never compared, and each pair is tested in both orders.
    ''' </summary>
    Public Function HasOverlappingSeasons() As Boolean
        Dim NonYearlongSeasons = From x In UsageSeasons Where Not x.Is_AllRemainingDates
        For Each CheckSeason In NonYearlongSeasons
            Dim CheckSeasonOverlaps = From x In UsageSeasons Where Not x.Is_AllRemainingDates And Not x Is CheckSeason
            For Each OtherSeason In CheckSeasonOverlaps
                If OtherSeason.StartDate <= CheckSeason.EndDate And OtherSeason.EndDate >= CheckSeason.StartDate Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function


    <Xml.Serialization.XmlIgnore()>
    Public ReadOnly Property MonthArrayOfTypicalWeekPctHighUse As MonthArrayOfTypicalWeek
        Get
            ' Rebuilds the cache first if the seasons changed, then returns a clone so callers
            ' cannot alter the cached array.
            If _NeedsCacheUpdate Then UpdateCachedValues()
            Return _MonthArrayOfTypicalWeekPctHighUse.Clone
        End Get
    End Property
    ''' <summary>MonthArray of hours that are in the high-use category during each month.</summary>
    ''' <returns>Monthly hours that are in the high-use category.</returns>
    <Xml.Serialization.XmlIgnore()>
    Public ReadOnly Property MonthlyHighUseHours As MonthArray
        Get
            ' Averages each month's typical week to one fraction and multiplies it by that month's
            ' hours, so an average of 0.25 over 720 hours gives 180 high-use hours. Index 0 is
            ' processed the same way as months 1 to 12.
            Dim result = MonthArrayOfTypicalWeekPctHighUse.AverageToMonthArray
            For i As Short = 0 To 12
                result(i) *= MonthArray.HoursInMonth(i)
            Next
            Return result
        End Get
    End Property
    ''' <summary>MonthArray of hours that are in the low-use category during each month.</summary>
    ''' <returns>Monthly hours that are in the low-use category.</returns>
    <Xml.Serialization.XmlIgnore()>
    Public ReadOnly Property MonthlyLowUseHours As MonthArray
        Get
            Dim result = MonthArrayOfTypicalWeekPctHighUse.AverageToMonthArray
            For i As Short = 0 To 12
                ' Low-use hours are the complement: with 0.25 high use and 720 hours, (1 - 0.25) ×
                ' 720 = 540.
                result(i) = (1.0 - result(i)) * MonthArray.HoursInMonth(i)
            Next
            Return result
        End Get
    End Property
#End Region
#Region "Methods"
    ''' <summary>
    ''' True when the seasons have changed since the cache was last built. It starts True, so the
    ''' first read computes the cache.
    ''' </summary>
    Private _NeedsCacheUpdate As Boolean = True
    Private _MonthArrayOfTypicalWeekPctHighUse As New MonthArrayOfTypicalWeek()
    Private _MonthlyHighUseHours As New MonthArray(True)
    Private _MonthlyLowUseHours As New MonthArray(True)

    ''' <summary>Update the _MonthArrayOfTypicalWeekPctHighUse to account for all of the UsageSeasons.</summary>
    Private Sub UpdateCachedValues()
        ' Clears the cache, because the loops below only add to it.
        _MonthArrayOfTypicalWeekPctHighUse.SetAllValues(0.0)
        Dim SeasonsCoverage As New MonthArray(True)
        ' Each dated season contributes its hourly high-use fraction times the fraction of each
        ' month it covers. Its coverage is summed for the remaining-dates step.
        For Each S In From x In UsageSeasons Where Not x.Is_AllRemainingDates
            Dim MonthArrayOfSeasonCoverage = S.MonthlyFractionsCovered
            SeasonsCoverage.AddArray(MonthArrayOfSeasonCoverage)
            Dim TypicalWeekOfFractionHighUse = S.FractionHighUse
            For M As Integer = 1 To 12
                For D As Integer = 0 To 6
                    For H As Integer = 0 To 23
                        _MonthArrayOfTypicalWeekPctHighUse(M)(D, H) += TypicalWeekOfFractionHighUse(D, H) * MonthArrayOfSeasonCoverage(M)
                    Next
                Next
            Next
        Next
        Try
            Dim AllRemaining = From x In UsageSeasons Where x.Is_AllRemainingDates
            ' Only the first remaining-dates season is used, and it fills the uncovered part of
            ' each month. For example, a dated season covering 0.5 of a month with fraction 1.0 at
            ' some hour, plus a remaining season at 0.2, gives 0.5 × 1.0 + 0.5 × 0.2 = 0.6 for
            ' that hour.
            If AllRemaining.Count > 0 Then
                Dim RemainingTypicalWeek = AllRemaining.First.FractionHighUse
                For M As Integer = 1 To 12
                    For D As Integer = 0 To 6
                        For H As Integer = 0 To 23
                            _MonthArrayOfTypicalWeekPctHighUse(M)(D, H) += RemainingTypicalWeek(D, H) * (1.0 - SeasonsCoverage(M))
                        Next
                    Next
                Next
            End If
        Catch ex As InvalidOperationException
        End Try
        ' Cleared last, so if an uncaught exception leaves the rebuild unfinished, the next read
        ' tries again.
        _NeedsCacheUpdate = False
    End Sub
#End Region

#Region " Serialization Methods "
    ''' <summary>
    ''' Produces the schedule as XML. Only the name and seasons are public read-write properties,
    ''' and the cache properties are ignored, so the text reflects just those two.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ser As New System.Xml.Serialization.XmlSerializer(Me.GetType)
        Dim wrtr As New StringWriter
        ser.Serialize(wrtr, Me)
        Return wrtr.ToString
    End Function
    ''' <summary>
    ''' Compares XML text, so two schedules match when their names and every serialized season
    ''' detail match.
    ''' </summary>
    Public Function IsIdenticalTo(OtherSchedule As UsageSchedule) As Boolean
        Return ToString() = OtherSchedule.ToString
    End Function
    Public Sub SaveToFile(ByVal FileName As String)
        Try
            ' Overwrites any existing file and writes UTF-16 text.
            Dim writer As New StreamWriter(FileName, False, System.Text.Encoding.Unicode)
            writer.Write(ToString())
            writer.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Reads a file written by SaveToFile into a new schedule. Finally closes the stream on success
    ''' or failure, and exceptions still reach the caller.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal FileName As String) As UsageSchedule
        Dim reader As FileStream = Nothing
        Try
            Dim ser As New System.Xml.Serialization.XmlSerializer(GetType(UsageSchedule))
            reader = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            Return ser.Deserialize(reader)
        Catch ex As Exception
            Throw ex
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
        End Try
    End Function
    Public Shared Function DefaultFileExtension() As String
        Return ".usc"
    End Function
#End Region

    ''' <summary>
    ''' Any add, remove or item change in the season list marks the cache stale and revalidates.
    ''' WithEvents moves this handler to any replacement list assigned through UsageSeasons.
    ''' </summary>
    Private Sub _UsageSeasons_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles _UsageSeasons.ListChanged
        _NeedsCacheUpdate = True
        RaiseValidateEvent()
    End Sub
End Class

''' <summary>
''' Bindable list of schedules, so bound controls see additions and removals.
''' </summary>
<Serializable()> Public Class UsageSchedulesList
    Inherits BindingList(Of UsageSchedule)
    Public Sub New()
    End Sub
    Public Sub LoadDefaults()
        MsgBox("UsageSchedulesList.LoadDefaults: Not yet implemented.")
    End Sub
End Class
