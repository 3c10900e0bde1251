' Keeps a bindable list of meter readings, loaded from CSV and ordered by date, and turns the
' cumulative readings into per-month usage. InterpolateToMonthArrayDictionary keeps a running
' total at each non-estimated reading and fits a natural cubic spline to it against hours since
' January 1 of the first reading's year. Each month's usage is that curve's rise over the month,
' so Sort should run before interpolation.
Imports MathNet.Numerics.Interpolation
Imports MathNet.Numerics.Integration
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

<Serializable>
Public Class ActualUsageEntry
	Implements INotifyPropertyChanged

	''' <summary>
	''' Only ReadDate, UsageQuantity, IsEstimated and IsInvalid raise this event; DemandLevel, Cost
	''' and Notes change silently.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	Protected Sub RaisePropertyChangedEvent(ChangedPropertyName As String)
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(ChangedPropertyName))
	End Sub

	Dim _ReadDate As Date
	Public Property ReadDate As Date
		Get
			Return _ReadDate
		End Get
		Set(value As Date)
			_ReadDate = value
			RaisePropertyChangedEvent("ReadDate")
		End Set
	End Property

	Dim _UsageQuantity As Double
	Public Property UsageQuantity As Double
		Get
			Return _UsageQuantity
		End Get
		Set(value As Double)
			_UsageQuantity = value
			RaisePropertyChangedEvent("UsageQuantity")
		End Set
	End Property

	Dim _DemandLevel As Double?
	Public Property DemandLevel As Double?
		Get
			Return _DemandLevel
		End Get
		Set(value As Double?)
			_DemandLevel = value
		End Set
	End Property

	Dim _Cost As Double?
	Public Property Cost As Double?
		Get
			Return _Cost
		End Get
		Set(value As Double?)
			_Cost = value
		End Set
	End Property

	Dim _IsEstimated As Boolean = False
	Public Property IsEstimated As Boolean
		Get
			Return _IsEstimated
		End Get
		Set(value As Boolean)
			_IsEstimated = value
			RaisePropertyChangedEvent("IsEstimated")
		End Set
	End Property

	Dim _IsInvalid As Boolean = False
	Public Property IsInvalid As Boolean
		Get
			Return _IsInvalid
		End Get
		Set(value As Boolean)
			_IsInvalid = value
			RaisePropertyChangedEvent("IsInvalid")
		End Set
	End Property

	Dim _Notes As String = ""
	Public Property Notes As String
		Get
			Return _Notes
		End Get
		Set(value As String)
			_Notes = value
		End Set
	End Property
End Class

<Serializable>
Public Class ActualUsages
	Inherits BindingList(Of ActualUsageEntry)

	Public Sub Sort()
		' Sort entries by read date.
		Dim sortedList As List(Of ActualUsageEntry) = Me.Items.OrderBy(Function(x) x.ReadDate).ToList()
		Call Me.ClearItems()

		For Each entry As ActualUsageEntry In sortedList
			Call Me.Add(entry)
		Next
	End Sub

	''' <summary>
	''' Rows are appended to existing entries, and a malformed date or number throws and stops the
	''' load.
	''' </summary>
	Public Sub LoadEntriesFrom(Filepath As String)
		' Read a list of usage entries from a csv file

		Using inputReader As New TextFieldParser(Filepath)
			inputReader.TextFieldType = FieldType.Delimited
			inputReader.SetDelimiters(",")

			If Not inputReader.EndOfData Then inputReader.ReadLine() 'skip header

			While Not inputReader.EndOfData
				Dim fields As String() = inputReader.ReadFields()


				If fields.Length >= 2 Then
					Dim DateValue As Date = Date.Parse(fields(0))
					' Any reading whose hour is 0 is shifted, so 00:30 becomes 12:30.
					If DateValue.Hour = 0 Then DateValue = DateValue.AddHours(12) 'Set to noon if no time specified.
					Dim Value As Double = Double.Parse(fields(1))
					Dim newEntry As New ActualUsageEntry With {.ReadDate = DateValue, .UsageQuantity = Value}
					Call Me.Add(newEntry)
				Else
					Call Console.WriteLine("Ignoring line: " & String.Join(", ", fields))
				End If
			End While
		End Using

	End Sub

	''' <summary>
	''' Needs at least one entry, because the first entry sets the start year.
	''' </summary>
	Public Function InterpolateToMonthArrayDictionary() As MonthArrayDictionary(Of Integer)
		Dim yearlyArrayDict As New MonthArrayDictionary(Of Integer)(True)
		Dim InitialDate As Date = Me(0).ReadDate
		Dim yearStartDate As New Date(InitialDate.Year, 1, 1)

		Dim readDates As New List(Of Double)
		Dim readValues As New List(Of Double)
		Dim lastReadDate As Date = yearStartDate
		Dim netValue As Double = 0
		Dim extraValue As Double = 0

		For Each entry As ActualUsageEntry In Me
			' Estimates are held back and added into the next actual reading, so an estimate of 5
			' followed by an actual of 10 raises the total by 15; estimates after the last actual
			' are dropped.
			If entry.IsEstimated Then
				extraValue += entry.UsageQuantity
			Else
				readDates.Add((entry.ReadDate - yearStartDate).TotalHours)
				netValue += extraValue + entry.UsageQuantity
				readValues.Add(netValue)
				extraValue = 0
				lastReadDate = entry.ReadDate
			End If
		Next

		' The sorted variant assumes readDates ascend.
		Dim interpolation As CubicSpline = CubicSpline.InterpolateNaturalSorted(readDates.ToArray, readValues.ToArray)

		Dim startDate As Date = yearStartDate

		Do
			Dim endDate As Date = startDate.AddMonths(1)

			If Not yearlyArrayDict.Keys.Contains(startDate.Year) Then
				yearlyArrayDict.Add(startDate.Year, New MonthArray(True))
			End If

			' Months that start before the first reading keep their initial values; with a first
			' reading on March 15, January through March are skipped.
			If startDate >= Me.Items(0).ReadDate Then
				' The integral of the derivative equals the spline's rise across the month; a
				' negative rise is clamped to 0.
				yearlyArrayDict(startDate.Year)(startDate.Month) = Math.Max(DoubleExponentialTransformation.Integrate(Function(t) interpolation.Differentiate(t), (startDate - yearStartDate).TotalHours, (endDate - yearStartDate).TotalHours, 0.001), 0)
			End If
			startDate = endDate

		Loop While startDate.AddMonths(1) <= lastReadDate

		Return yearlyArrayDict
	End Function
End Class
