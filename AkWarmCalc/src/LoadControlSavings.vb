''' <summary>
''' Holds one load control's settings: a label, whether it is in use, whether it can cut operating
''' time or power draw, and percentage reductions for high-use and low-use periods. Load classes
''' keep instances as their default controls, expose them through their LoadControls lists, and copy
''' them between loads with Clone and IsIdenticalTo. Values are set through plain properties or the
''' full constructor. The 0 to 100 ranges are declared as ValidNumberRange attributes on the
''' percentages, and the setters store whatever they are given.
''' </summary>
<Serializable()> Public Class LoadControlSavings
    Inherits SmartObject

#Region "Constructors"
    ''' <summary>
    ''' The parameterless constructor keeps the field defaults: "Unknown Control", every flag False
    ''' and every percentage 0.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Percentages are on a 0 to 100 scale, so 100.0 means a full reduction. The argument order
    ''' matches the order in which Clone passes the properties.
    ''' </summary>
    Public Sub New(ByVal thisControlType As String, ByVal thisControlIsUsed As Boolean, ByVal thisControlCanReduceTime As Boolean, ByVal thisControlCanReduceLoad As Boolean,
                   ByVal thisHighUsePctTimeReduction As Single, ByVal thisHighUsePctLoadReduction As Single, ByVal thisLowUsePctTimeReduction As Single, ByVal thisLowUsePctLoadReduction As Single)
        _ControlType = thisControlType
        _ControlIsUsed = thisControlIsUsed
        _ControlCanReduceTime = thisControlCanReduceTime
        _ControlCanReduceLoad = thisControlCanReduceLoad
        _HighUsePctTimeReduction = thisHighUsePctTimeReduction
        _HighUsePctLoadReduction = thisHighUsePctLoadReduction
        _LowUsePctTimeReduction = thisLowUsePctTimeReduction
        _LowUsePctLoadReduction = thisLowUsePctLoadReduction
    End Sub
#End Region

    ''' <summary>
    ''' Builds a new instance from the eight property values, so edits to the copy leave the source
    ''' alone. Shadows hides the base Clone, so a caller holding a SmartObject reference gets the
    ''' base version instead.
    ''' </summary>
    Public Shadows Function Clone() As LoadControlSavings
        Return New LoadControlSavings(ControlType, ControlIsUsed, ControlCanReduceTime, ControlCanReduceLoad, HighUsePctTimeReduction, HighUsePctLoadReduction, LowUsePctTimeReduction, LowUsePctLoadReduction)
    End Function

#Region "Properties"
    Private _ControlType As String = "Unknown Control"
    Public Property ControlType As String
        Get
            Return _ControlType
        End Get
        Set(value As String)
            _ControlType = value
        End Set
    End Property
    Private _ControlIsUsed As Boolean = False
    Public Property ControlIsUsed As Boolean
        Get
            Return _ControlIsUsed
        End Get
        Set(value As Boolean)
            _ControlIsUsed = value
        End Set
    End Property
    Private _ControlCanReduceTime As Boolean = False
    Public Property ControlCanReduceTime As Boolean
        Get
            Return _ControlCanReduceTime
        End Get
        Set(value As Boolean)
            _ControlCanReduceTime = value
        End Set
    End Property
    Private _ControlCanReduceLoad As Boolean = False
    Public Property ControlCanReduceLoad As Boolean
        Get
            Return _ControlCanReduceLoad
        End Get
        Set(value As Boolean)
            _ControlCanReduceLoad = value
        End Set
    End Property

    Private _HighUsePctTimeReduction As Single = 0.0
    <DataAttributes.ValidNumberRange(0, 100, Message:="Please enter the High-Use percent time reduction.")>
    Public Property HighUsePctTimeReduction As Single
        Get
            Return _HighUsePctTimeReduction
        End Get
        Set(value As Single)
            _HighUsePctTimeReduction = value
        End Set
    End Property
    Private _HighUsePctLoadReduction As Single = 0.0
    <DataAttributes.ValidNumberRange(0, 100, Message:="Please enter the High-Use percent load reduction.")>
    Public Property HighUsePctLoadReduction As Single
        Get
            Return _HighUsePctLoadReduction
        End Get
        Set(value As Single)
            _HighUsePctLoadReduction = value
        End Set
    End Property
    Private _LowUsePctTimeReduction As Single = 0.0
    <DataAttributes.ValidNumberRange(0, 100, Message:="Please enter the Low-Use percent time reduction.")>
    Public Property LowUsePctTimeReduction As Single
        Get
            Return _LowUsePctTimeReduction
        End Get
        Set(value As Single)
            _LowUsePctTimeReduction = value
        End Set
    End Property
    Private _LowUsePctLoadReduction As Single = 0.0
    <DataAttributes.ValidNumberRange(0, 100, Message:="Please enter the Low-Use percent load reduction.")>
    Public Property LowUsePctLoadReduction As Single
        Get
            Return _LowUsePctLoadReduction
        End Get
        Set(value As Single)
            _LowUsePctLoadReduction = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Two instances count as identical when their ToString text matches, so the result depends on
    ''' what the inherited ToString includes. A Nothing argument throws. Loads call this so they can
    ''' skip replacing a control that already matches.
    ''' </summary>
    Public Function IsIdenticalTo(otherLoadControlSavings As LoadControlSavings) As Boolean
        If Me.ToString() = otherLoadControlSavings.ToString() Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
