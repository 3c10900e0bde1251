' Describes one set of days within a usage season: the days of the week it applies to and a
' bindable list of high-use time spans. Day flags live in a seven-element array indexed like
' System.DayOfWeek, with Sunday at 0 and Saturday at 6, and the named day properties read and
' write that array. Each setter, and each change inside the HighTimes list, raises PropertyChanged
' so bound views and owners can react. ToString returns the object's XML serialization text.
Imports System.ComponentModel

<Serializable()> Public Class UsageDays
    Implements System.ComponentModel.INotifyPropertyChanged
    Public Event PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Passes the given name through unchanged, so listeners must match these exact strings.
    ''' </summary>
    Private Sub NotifyPropertyChanged(ByVal info As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(info))
    End Sub
#Region "Constructors "
    Sub New()
    End Sub
#End Region
#Region " Properties "
    ''' <summary>
    ''' WithEvents wires _HighTimes_ListChanged to this list. Assigning a new list through the
    ''' setter moves the handler to the new list.
    ''' </summary>
    Private WithEvents _HighTimes As New BindingList(Of UsageHighTimes)
    Public Property HighTimes() As BindingList(Of UsageHighTimes)
        Get
            Return _HighTimes
        End Get
        Set(ByVal value As BindingList(Of UsageHighTimes))
            _HighTimes = value
            NotifyPropertyChanged("HighTimes")
        End Set
    End Property
    ''' <summary>
    ''' Seven entries, with Sunday at 0. A replacement array with fewer than seven elements makes
    ''' the day properties throw IndexOutOfRangeException.
    ''' </summary>
    Private _DaysOfWeek As Boolean() = New Boolean(6) {}
    ''' <summary>
    ''' XmlIgnore keeps the array out of the XML, and the seven day properties carry the same data
    ''' instead.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()>
    Public Property DaysOfWeek As Boolean()
        Get
            Return _DaysOfWeek
        End Get
        Set(ByVal value As Boolean())
            _DaysOfWeek = value
            NotifyPropertyChanged("DaysOfWeek")
        End Set
    End Property
    Public Property Monday As Boolean
        Get
            Return DaysOfWeek(1)
        End Get
        Set(ByVal value As Boolean)
            DaysOfWeek(1) = value
            NotifyPropertyChanged("Monday")
        End Set
    End Property
    Public Property Tuesday As Boolean
        Get
            Return DaysOfWeek(2)
        End Get
        Set(ByVal value As Boolean)
            DaysOfWeek(2) = value
            NotifyPropertyChanged("Tuesday")
        End Set
    End Property
    Public Property Wednesday As Boolean
        Get
            Return DaysOfWeek(3)
        End Get
        Set(ByVal value As Boolean)
            DaysOfWeek(3) = value
            NotifyPropertyChanged("Wednesday")
        End Set
    End Property
    Public Property Thursday As Boolean
        Get
            Return DaysOfWeek(4)
        End Get
        Set(ByVal value As Boolean)
            DaysOfWeek(4) = value
            NotifyPropertyChanged("Thursday")
        End Set
    End Property
    Public Property Friday As Boolean
        Get
            Return DaysOfWeek(5)
        End Get
        Set(ByVal value As Boolean)
            DaysOfWeek(5) = value
            NotifyPropertyChanged("Friday")
        End Set
    End Property
    Public Property Saturday As Boolean
        Get
            Return DaysOfWeek(6)
        End Get
        Set(ByVal value As Boolean)
            DaysOfWeek(6) = value
            NotifyPropertyChanged("Saturday")
        End Set
    End Property
    Public Property Sunday As Boolean
        Get
            Return DaysOfWeek(0)
        End Get
        Set(ByVal value As Boolean)
            DaysOfWeek(0) = value
            NotifyPropertyChanged("Sunday")
        End Set
    End Property
    Public WriteOnly Property Weekdays As Boolean
        Set(ByVal value As Boolean)
            ' Indexes 1 to 5 are Monday to Friday. Converting each index to DayOfWeek gives the
            ' matching property name (1 gives "Monday"), so each day gets its own notification.
            For d As Integer = 1 To 5
                DaysOfWeek(d) = value
                NotifyPropertyChanged(CType(d, DayOfWeek).ToString())
            Next
        End Set
    End Property
    Public WriteOnly Property Weekends As Boolean
        Set(ByVal value As Boolean)
            ' Sunday is index 0 and Saturday is index 6, the two ends of the array.
            DaysOfWeek(0) = value
            DaysOfWeek(6) = value
            NotifyPropertyChanged("Sunday")
            NotifyPropertyChanged("Saturday")
        End Set
    End Property
#End Region
#Region " Methods "
    ''' <summary>
    ''' Forwards any add, remove or item change in HighTimes as a PropertyChanged named
    ''' "HighTimes_ListChanged".
    ''' </summary>
    Private Sub _HighTimes_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles _HighTimes.ListChanged
        NotifyPropertyChanged("HighTimes_ListChanged")
    End Sub

#Region " Serialization "
    ''' <summary>
    ''' Serializes the runtime type to XML text, so the result covers HighTimes and the seven day
    ''' flags but not the ignored array.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ser As New System.Xml.Serialization.XmlSerializer(Me.GetType)
        Dim wrtr As New IO.StringWriter
        ser.Serialize(wrtr, Me)
        Return wrtr.ToString
    End Function
#End Region

#End Region
End Class
