' Models each light or appliance as an existing load paired with an optional retrofit load, and
' exposes that pair as an improvement for costing and reporting. LightOrAppliancePrePost keeps
' both loads' seasonality category equal to its own CategoryID, and keeps its Name and proposed
' notes in step with an ImprovementInputs object in both directions. ActiveLoad switches to the
' proposed load only once the improvement is applied and the loads differ. LightsAndAppliancesList
' sums fuel use, indoor and garage heat gains, or per-category totals over its records for the
' active, existing or proposed load. Setpoint stores thermostat settings and offers one costed
' efficiency level read from the energy library.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports AkWarmEnergyLibraryEntities
Imports DataAttributes

''' <summary>
''' Adapts one pre/post record to IImprovementInfo by holding a reference to it and reading cost,
''' life and descriptions from it on each access.
''' </summary>
Public Class LightOrApplianceImpRec
    Implements IImprovementInfo

    Dim mLightOrAppliance As LightOrAppliancePrePost

    Public Sub New(ByVal theLightOrAppliance As LightOrAppliancePrePost)
        mLightOrAppliance = theLightOrAppliance
    End Sub

    Public ReadOnly Property Costs As ImproveCostCalc Implements IImprovementInfo.Costs
        Get
            ' InitialCost ignores its city cost level and returns ProposedCost, so the -1 has no
            ' effect. ImprovementLife rounds Life with CInt, so a Life of 10.5 gives 10 and 11.5
            ' gives 12.
            Return New ImproveCostCalc(mLightOrAppliance.InitialCost(-1), mLightOrAppliance.ImprovementLife())
        End Get
    End Property

    Public ReadOnly Property Description As String Implements IImprovementInfo.Description
        Get
            Return mLightOrAppliance.Description
        End Get
    End Property

    Public ReadOnly Property DescriptionFile As String _
        Implements IImprovementInfo.DescriptionFile
        Get
            Return mLightOrAppliance.DescriptionFile
        End Get
    End Property

    ''' <summary>
    ''' Costs reads straight from the wrapped record on every access, so none of these arguments
    ''' change the reported cost.
    ''' </summary>
    Public Sub DetermineCosts(CityCostLevel As Short, UseDIY As Boolean, CostAdj As Single, _
                              CostAdjAbsolute As Single, SizeMult As Single, _
                              CalcPV As BusUtil.CostPV) _
                              Implements IImprovementInfo.DetermineCosts

    End Sub
End Class

