''' <summary>
''' Holds one step of the outline: a left or right turn by CornerAngle degrees, then a move whose
''' length the owning shape computes from SegmentLengthExpression and writes back through
''' SetSegmentLength. Editing the direction, angle, expression or internal flag clears the
''' auto-closure mark and raises PropertyChanged, which lets the owning BindingList report
''' ItemChanged.
''' </summary>
<Serializable> Public Class AreaCalculatorShapeSegment

    Inherits SmartObject
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Placeholder names that the shape's naming skips; marking a segment as auto-closure gives it
    ''' the first one.
    ''' </summary>
    Friend Const AutoClosureSegmentName As String = "[Auto]"
    Friend Const DefaultSegmentName As String = "[New]"

    'Events to capture changing information
    Public Event PropertyChanged(ByVal obj As System.Object, ByVal info As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    Private Sub NotifyPropertyChanged(ByVal info As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(info))
    End Sub

    Public Sub New()
        MyBase.New()
        mSegmentName = DefaultSegmentName
        mTurnDirection = "Right"
        mCornerAngle = 90
        mSegmentLengthExpression = ""
        mIsInternal = False
        mIsAutoClosure = False
    End Sub

    ''' <summary>
    ''' Fields are written directly, so construction raises no PropertyChanged and does not clear
    ''' the auto-closure mark. Only IsAutoClosure goes through its setter, so passing true renames
    ''' the segment to "[Auto]".
    ''' </summary>
    Public Sub New(ByVal newTurnDirection As String, ByVal newCornerAngle As Double, ByVal newSegmentLengthExpression As String, ByVal newIsInternal As Boolean, ByVal newIsAutoClosure As Boolean)
        Me.New()

        'set the expression.
        mSegmentLengthExpression = newSegmentLengthExpression

        mTurnDirection = newTurnDirection
        mCornerAngle = newCornerAngle

        mIsInternal = newIsInternal

        IsAutoClosure = newIsAutoClosure
    End Sub

    Private mSegmentName As String
    Public Property SegmentName As String
        Get
            Return mSegmentName
        End Get
        Set(ByVal value As String)
            mSegmentName = value
        End Set
    End Property

    Private mTurnDirection As String
    Public Property TurnDirection() As String
        Get
            Return mTurnDirection
        End Get
        Set(ByVal value As String)
            mTurnDirection = value
            ' The field is cleared directly, so no IsAutoClosure notification is raised and the
            ' name is left unchanged.
            mIsAutoClosure = False
            NotifyPropertyChanged("TurnDirection")
        End Set
    End Property

    Private mCornerAngle As Double
    Public Property CornerAngle As Double
        Get
            Return mCornerAngle
        End Get
        Set(ByVal value As Double)
            mCornerAngle = value
            mIsAutoClosure = False
            NotifyPropertyChanged("CornerAngle")
        End Set
    End Property

    Private mSegmentLength As Double
    Public ReadOnly Property SegmentLength As Double
        Get
            Return mSegmentLength
        End Get
    End Property

    ''' <summary>
    ''' This raises no change event, so storing a computed length does not set off another
    ''' recalculation.
    ''' </summary>
    Friend Sub SetSegmentLength(ByVal newLength As Double)

        mSegmentLength = newLength

    End Sub

    Private mSegmentLengthExpression As String
    Public Property SegmentLengthExpression As String
        Get
            Return mSegmentLengthExpression
        End Get
        Set(ByVal value As String)
            'if the new value is nothing make it "".
            If value Is Nothing Then value = ""
            mSegmentLengthExpression = value
            ' Goes through the IsAutoClosure setter, so a segment still named "[New]" also raises
            ' an IsAutoClosure change.
            IsAutoClosure = False
            NotifyPropertyChanged("SegmentLengthExpression")
        End Set
    End Property


    Private mIsInternal As Boolean
    Public Property IsInternal As Boolean
        Get
            Return mIsInternal
        End Get
        Set(ByVal value As Boolean)
            mIsInternal = value
            mIsAutoClosure = False
            NotifyPropertyChanged("IsInternal")
        End Set
    End Property

    Private mIsAutoClosure As Boolean
    Public Property IsAutoClosure As Boolean
        Get
            Return mIsAutoClosure
        End Get
        Set(ByVal value As Boolean)
            ' Setting true renames the segment to "[Auto]" without a notification; setting false
            ' notifies only while the name is still "[New]".
            mIsAutoClosure = value
            If mIsAutoClosure Then
                mSegmentName = AutoClosureSegmentName
            ElseIf SegmentName = DefaultSegmentName Then
                NotifyPropertyChanged("IsAutoClosure")
            End If
        End Set
    End Property

End Class
