' Maps keys to typical-week month arrays and can merge, read with a fallback, or average them into
' a monthly dictionary. AddDictionary accumulates another dictionary into this one key by key.
' AverageToMonthArrayDictionary then averages each value into a month array. The Debug properties
' print each key followed by its value's text.
#Region "Option and Imports"
Option Strict On
Option Explicit On
Imports AK.CommonTools
#End Region
''' <summary>
''' derived from Dictionary(Of KeyType, AkWarmCalc.MonthArrayOfTypicalWeek)
''' </summary>
<Serializable()> Public Class DictionaryOfMonthArrayOfTypicalWeek(Of KeyType)
	Inherits Dictionary(Of KeyType, MonthArrayOfTypicalWeek)

#Region "Constructor"
	''' <summary>
	''' The Serializable attribute needs this constructor so that the base dictionary can rebuild
	''' its entries when deserialized.
	''' </summary>
	Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

	Public Sub New()
		MyBase.new()
	End Sub
#End Region

	Public Function SafeGet(ByVal theKey As KeyType) As MonthArrayOfTypicalWeek
		If Me.ContainsKey(theKey) Then
			Return Me(theKey)
		Else
			' A missing key gets a new empty array that is not stored, so changes made to it are
			' lost.
			Return New MonthArrayOfTypicalWeek
		End If
	End Function
	''' <summary>
	''' Do element by element addition of other dictionary to this dictionary
	''' </summary>
	Public Function AddDictionary(ByVal other As DictionaryOfMonthArrayOfTypicalWeek(Of KeyType)) As DictionaryOfMonthArrayOfTypicalWeek(Of KeyType)
		For Each theKey As KeyType In other.Keys
			' An empty array is created first so that the other dictionary's value has something
			' to be added into.
			If Not Me.ContainsKey(theKey) Then Me(theKey) = New MonthArrayOfTypicalWeek
			Me(theKey).Add(other(theKey))
		Next
		' Returning this changed instance allows calls to be chained.
		Return Me
	End Function
	''' <summary>
	''' Take typical week values and convert to typical month values
	''' </summary>
	Public Function AverageToMonthArrayDictionary(Optional ByVal sparse As Boolean = False) As MonthArrayDictionary(Of KeyType)
		Dim otmad As New MonthArrayDictionary(Of KeyType)(sparse)
		For Each theKey As KeyType In Me.Keys
			otmad(theKey) = Me(theKey).AverageToMonthArray()
		Next
		Return otmad
	End Function
	Public ReadOnly Property Debug() As String
		Get
			Dim sb As New Text.StringBuilder
			For Each key As KeyType In Me.Keys
				sb.Append(key.ToString & vbCrLf)
				sb.Append(Me(key).Debug)
			Next
			Return sb.ToString
		End Get
	End Property
	Public ReadOnly Property DebugShort() As String
		Get
			Dim sb As New Text.StringBuilder
			For Each key As KeyType In Me.Keys
				sb.Append(key.ToString & vbCrLf)
				sb.Append(Me(key).DebugShort)
			Next
			Return sb.ToString
		End Get
	End Property
	Public ReadOnly Property DebugSuperShort() As String
		Get
			Dim sb As New Text.StringBuilder
			For Each key As KeyType In Me.Keys
				' AverageToMonthArray is worked out again for each key every time this text is
				' read.
				sb.AppendFormat("{0}: {1:#,##0.0}" & vbCrLf, key, Me(key).AverageToMonthArray.AverageHourly)
			Next
			Return sb.ToString
		End Get
	End Property
End Class
