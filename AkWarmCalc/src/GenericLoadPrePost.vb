''' <summary>
''' Pairs an existing generic load with a proposed retrofit of it and presents the pair as an
''' improvement measure, a fuel user and a heat producer. While ExistingAndProposedSame is true,
''' both properties refer to one GenericLoad object. Turning that flag off clones the existing load
''' so the proposal can be edited on its own. ActiveSystem picks the proposed load only when the
''' measure is Applied and the two loads differ. Fuel use, sensible heat gain and plant load results
''' are all computed from that choice. Whenever both loads exist, the proposed load is re-pointed at
''' the existing load's HeatPlantLoads on each read and write.
''' </summary>
<Serializable()>
Public Class GenericLoadPrePost
    Inherits SmartObject
    Implements IImprovement, IGenericLoadPrePost, IFuelUserComm, IHeatProducer

	Private _EndUseType As EnergyCalcComm.EndUses
	Private _Description As String = ""
	Private _ExistingSystem As New GenericLoad
	''' <summary>
	''' Field initializers run in declaration order, so _ExistingSystem already exists here. The
	''' proposed field starts as that same object, matching the True default of
	''' _ExistingAndProposedSame.
	''' </summary>
	Private _ProposedSystem As GenericLoad = ExistingSystem
	Private _RetrofitDescription As String = ""
	Private _ExistingAndProposedSame As Boolean = True
	Private _ProposedCost As Single = 0
	Private _MaintenanceSavings As Single = 0
	Private _RetrofitLife As Single = 15

	Public Sub New()
		' do nothing.
	End Sub

	''' <summary>
	''' Only the end use is set; both load objects come from the field initializers.
	''' </summary>
	Public Sub New(ByVal newEndUseType As EnergyCalcComm.EndUses)
		EndUseType = newEndUseType
	End Sub

	Public Property EndUseType() As EnergyCalcComm.EndUses Implements IGenericLoadPrePost.EndUseType
		Get
			Return _EndUseType
		End Get
		Set(ByVal Value As EnergyCalcComm.EndUses)
			_EndUseType = Value
		End Set
	End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
	Public Property ExistingSystem() As GenericLoad
		Get
            Return _ExistingSystem
		End Get
		Set(ByVal Value As GenericLoad)
			_ExistingSystem = Value
        End Set
	End Property
    Public ReadOnly Property ExistingSystemObject() As Object Implements IGenericLoadPrePost.ExistingSystemObject
        Get
            Return Me.ExistingSystem
        End Get
    End Property
    Public Property ProposedSystem() As GenericLoad
        Get
            ' Each read re-points the proposed load at the existing load's plant loadings, so both
            ' loads use one PlantLoadings object.
            If Not _ProposedSystem Is Nothing AndAlso Not _ExistingSystem Is Nothing Then
                _ProposedSystem.HeatPlantLoads = _ExistingSystem.HeatPlantLoads
            End If
            Return _ProposedSystem
        End Get
        Set(ByVal Value As GenericLoad)
            _ProposedSystem = Value
            ' A load assigned from outside, such as a clone, is also linked to the existing plant
            ' loadings.
            If Not _ProposedSystem Is Nothing AndAlso Not _ExistingSystem Is Nothing Then
                _ProposedSystem.HeatPlantLoads = _ExistingSystem.HeatPlantLoads
            End If
        End Set
    End Property
    Public ReadOnly Property ProposedSystemObject() As Object Implements IGenericLoadPrePost.ProposedSystemObject
        Get
            Return Me.ProposedSystem
        End Get
    End Property
    Public Property RetrofitDescription() As String Implements IGenericLoadPrePost.RetrofitDescription
        Get
            Return _RetrofitDescription
        End Get
        Set(ByVal Value As String)
            _RetrofitDescription = Value
        End Set
    End Property
    Public Property ExistingAndProposedSame() As Boolean Implements IGenericLoadPrePost.ExistingAndProposedSame
        Get
            Return _ExistingAndProposedSame
        End Get
        Set(ByVal Value As Boolean)
            _ExistingAndProposedSame = Value
            ' Setting True makes both properties refer to the existing load, dropping any separate
            ' proposal. Setting False clones only when there is no proposal or it is still the
            ' shared object, so a proposal that is already separate survives repeated False sets.
            If Me._ExistingAndProposedSame Then
                Me.ProposedSystem = Me.ExistingSystem
            Else
                If Me.ProposedSystem Is Nothing Or Me.ProposedSystem Is Me.ExistingSystem Then
                    ' The clone then passes through the ProposedSystem setter, which replaces its
                    ' plant loadings with the existing ones.
                    Me.ProposedSystem = CType(Me.ExistingSystem.Clone(), GenericLoad)
                End If
            End If
        End Set
    End Property
    Public Property ProposedCost() As Single Implements IGenericLoadPrePost.ProposedCost
        Get
            Return _ProposedCost
        End Get
        Set(ByVal Value As Single)
            _ProposedCost = Value
        End Set
    End Property
    Public Property MaintenanceSavings() As Single Implements IGenericLoadPrePost.MaintenanceSavings
        Get
            Return _MaintenanceSavings
        End Get
        Set(ByVal Value As Single)
            _MaintenanceSavings = Value
        End Set
    End Property
    <DataAttributes.ValidNumberRange(1, 50, Message:="Please enter the Life of the Retrofit between 1 and 50 years.")> _
    Public Property RetrofitLife() As Single Implements IGenericLoadPrePost.RetrofitLife
        Get
            Return _RetrofitLife
        End Get
        Set(ByVal Value As Single)
            _RetrofitLife = Value
        End Set
    End Property
    <DataAttributes.CheckData()> _
    Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        ' Retrofit cost and description are required only when the proposal is separate from the
        ' existing load.
        If Not Me.ExistingAndProposedSame Then
            If Me.ProposedCost <= 0 Then
                msgs.AddMessage("ProposedCost", "Please enter a Cost for the Retrofit.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
            End If
            If Me.RetrofitDescription.Trim.Length = 0 Then
                msgs.AddMessage("RetrofitDescription", "Please enter a Description of the Retrofit.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
            End If
        End If
    End Sub

    Private Function ActiveSystem() As GenericLoad
        ' Returns the proposed load only when the measure is applied and a separate proposal
        ' exists. Otherwise results reflect the existing load, even when Applied is True.
        If Me.Applied And Not Me.ExistingAndProposedSame Then
            Return ProposedSystem
        Else
            Return ExistingSystem
        End If
    End Function

    Public Function Available() As Boolean Implements IImprovement.Available
        ' The measure can be offered only when a separate proposal exists.
        Return Not Me.ExistingAndProposedSame
    End Function

    ''' <summary>
    ''' Excluded from XML serialization, so an object read back from XML starts with the measure not
    ''' applied.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public Property Applied() As Boolean Implements IImprovement.Applied
        Get
            Return Me._ImprovementApplied
        End Get
        Set(ByVal Value As Boolean)
            Me._ImprovementApplied = Value
        End Set
    End Property

    Private _ImprovementApplied As Boolean = False

    Public Function Description1() As String Implements IImprovement.Description
        Return Me.RetrofitDescription
		End Function

    Public Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
        Return ImprovementItemResults.ImproveCategory.Other
    End Function

    Public Function SubCategory() As String Implements IImprovement.SubCategory
        ' TypeName gives the runtime type name of the existing load; for a plain GenericLoad that
        ' is "GenericLoad".
        Return TypeName(Me.ExistingSystem)
    End Function
    Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
        Return Me.Description
    End Function

    ''' <summary>
    ''' The retrofit cost is returned as entered; the city cost level is not applied.
    ''' </summary>
    Public Function InitialCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
        Return Me.ProposedCost
    End Function

    Public Function Life() As Integer Implements IImprovement.Life
        ' CInt rounds to the nearest integer, with halves going to the even value, so a life of
        ' 15.5 gives 16 and 14.5 gives 14.
        Return CInt(Me.RetrofitLife)
    End Function

    Public Function MaintenanceCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
        ' Savings are reported as a negative maintenance cost, so savings of 50 give -50.
        Return -1 * Me.MaintenanceSavings
    End Function

	Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile
		Return ""
	End Function

    Public Function ImproveID() As Short Implements IImprovement.ImproveID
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

    Public Function SelectedBoilerplate() As System.Collections.Generic.List(Of String) Implements IImprovement.SelectedBoilerplate
		Return New List(Of String)
	End Function

    Public Sub OptimizeEfficiencyLevel(ByVal energyCalculator As IEnergyCalculator, ByVal cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel
		'no equipment to be optimized
	End Sub

    ''' <summary>
    ''' Wraps the active load's per-fuel hourly use under this object's end use, so the result is
    ''' keyed first by end use and then by fuel.
    ''' </summary>
    Public Function HourlyFuelUse() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) Implements IFuelUserComm.HourlyFuelUse
        Return New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) _
        From {{Me.EndUseType, Me.ActiveSystem.HourlyFuelUse}}
    End Function

    Public Function ElectricPeakLoad() As MonthArrayOfTypicalWeek Implements IFuelUserComm.ElectricPeakLoad
        ' Recomputes the whole hourly fuel use, then selects the electric entry under this
        ' object's end use.
        Return Me.HourlyFuelUse.Item(Me.EndUseType).Item(EnergyUtil.FuelType.Electric)
    End Function

    Public Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) _
      Implements IHeatProducer.HourlyLatentHeatGain

        ' No latent gain is modelled; a new empty dictionary is returned.
        Return New DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    End Function

    Public Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum) _
      Implements IHeatProducer.HourlySensibleHeatGain

        Return Me.ActiveSystem.HourlySensibleHeatGain
    End Function

    ''' <summary>
    ''' Averages the active load's scheduled heating load into monthly values, then scales them by
    ''' the percent assigned to the given plant. A plant not in the list gets a new MonthArray(True)
    ''' instead.
    ''' </summary>
    Public Function MonthlyHeatingPlantLoad(ByVal PlantType As PlantLoadings.EvaluationType, ByVal PlantID As Integer) As MonthArray

        Dim returnMonthArray As MonthArray = Me.ActiveSystem.HeatingLoad.AverageToMonthArray
        ' Looks up the plant list for the requested evaluation type. Find returns Nothing when no
        ' entry has this PlantID.
        Dim plantLoad As PlantLoadPercent = Me.ActiveSystem.HeatPlantLoads(PlantType).Find(Function(x) x.PlantID = PlantID)
        If plantLoad Is Nothing Then Return New MonthArray(True)
        Dim loadPctBySystemToPlant As Single = plantLoad.LoadPercent
        ' For 4000 Btu in a month and a 25 percent loading, that month becomes 1000.
        returnMonthArray.MultiplyScalar(loadPctBySystemToPlant / 100.0F)
        Return returnMonthArray

    End Function
End Class
