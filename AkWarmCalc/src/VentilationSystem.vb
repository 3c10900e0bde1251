' Describes a mechanical ventilation system by its type, controllability, maximum fan flow,
' whether the flow is balanced, and a chosen improvement. ValidateDataVent is marked with
' CheckDataAttribute and adds error messages to a MessageList when the flow or balance inputs
' contradict the type. CombinedAirFlow merges natural infiltration with the fan flow, adding the
' two for balanced systems and combining them in quadrature otherwise. GetLevels fetches the
' library record selected by VentImprovement and returns it as one priced efficiency level.
' Description formats the same inputs as text.
Imports AkWarmEnergyLibraryEntities
Imports AkWarmEnergyLibrary
Imports HPXML
Imports DataAttributes

<Serializable()>
Public Class VentilationSystem
    Inherits SmartObject
    Implements IHasLibraryImprovementCosts
    Public Enum VentilationType
        None = 0
        Mechancial_with_no_Heat_Recovery = 1
        HRV = 2
        IECC_Ref_Mech = 3
    End Enum
    Private mVentType As VentilationType = VentilationType.None

    Public Property VentType As VentilationType
        Get
            Return mVentType
        End Get
        Set(ByVal value As VentilationType)
            mVentType = value
        End Set
    End Property

    Private mIsControllable As Boolean = True
    Public Property IsControllable As Boolean
        Get
            Return mIsControllable
        End Get
        Set(ByVal value As Boolean)
            mIsControllable = value
        End Set
    End Property

    Private mMaxFlow As Single = 0
    Public Property MaxFlow As Single
        Get
            Return mMaxFlow
        End Get
        Set(ByVal value As Single)
            mMaxFlow = value
        End Set
    End Property

    Private mBalancedFlowSys As Boolean = False
    Public Property BalancedFlowSys As Boolean
        Get
            Return mBalancedFlowSys
        End Get
        Set(ByVal value As Boolean)
            mBalancedFlowSys = value
        End Set
    End Property


    ''' <summary>
    ''' The field is created up front, so GetLevels can read VentImprovement.ImproveID unless a
    ''' caller assigns Nothing.
    ''' </summary>
    Private mVentImprovement As New ImprovementInputs()
    Property VentImprovement() As ImprovementInputs
        Get
            Return mVentImprovement
        End Get
        Set(ByVal value As ImprovementInputs)
            mVentImprovement = value
        End Set
    End Property

    <CheckDataAttribute>
    Sub ValidateDataVent(ByVal msgs As DataAttributes.MessageList)
        ' A flow rate is required only when some ventilation type is chosen and the system is
        ' either not controllable or the library is newer than the cutoff date. With an older
        ' library, a controllable system may keep a flow of 0. And and Or do not short-circuit, so
        ' EnergyLibraryVersion() runs on every call.
        If MaxFlow <= 0 And VentType <> VentilationType.None And (Not IsControllable Or EnergyLibraryVersion() > #4/11/2014#) Then
            msgs.AddMessage("MaxFlow", "You must enter a Maximum Flow Rate for the Ventilation System.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
        ' The two checks are independent, so a single call can add both errors.
        If VentType = VentilationType.HRV And Not BalancedFlowSys Then
            msgs.AddMessage("BalancedFlowSys", "HRV ventilation systems must be modeled with balanced flow. If you get this error after opening an existing file, verify the mechanical ventilation inputs and try pressing pressing calculate again.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
    End Sub

    ''' <summary>
    ''' For example, with natural infiltration of 60 and a MaxFlow of 80, a balanced system gives
    ''' 140 and an unbalanced one gives sqrt(3600 + 6400) = 100. With type None, MaxFlow is ignored
    ''' even if it is set.
    ''' </summary>
    Function CombinedAirFlow(ByVal naturalInfil As Single) As Single
        Select Case VentType
            Case Is = VentilationType.None
                Return naturalInfil
            Case Else
                If BalancedFlowSys Then
                    Return naturalInfil + MaxFlow
                Else
                    Return CSng(System.Math.Sqrt(naturalInfil ^ 2 + MaxFlow ^ 2))
                End If
        End Select
    End Function

    Public Function GetLevels(ByVal cityCostLevel As Integer) As List(Of EfficiencyLevelInfo) Implements IHasLibraryImprovementCosts.GetLevels
        Dim levels As New List(Of EfficiencyLevelInfo)
        ' The library key is 700 plus the chosen improvement ID, so an ImproveID of 3 looks up
        ' record 703.
        Dim miscImprov As MiscellaneousImprovement = DirectCast(EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of MiscellaneousImprovement)(700 + VentImprovement.ImproveID), EnergyLibraryObject).Clone()

        Dim level As New EfficiencyLevelInfo()
        level.ID = CType(miscImprov, EnergyLibraryObject).ID
        level.DIYadjustment = CSng(ChgNull(miscImprov.DIYAdjustment, 0.0))
        level.LevelDescription = CType(miscImprov, EnergyLibraryObject).Name
        With level
            ' The cost is interpolated between the record's low and high costs for the city's cost
            ' level, and the low cost doubles as the sort key. The list always holds exactly this
            ' one level.
            .InitialCost = InterpolatedCost(miscImprov.LowCost.Value, miscImprov.HighCost.Value, cityCostLevel)
            .EfficiencySortKey = miscImprov.LowCost.Value
        End With
        levels.Add(level)
        Return levels
    End Function

    ''' <summary>
    ''' Booleans and MaxFlow are converted to text by string concatenation, and every line,
    ''' including the last, ends with a CRLF.
    ''' </summary>
    Function Description() As String
        Return "Ventilation Type: " & VentType.ToString("G") & vbCrLf &
            "Is Controllable: " & IsControllable & vbCrLf &
            "Balanced Flow: " & BalancedFlowSys & vbCrLf &
            "Max Flow: " & MaxFlow & " cfm" & vbCrLf
    End Function
End Class
