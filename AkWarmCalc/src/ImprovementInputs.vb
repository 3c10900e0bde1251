''' <summary>
''' Holds the user's settings for one improvement measure and reports each change by raising
''' InputsChanged with the property's name, so a listener can recompute or redraw. Setters store
''' values as given, without range checks.
''' </summary>
<Serializable>
Public Class ImprovementInputs
    Inherits SmartObject

    Public Event InputsChanged(PropertyName As String)

    ''' <summary>
    ''' -9 is the value until an improvement ID is assigned.
    ''' </summary>
    Private mImproveID As Short = -9
    Private mCostAdj As Single = 0.0
    Private _CostAdjAbsolute As Single = 0.0
    Private mDIYcost As Boolean = False
    ''' <summary>
    ''' Adding or removing items in this list raises no event; only assigning a new list through
    ''' ExcludedLevels does.
    ''' </summary>
    Private _ExcludedLevels As New List(Of Integer)
    Private mLocation As String = ""
    Private mNote As String = ""
    ''' <summary>
    ''' Like ExcludedLevels, in-place edits to this list go unreported.
    ''' </summary>
    Private mSelectedBoilerplate As New List(Of String)

    Public Property ImproveID As Short
        Get
            Return mImproveID
        End Get
        Set(value As Short)
            mImproveID = value
            ' The event fires on every assignment, even when the value is unchanged.
            RaiseEvent InputsChanged("ImproveID")
        End Set
    End Property

    ''' <summary>
    ''' Multiplier used in cost adjustment.
    ''' </summary>
    ''' <value>Value for CostAdj</value>
    ''' <returns>Same as value</returns>
    Public Property CostAdj As Single
        Get
            Return mCostAdj
        End Get
        Set(value As Single)
            mCostAdj = value
            RaiseEvent InputsChanged("CostAdj")
        End Set
    End Property

    ''' <summary>
    ''' Cost adjustment expressed as a +/- percentage.
    ''' </summary>
    ''' <value>Value for CostAdjAbsolute</value>
    ''' <returns>Value of CostAdjAbsolute (no conversion occurs)</returns>
    Public Property CostAdjAbsolute As Single
        Get
            Return _CostAdjAbsolute
        End Get
        Set(value As Single)
            _CostAdjAbsolute = value
            RaiseEvent InputsChanged("CostAdjAbsolute")
        End Set
    End Property

    Public Property DIYcost As Boolean
        Get
            Return mDIYcost
        End Get
        Set(value As Boolean)
            mDIYcost = value
            RaiseEvent InputsChanged("DIYcost")
        End Set
    End Property

    Public Property ExcludedLevels As List(Of Integer)
        Get
            Return _ExcludedLevels
        End Get
        Set(value As List(Of Integer))
            ' Nothing is accepted here, so readers of ExcludedLevels must allow for a missing
            ' list.
            _ExcludedLevels = value
            RaiseEvent InputsChanged("ExcludedLevels")
        End Set
    End Property

    Public Property Location As String
        Get
            Return mLocation
        End Get
        Set(value As String)
            mLocation = value
            RaiseEvent InputsChanged("Location")
        End Set
    End Property

    Public Property Note As String
        Get
            Return mNote
        End Get
        Set(value As String)
            mNote = value
            RaiseEvent InputsChanged("Note")
        End Set
    End Property

    Public Property SelectedBoilerplate As List(Of String)
        Get
            Return mSelectedBoilerplate
        End Get
        Set(value As List(Of String))
            mSelectedBoilerplate = value
            RaiseEvent InputsChanged("SelectedBoilerplate")
        End Set
    End Property

End Class
