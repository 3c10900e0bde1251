' Holds a home's existing ventilation list and an optional proposed replacement, and presents the
' retrofit as an IImprovement. ExistingAndProposedSame controls whether a retrofit exists: setting
' it true discards the proposed list, and Available reports the opposite of it. ActiveSystem
' returns the proposed list only after the improvement is marked Applied; otherwise it returns the
' existing list. The remaining interface members return cost, life and description values, or
' fixed empty values.
#Region "Imports statements"

Imports System.Xml.Serialization
Imports DataAttributes

#End Region

''' <summary>
''' Ventilation Pre-Post data.
''' </summary>

<Serializable()> _
Public Class VentilationPrePost
    Inherits SmartObject
    Implements IImprovement

#Region " Class Members "

    Private _ExistingSystem As New VentilationList
    ''' <summary>
    ''' Stays Nothing until assigned; ActiveSystem can return this value once Applied is set.
    ''' </summary>
    Private _ProposedSystem As VentilationList = Nothing
    Private _RetrofitDescription As String = ""
    Private _ExistingAndProposedSame As Boolean = True
    Private _ProposedCost As Single = 0
    Private _MaintenanceCostSavings As Single = 0
    ''' <summary>
    ''' Default life in years; ValidNumberRange limits entries to 1 through 50.
    ''' </summary>
    Private _RetrofitLife As Single = 15
    Private _ImprovementApplied As Boolean = False

#End Region 'Class Members

#Region " Class Properties "

    Public Property ExistingSystem() As VentilationList
        Get
            Return Me._ExistingSystem
        End Get
        Set(ByVal Value As VentilationList)
            Me._ExistingSystem = Value
        End Set
    End Property

    Public Property ProposedSystem() As VentilationList
        Get
            Return Me._ProposedSystem
        End Get
        Set(ByVal Value As VentilationList)
            Me._ProposedSystem = Value
        End Set
    End Property

    Public Property RetrofitDescription() As String
        Get
            Return Me._RetrofitDescription
        End Get
        Set(ByVal Value As String)
            Me._RetrofitDescription = Value
        End Set
    End Property

    Public Property ExistingAndProposedSame() As Boolean
        Get
            Return Me._ExistingAndProposedSame
        End Get
        Set(ByVal Value As Boolean)
            Me._ExistingAndProposedSame = Value
            ' Setting false does not create a proposed list, so the caller must assign
            ' ProposedSystem separately.
            If Me._ExistingAndProposedSame = True Then
                ProposedSystem = Nothing
            End If
        End Set
    End Property

    Public Property ProposedCost() As Single
        Get
            Return Me._ProposedCost
        End Get
        Set(ByVal Value As Single)
            Me._ProposedCost = Value
        End Set
    End Property


    Public Property MaintenanceCostSavings() As Single
        Get
            Return Me._MaintenanceCostSavings
        End Get
        Set(ByVal Value As Single)
            Me._MaintenanceCostSavings = Value
        End Set
    End Property

    <ValidNumberRange(1, 50, Message:="Please enter the Ventilation Retrofit Life between 1 and 50 years.")> _
    Public Property RetrofitLife() As Single
        Get
            Return Me._RetrofitLife
        End Get
        Set(ByVal value As Single)
            Me._RetrofitLife = value
        End Set
    End Property

#End Region ' Class Properties

#Region " Public Methods "

    <CheckData()> _
    Public Sub ValidateData(ByVal msgs As MessageList)

        ' Cost and description are checked only when a retrofit is defined; a cost of zero fails.
        If ExistingAndProposedSame = False Then
            If ProposedCost <= 0 Then
                msgs.AddMessage("ProposedCost", _
                   "Please enter a Cost for the Ventilation Retrofit.")
            End If
            If RetrofitDescription.Trim.Length = 0 Then
                msgs.AddMessage("RetrofitDescription", _
                 "Please enter a Description of the Ventilation Retrofit.")
            End If
        End If
    End Sub

    Public Function ActiveSystem() As VentilationList

        ' Both conditions are needed: without a retrofit, or before it is applied, the existing
        ' list is used.
        If Me.Applied And Me.ExistingAndProposedSame = False Then
            Return ProposedSystem
        Else
            Return ExistingSystem
        End If

    End Function

    Public Function Available() As Boolean Implements IImprovement.Available
        ' A retrofit is offered only when existing and proposed differ.
        Return Not ExistingAndProposedSame
    End Function


    '************************ Implemented Properties and Methods ************

    <XmlIgnore()> _
    Public Property Applied() As Boolean Implements IImprovement.Applied
        Get
            ' XmlIgnore keeps this out of XML, so after deserialization it returns to its initial
            ' False.
            Return _ImprovementApplied
        End Get
        Set(ByVal value As Boolean)
            _ImprovementApplied = value
        End Set
    End Property

    Public Function Description() As String Implements IImprovement.Description
        Return RetrofitDescription
    End Function



    Public Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
        Return ImprovementItemResults.ImproveCategory.Ventilation
    End Function

    Public Function SubCategory() As String Implements IImprovement.SubCategory
        Return ""
    End Function

    Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
        Return ""
    End Function

    Public Function InitialCost(CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
        Return ProposedCost
    End Function

    Public Function MaintenanceCost(CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
        ' Savings become a negative cost: 120 in savings returns -120.
        Return -1 * MaintenanceCostSavings
    End Function

    Public Function Life() As Integer Implements IImprovement.Life
        ' CInt rounds halves to the nearest even number: 12.5 gives 12 and 13.5 gives 14.
        Return CInt(RetrofitLife)
    End Function

    Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile
        Return ""
    End Function

    Public Function ImproveID() As Short Implements IImprovement.ImproveID
        ' Both IDs return the fixed value -99.
        Return -99
    End Function

    Public Function OptimalID() As Short Implements IImprovement.OptimalID
        Return -99
    End Function

    Public Function Location() As String Implements IImprovement.Location
        Return ""
    End Function

    Public Function Note() As String Implements IImprovement.Note
        Return ""
    End Function

    Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
        Return New List(Of String)
    End Function

    Public Sub OptimizeEfficiencyLevel(ByVal energyCalculator As IEnergyCalculator, ByVal cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel
        ' Do nothing
    End Sub

#End Region 'Public Methods

End Class