''' <summary>
''' One load before and after a possible retrofit. When ExistingAndProposedSame is True,
''' ProposedLoad hands back the existing load object itself, so both names refer to one load.
''' </summary>
<Serializable()> _
Public Class LightOrAppliancePrePost
    Implements IImprovement

    Private _CategoryID As Integer
    Public Property CategoryID() As Integer
        Set(ByVal value As Integer)
            _CategoryID = value
            ExistingLoad.SeasonalityCategoryID = value
            If _ProposedLoad IsNot Nothing Then
                _ProposedLoad.SeasonalityCategoryID = value
            End If
        End Set
        Get
            Return _CategoryID
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing for a none or missing ID, and also when the library lookup throws.
    ''' ImprovementCategory and SubCategory read CategoryName from this result without a check, so
    ''' they need an ID that resolves.
    ''' </summary>
    Public ReadOnly Property Category() As LightsAndAppliancesCategories
        Get
            If NoneOrMissing(_CategoryID) Then
                Return Nothing
            End If
            Try
                Return EnergyLibrary.GetEnergyLibraryObject(Of LightsAndAppliancesCategories)(_CategoryID)
            Catch
                Return Nothing
            End Try
        End Get
    End Property

    Private _Name As String = ""
    ''' <summary>
    ''' The setter copies the name into the inputs' Location. If that raises InputsChanged, the
    ''' handler finds Name already equal and writes nothing back.
    ''' </summary>
    <NotZeroLengthAttribute(Message:="Please Enter a Name for this load.")> _
    Public Property Name() As String
        Set(ByVal value As String)
            _Name = value
            _ImprovementInputs.Location = value
        End Set
        Get
            Return _Name
        End Get
    End Property

    Public Enum LightOrApplianceLocation
        Indoors
        Garage
        Outdoors
    End Enum
    ''' <summary>
    ''' IntGainGr leaves Outdoors loads out of internal heat gains; Garage and Indoors loads are
    ''' counted.
    ''' </summary>
    Private _Location As LightOrApplianceLocation = LightOrApplianceLocation.Indoors
    Public Property Location() As LightOrApplianceLocation
        Set(ByVal value As LightOrApplianceLocation)
            _Location = value
        End Set
        Get
            Return _Location
        End Get
    End Property

    Private _ExistingLoad As New LightOrAppliance
    ''' <summary>
    ''' The getter re-applies CategoryID whenever the two differ, which covers a load assigned later
    ''' through the setter or one that arrived with another ID.
    ''' </summary>
    Public Property ExistingLoad() As LightOrAppliance
        Set(ByVal value As LightOrAppliance)
            _ExistingLoad = value
        End Set
        Get
            If _ExistingLoad.SeasonalityCategoryID <> CategoryID Then
                _ExistingLoad.SeasonalityCategoryID = CategoryID
            End If
            Return _ExistingLoad
        End Get
    End Property

    Private _ProposedLoad As LightOrAppliance = Nothing
    ''' <summary>
    ''' The setter reads value.Notes, so it needs a non-Nothing load, and it copies those notes into
    ''' the inputs.
    ''' </summary>
    Public Property ProposedLoad() As LightOrAppliance
        Set(ByVal value As LightOrAppliance)
            _ProposedLoad = value
            _ImprovementInputs.Note = value.Notes
        End Set
        Get
            ' With no retrofit the existing load is returned, so edits made through ProposedLoad
            ' change the existing load.
            If ExistingAndProposedSame Then
                Return ExistingLoad
            End If
            ' A blank load is created on first access and given the current category.
            If _ProposedLoad Is Nothing Then
                _ProposedLoad = New LightOrAppliance
                _ProposedLoad.SeasonalityCategoryID = CategoryID
                Return _ProposedLoad
            End If
            If _ProposedLoad.SeasonalityCategoryID <> CategoryID Then
                _ProposedLoad.SeasonalityCategoryID = CategoryID
            End If
            Return _ProposedLoad
        End Get
    End Property

    ''' <summary>
    ''' True by default, meaning no retrofit. Setting False when no proposed load exists yet seeds
    ''' one with a clone of the existing load, which also copies its notes into the inputs. Setting
    ''' True again keeps the stored proposed load for later.
    ''' </summary>
    Private _ExistingAndProposedSame As Boolean = True
    Public Property ExistingAndProposedSame() As Boolean
        Set(ByVal value As Boolean)
            _ExistingAndProposedSame = value
            If Not _ExistingAndProposedSame AndAlso _ProposedLoad Is Nothing Then
                ProposedLoad = ExistingLoad.Clone
            End If
        End Set
        Get
            Return _ExistingAndProposedSame
        End Get
    End Property

    Private _ProposedCost As Single = 0
    Public Property ProposedCost() As Single
        Set(ByVal value As Single)
            _ProposedCost = value
        End Set
        Get
            Return _ProposedCost
        End Get
    End Property

    ''' <summary>
    ''' Defaults to 10 years. The attribute limits entries to between 1 and 30.
    ''' </summary>
    Private _Life As Single = 10
    <ValidNumberRange(1, 30, Message:="Please enter the Life of the Light/Appliance retrofit between 1 and 30 years")> _
    Public Property Life() As Single
        Set(ByVal value As Single)
            _Life = value
        End Set
        Get
            Return _Life
        End Get
    End Property

    ''' <summary>
    ''' Cost is only required once a retrofit is specified. A zero or negative ProposedCost is
    ''' reported as an error against the ProposedCost field.
    ''' </summary>
    <CheckData()> _
    Public Sub ValidateData(ByVal msgs As MessageList)
        If Not ExistingAndProposedSame Then
            If ProposedCost <= 0 Then
                msgs.AddMessage("ProposedCost", "Please enter a Cost for the proposed retrofit.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both conditions must hold before the proposed load is used. Applied is not serialized, so a
    ''' freshly deserialized record reports its existing load.
    ''' </summary>
    Function ActiveLoad() As LightOrAppliance
        If Applied And Not ExistingAndProposedSame Then
            Return ProposedLoad
        End If
        Return ExistingLoad
    End Function

    Private _ImprovementApplied As Boolean = False
    <XmlIgnoreAttribute()> _
    Public Property Applied() As Boolean Implements IImprovement.Applied
        Set(ByVal value As Boolean)
            _ImprovementApplied = value
        End Set
        Get
            Return _ImprovementApplied
        End Get
    End Property

    ''' <summary>
    ''' A record can be offered as an improvement only when its proposed load is separate from its
    ''' existing load.
    ''' </summary>
    Public Function Available() As Boolean Implements IImprovement.Available
        Return Not ExistingAndProposedSame
    End Function

    Public Function ImprovementCategory() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
        ' Kitchen and Laundry share Cooking_Drying. "Other" and any unmatched name both map to
        ' Other_Electrical.
        Select Case Category.CategoryName
            Case "Lighting"
                Return ImprovementItemResults.ImproveCategory.Lighting
            Case "Refrigeration"
                Return ImprovementItemResults.ImproveCategory.Refrigeration
            Case "Kitchen", "Laundry"
                Return ImprovementItemResults.ImproveCategory.Cooking_Drying
            Case "Other"
                Return ImprovementItemResults.ImproveCategory.Other_Electrical
            Case Else
                Return ImprovementItemResults.ImproveCategory.Other_Electrical
        End Select
    End Function

    Public Function SubCategory() As String Implements IImprovement.SubCategory
        Return Category.CategoryName
    End Function

    Public Function Description() As String Implements IImprovement.Description
        ' Matching descriptions, including the no-retrofit case where both are the same object,
        ' give "Improve usage of X". For example, existing 4 "60W bulb" and proposed 4 "LED" give
        ' "Replace 4 60W bulb with 4 LED".
        If ProposedLoad.Description = ExistingLoad.Description Then
            Return "Improve usage of " & ProposedLoad.Description
        Else
            Return "Replace " & ExistingLoad.Quantity & " " & ExistingLoad.Description _
                    & " with " & ProposedLoad.Quantity & " " & ProposedLoad.Description
        End If
    End Function
    Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile
        Return ""
    End Function
    Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
        Return ExistingLoad.Description
    End Function
    Public Function ImproveID() As Short Implements IImprovement.ImproveID
        Return -99
    End Function
    Public Function OptimalID() As Short Implements IImprovement.OptimalID
        Return -99
    End Function
    Public Sub OptimizeEfficiencyLevel(ByVal energyCalculator As IEnergyCalculator, ByVal cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel

    End Sub
    ''' <summary>
    ''' The city cost level is ignored; the cost is the user-entered ProposedCost.
    ''' </summary>
    Public Function InitialCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
        Return ProposedCost
    End Function
    Public Function MaintenanceCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
        Return 0
    End Function
    ''' <summary>
    ''' CInt rounds to the nearest integer, with halves going to the even number.
    ''' </summary>
    Public Function ImprovementLife() As Integer Implements IImprovement.Life
        Return CInt(Life)
    End Function
    'Name stored for summary purposes
    Public Function ImprovementLocation() As String Implements IImprovement.Location
        Return Name
    End Function
    Public Function Note() As String Implements IImprovement.Note
        ' With no retrofit these are the existing load's notes, because ProposedLoad returns that
        ' load.
        Return ProposedLoad.Notes
    End Function
    Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
        Return New List(Of String)
    End Function

    ''' <summary>
    ''' Declared WithEvents so InputsChanged is routed to the handler below. Assigning a new
    ''' instance through the setter rebinds the handler to it.
    ''' </summary>
    Private WithEvents _ImprovementInputs As New ImprovementInputs
    <XmlIgnoreAttribute()> _
    Public Property ImprovementInputs() As ImprovementInputs
        Set(ByVal value As ImprovementInputs)
            _ImprovementInputs = value
            ' A newly assigned inputs object overwrites the record's Name and the proposed notes,
            ' rather than the other way round.
            Name = _ImprovementInputs.Location
            ProposedLoad.Notes = _ImprovementInputs.Note
        End Set
        Get
            ' Before returning, the getter pushes the current Name and notes into the inputs, so
            ' they reflect changes made directly on the record.
            If Name <> _ImprovementInputs.Location Then
                _ImprovementInputs.Location = Name
            End If
            If ProposedLoad.Notes <> _ImprovementInputs.Note Then
                _ImprovementInputs.Note = ProposedLoad.Notes
            End If
            Return _ImprovementInputs
        End Get
    End Property
    ''' <summary>
    ''' Carries edits made in the inputs back to the record. The inequality checks skip writes when
    ''' the values already match, so syncing stops after one pass.
    ''' </summary>
    Private Sub _ImprovementInputs_InputsChanged(ByVal PropertyName As String) Handles _ImprovementInputs.InputsChanged
        Select Case PropertyName
            Case "Location"
                If Name <> _ImprovementInputs.Location Then
                    Name = _ImprovementInputs.Location
                End If
            Case "Note"
                If ProposedLoad.Notes <> _ImprovementInputs.Note Then
                    ProposedLoad.Notes = _ImprovementInputs.Note
                End If
        End Select
    End Sub

End Class

''' <summary>
''' A bindable list of pre/post records whose totals are computed fresh on each call and are not
''' cached.
''' </summary>
<Serializable()> _
Public Class LightsAndAppliancesList
    Inherits BindingList(Of LightOrAppliancePrePost)

    Public Sub New()
        MyBase.New()
    End Sub
    Public Enum LoadToUse
        Active
        Existing
        Proposed
    End Enum
    ''' <summary>
    ''' Starts from an empty dictionary and merges each record's monthly fuel use into it with
    ''' AddOther. An empty list returns the empty dictionary.
    ''' </summary>
    Public Function FuelConsumption(Optional ByVal WhichLoad As LoadToUse = LoadToUse.Active) As MonthArrayDictionary(Of EnergyUtil.FuelType)
        Dim retVal As MonthArrayDictionary(Of EnergyUtil.FuelType) = New MonthArrayDictionary(Of EnergyUtil.FuelType)(False)
        For Each LightOrAppliance As LightOrAppliancePrePost In Me
            Select Case WhichLoad
                Case LoadToUse.Active
                    retVal.AddOther(LightOrAppliance.ActiveLoad.FuelUse)
                Case LoadToUse.Existing
                    retVal.AddOther(LightOrAppliance.ExistingLoad.FuelUse)
                Case LoadToUse.Proposed
                    retVal.AddOther(LightOrAppliance.ProposedLoad.FuelUse)
            End Select
        Next
        Return retVal
    End Function
    ''' <summary>
    ''' Adds each non-outdoor record's monthly heat gains into one accumulating MonthArray.
    ''' </summary>
    Public Function IntGainGr(Optional ByVal WhichLoad As LoadToUse = LoadToUse.Active) As MonthArray
        Dim retVal As MonthArray = New MonthArray(True)
        For Each LightOrAppliance As LightOrAppliancePrePost In Me
            If LightOrAppliance.Location <> LightOrAppliancePrePost.LightOrApplianceLocation.Outdoors Then
                Select Case WhichLoad
                    Case LoadToUse.Active
                        retVal.AddArray(LightOrAppliance.ActiveLoad.HeatGains)
                    Case LoadToUse.Existing
                        retVal.AddArray(LightOrAppliance.ExistingLoad.HeatGains)
                    Case LoadToUse.Proposed
                        retVal.AddArray(LightOrAppliance.ProposedLoad.HeatGains)
                End Select
            End If
        Next
        Return retVal
    End Function
    ''' <summary>
    ''' Unlike the other totals, this defaults to the existing load. It returns one entry per
    ''' library category, in library order, including categories with no loads.
    ''' </summary>
    Public Function CategoryFuelSummaryList(Optional ByVal WhichLoad As LoadToUse = LoadToUse.Existing) As List(Of SummaryListElementByFuel)
        Dim retVal As List(Of SummaryListElementByFuel) = New List(Of SummaryListElementByFuel)
        For Each Category As LightsAndAppliancesCategories In EnergyLibrary.GetEnergyLibraryObjectAll(Of LightsAndAppliancesCategories)
            ' Matches records to the category by ID, so records whose CategoryID is not in the
            ' library do not appear in any entry.
            Dim LoadsForCategory As IEnumerable(Of LightOrAppliancePrePost) = _
                     From TestLoad In Me Where TestLoad.CategoryID = Category.ID
            Dim CategorySummary As New SingleDictionary(Of EnergyUtil.FuelType)
            For Each LightOrApplicance As LightOrAppliancePrePost In LoadsForCategory
                Dim FuelConsumed As MonthArrayDictionary(Of EnergyUtil.FuelType)
                Select Case WhichLoad
                    Case LoadToUse.Active
                        FuelConsumed = LightOrApplicance.ActiveLoad.FuelUse
                    Case LoadToUse.Existing
                        FuelConsumed = LightOrApplicance.ExistingLoad.FuelUse
                    Case LoadToUse.Proposed
                        FuelConsumed = LightOrApplicance.ProposedLoad.FuelUse
                    Case Else
                        FuelConsumed = LightOrApplicance.ExistingLoad.FuelUse
                End Select
                For Each Fuel As EnergyUtil.FuelType In FuelConsumed.Keys
                    ' Uses only element 0 of each monthly array, multiplied by HoursInMonth(0) and
                    ' scaled down by a million. For example, a value of 100 with HoursInMonth(0)
                    ' of 50 adds 0.005.
                    CategorySummary(Fuel) += (FuelConsumed(Fuel)(0) * MonthArray.HoursInMonth(0)) / 10 ^ 6
                Next
            Next
            Dim CategorySummaryByFuel As New SummaryByFuel
            CategorySummaryByFuel.LoadFromDictionary(CategorySummary)
            retVal.Add(New SummaryListElementByFuel(Category.ID, Category.CategoryName, CategorySummaryByFuel))
        Next
        Return retVal
    End Function
