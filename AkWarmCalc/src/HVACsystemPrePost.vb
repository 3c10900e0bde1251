' Pairs an existing HVACsystem with an optional proposed replacement and presents the pair as an
' improvement through IImprovement. The ProposedIsSameAsExisting flag drives most of the
' behaviour: while it is True, the proposed system is cleared, the cost and description checks are
' skipped, and Available reports False. Callers set Applied and then call ActiveSystem to get the
' system the calculation should use. Cost and life for the improvement come straight from
' ProposedCost, MaintenanceCostSavings and RetrofitLife.
Imports DataAttributes

''' <summary>
''' This class contains either an Improvement or the Existing System followed by the Proposed System
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class HVACsystemPrePost
    Inherits SmartObject
    Implements IImprovement

    ''' <summary>
    ''' Starts as an empty system, so a new object always has an existing side, unlike the proposed
    ''' side, which starts as Nothing.
    ''' </summary>
    Private _ExistingSystem As New HVACsystem
    Public Property ExistingSystem() As HVACsystem
        Get
            Return _ExistingSystem
        End Get
        Set(ByVal value As HVACsystem)
            _ExistingSystem = value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until a caller assigns it; turning ProposedIsSameAsExisting off does not
    ''' create one.
    ''' </summary>
    Private _ProposedSystem As HVACsystem = Nothing
    Public Property ProposedSystem() As HVACsystem
        Get
            Return _ProposedSystem
        End Get
        Set(ByVal value As HVACsystem)
            _ProposedSystem = value
        End Set
    End Property

    Private _RetrofitDescription As String = ""
    Public Property RetrofitDescription() As String
        Get
            Return _RetrofitDescription
        End Get
        Set(ByVal value As String)
            _RetrofitDescription = value
        End Set
    End Property

    Private _ProposedCost As Single = 0
    Public Property ProposedCost() As Single
        Get
            Return _ProposedCost
        End Get
        Set(ByVal value As Single)
            _ProposedCost = value
        End Set
    End Property

    Private _MaintenanceCostSavings As Single = 0
    Public Property MaintenanceCostSavings() As Single
        Get
            Return _MaintenanceCostSavings
        End Get
        Set(ByVal value As Single)
            _MaintenanceCostSavings = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 20 years, and the attribute limits entries to 1 through 50.
    ''' </summary>
    Private _RetrofitLife As Single = 20
    <ValidNumberRange(1, 50, Message:="Please enter an HVAC Retrofit Life between 1 and 50 years.")> _
    Public Property RetrofitLife() As Single
        Get
            Return _RetrofitLife
        End Get
        Set(ByVal value As Single)
            _RetrofitLife = value
        End Set
    End Property

    Private _ProposedIsSameAsExisting As Boolean = True
    Public Property ProposedIsSameAsExisting() As Boolean
        Get
            Return _ProposedIsSameAsExisting
        End Get
        Set(ByVal value As Boolean)
            _ProposedIsSameAsExisting = value
            ' Turning the flag on discards any proposed system, so turning it off again needs a
            ' new ProposedSystem to be assigned.
            If _ProposedIsSameAsExisting Then
                Me.ProposedSystem = Nothing
            End If
        End Set
    End Property

    <CheckData()> Public Sub ValidateData(ByVal msgs As MessageList)
        ' domain logic
        If Not Me.ProposedIsSameAsExisting Then
            ' perform logic only when true
            If Me.ProposedCost <= 0 Then
                ' A cost of zero counts as missing, and so does a description made only of spaces,
                ' because it is checked after Trim.
                msgs.AddMessage("ProposedCost", "Please enter a Proposed Cost for the Retrofit.")
            End If

            If Me.RetrofitDescription.Trim.Length = 0 Then
                msgs.AddMessage("RetrofitDescription", "Please enter a description of the Heating/Cooling/DHW Retrofit.")
            End If
        End If
    End Sub

    Public Function ActiveSystem() As HVACsystem
        ' Both conditions are needed: an applied improvement whose proposed system is marked the
        ' same as the existing one still uses the existing system.
        If Me.Applied = True And ProposedIsSameAsExisting = False Then
            ActiveSystem = Me.ProposedSystem
        Else
            ActiveSystem = Me.ExistingSystem
        End If
    End Function


#Region "IImprovement Interface"
    Function Available() As Boolean Implements IImprovement.Available
        Return Not ProposedIsSameAsExisting
    End Function 'IImprovement.Available

    Private _ImprovementApplied As Boolean

    ''' <summary>
    ''' XmlIgnore keeps Applied out of XML files, so after loading it is back to False and
    ''' ActiveSystem returns the existing system until Applied is set again.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Property Applied() As Boolean Implements IImprovement.Applied
        Get
            Return Me._ImprovementApplied
        End Get
        Set(ByVal value As Boolean)
            Me._ImprovementApplied = value
        End Set
    End Property

    Function Description() As String Implements IImprovement.Description
        Return RetrofitDescription
    End Function

    Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
        Return ImprovementItemResults.ImproveCategory.Mechanical
    End Function

    Function SubCategory() As String Implements IImprovement.SubCategory
        Return ""
    End Function 'IImprovement.SubCategory

    Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
        Return ""
    End Function 'IImprovement.ExistingSysDescription

    Function InitialCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
        ' CityCostLevel is not used; the entered cost is returned as it is.
        Return Me.ProposedCost
    End Function 'IImprovement.InitialCost

    Function Life() As Integer Implements IImprovement.Life
        ' CInt rounds to the nearest whole year, with halves going to the even year: 20.5 gives 20
        ' and 21.5 gives 22.
        Return CInt(Me.RetrofitLife)
    End Function

    Function MaintenanceCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
        ' Savings are reported as a negative cost, so savings of 150 give a maintenance cost of
        ' -150.
        Return -1 * MaintenanceCostSavings
    End Function 'IImprovement.MaintenanceCost

    Function DescriptionFile() As String Implements IImprovement.DescriptionFile
        Return ""
    End Function 'IImprovement.DescFile

    Function ImproveID() As Short Implements IImprovement.ImproveID
        Return -99
    End Function 'IImprovement.ImproveID

    Function OptimalID() As Short Implements IImprovement.OptimalID
        Return -99
    End Function 'IImprovement.OptimalID

    Function Location() As String Implements IImprovement.Location
        Return ""
    End Function

    Function Note() As String Implements IImprovement.Note
        Return ""
    End Function 'IImprovement.Note

    Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
        Return New List(Of String)
    End Function


    Sub OptimizeEfficiencyLevel(ByVal energyCalculator As IEnergyCalculator, ByVal cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel

    End Sub

#End Region


End Class
