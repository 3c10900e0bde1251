''' <summary>
''' Class for when high time periods occur.
''' </summary>
''' <remarks>The end time for one period is equal to or greater than the start time.  This also means 
''' that later times in the day can have earlier start and end times than earlier times in the day.</remarks>
<Serializable()> _
Public Class UsageHighTimes
    Implements ComponentModel.INotifyPropertyChanged
    Public Event PropertyChanged As ComponentModel.PropertyChangedEventHandler Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Private Sub NotifyPropertyChanged(ByVal info As [String])
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(info))
    End Sub

    Private _Name As String = ""
    ''' <summary>
    ''' Name that should be associated with the high time periods.  For instance: "Morning", "Afternoon", etc.
    ''' </summary>
    ''' <value>Name or label to be associated with the high time periods</value>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me._Name = value
        End Set
    End Property

    ''' <summary>
    ''' Hours of the day as a fraction, 0.25 per 15 minutes. The setters keep StartTime no later
    ''' than EndTime, but neither rounds to a quarter hour nor limits values to 0 to 24.
    ''' </summary>
    Private _StartTime As Single = 0.0F

    ''' <summary>
    ''' Specifies the nearest 15-minute period of the day when the activity may start.&lt;br/&gt;  
    ''' Values shown are noon to noon.  0 = 12:00 AM, 0.25 = 12:15AM, ... 23.75 = 11:45PM
    ''' </summary>
    ''' <remarks>end times and start times may occur at same time.  Ending time periods should occur after start time periods in code.</remarks>
    Public Property StartTime() As Single
        Get
            Return Me._StartTime
        End Get
        Set(ByVal value As Single)
            ' A start past the current end collapses onto the end. To move 8-10 to 12-14, set
            ' EndTime first; setting StartTime to 12 first leaves 10-10.
            If value < Me._EndTime Then
                Me._StartTime = value
            Else
                Me._StartTime = Me._EndTime
            End If

            Me.NotifyPropertyChanged("StartTime")
        End Set
    End Property

    ''' <summary>
    ''' The default 0 to 24 covers the whole day. Since the end can never precede the start, a
    ''' period across midnight has to be split into two.
    ''' </summary>
    Private _EndTime As Single = 24.0F

    ''' <summary>
    ''' Specifies the nearest 15-minute period of the day when the activity may end.&lt;br/&gt;  
    ''' Values shown are noon to noon.  0 = 12:00 AM, 0.25 = 12:15AM, ... 23.75 = 11:45PM
    ''' </summary>
    ''' <remarks>end times and start times may occur at same time.  tasks end at END of their respective time periods.</remarks>
    Public Property EndTime() As Single
        Get
            Return Me._EndTime
        End Get
        Set(ByVal value As Single)
            ' Mirror of StartTime: an end before the start collapses onto the start.
            If value > Me._StartTime Then
                Me._EndTime = value
            Else
                Me._EndTime = Me._StartTime
            End If
            Me.NotifyPropertyChanged("EndTime")
        End Set
    End Property

    Public Overrides Function ToString() As String
        Dim Serializer As New Xml.Serialization.XmlSerializer(Me.GetType)
        Dim tempstream As New IO.StringWriter
        Serializer.Serialize(tempstream, Me)
        Return tempstream.ToString
    End Function
End Class