End Class
''' <summary>
''' Thermostat setpoint and setback extent, plus the inputs used to offer a thermostat improvement
''' costed from the library.
''' </summary>
<Serializable()> _
Public Class Setpoint
    Inherits SmartObject
    Implements IHasLibraryImprovementCosts

    Public Sub New()
        ' The inputs' ImproveID is set to 0 as soon as the object is constructed.
        ImpTherm.ImproveID = 0
    End Sub

    Private mSetpointTemp As Single = 70
    Public Property SetpointTemp() As Single
        Get
            Return mSetpointTemp
        End Get
        Set(ByVal Value As Single)
            mSetpointTemp = Value
        End Set
    End Property
    Public Enum SetbackExtent
        None
        Half_of_Home
        All_of_Home
    End Enum
    Private mSetback As SetbackExtent = SetbackExtent.None
    Public Property Setback() As SetbackExtent
        Get
            Return mSetback
        End Get
        Set(ByVal Value As SetbackExtent)
            mSetback = Value
        End Set
    End Property

    'Storage and display of setback improvement inputs
    Private mImpTherm As New ImprovementInputs()
    Public Property ImpTherm() As ImprovementInputs
        Get
            Return mImpTherm
        End Get
        Set(ByVal Value As ImprovementInputs)
            mImpTherm = Value
        End Set
    End Property

    ''' <summary>
    ''' Always returns a list holding exactly one level, built from library improvement 4. The code
    ''' reads a clone of that library entry instead of the shared instance.
    ''' </summary>
    Public Function GetLevels(ByVal cityCostLevel As Integer) As List(Of EfficiencyLevelInfo) Implements IHasLibraryImprovementCosts.GetLevels
        Dim retVal As New List(Of EfficiencyLevelInfo)
        Dim thermo As MiscellaneousImprovement = _
             DirectCast(EnergyLibrary.GetEnergyLibraryObject(Of MiscellaneousImprovement)(4).Clone, MiscellaneousImprovement)
        Dim NewLevel As New EfficiencyLevelInfo
        NewLevel.ID = 4
        ' A missing DIY adjustment becomes 0.
        NewLevel.DIYadjustment = ChgNull(thermo.DIYAdjustment, 0.0R)
        NewLevel.LevelDescription = thermo.Name
        With NewLevel
            ' The initial cost is interpolated between the record's low and high costs by city
            ' cost level, and LowCost also serves as the sort key. Both use .Value, so the record
            ' needs both costs.
            .InitialCost = InterpolatedCost(thermo.LowCost.Value, thermo.HighCost.Value, cityCostLevel)
            .EfficiencySortKey = thermo.LowCost.Value
        End With
        retVal.Add(NewLevel)
        Return retVal
    End Function
End Class
