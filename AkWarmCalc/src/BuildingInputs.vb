' Holds every input for one building energy audit: identification, location and utility choices,
' spaces, shell, HVAC, loads, schedules, fuel records and images, plus the warnings and validation
' messages produced about them. Setting the reference city or a utility writes the value straight
' into the shared FuelPrices object, so fuel pricing follows those selections as they are made.
' Generic loads added to OtherGenericLoads are linked to the building's existing and proposed heat
' plants as soon as they enter the list. ValidateData adds cross-object rules on top of the
' attribute checks on individual properties, and it uses UsedFuels, gathered from cooking, clothes
' drying and heat plants, to decide which fuel prices must be valid.
Imports System.ComponentModel
Imports AkWarmCalc.BuildingInputs
Imports AkWarmEnergyLibrary
Imports DataAttributes
Imports Solnoria.Lib.CheckDigit

<Serializable()> _
Public Class BuildingInputs
    Inherits SmartObject
    Implements IHasLocation


#Region "Enumerations"
    ''' <summary>
    ''' Building types all use negative codes from -99 to -73, so Missing shares the -99 value that
    ''' the InvalidValue attribute on BuildingType rejects.
    ''' </summary>
    Enum CommercialBuildingTypes
        <EnumDescription("[Missing]")> Missing = -99
        <EnumDescription("Education - K-12 Single classroom/portable")> Education_Single = -98
        <EnumDescription("Education - K-12 School less than 30,000 SF")> Education_Less_Than_30000 = -97
        <EnumDescription("Education - K-12 School greater than 30,000 SF")> Education_Greater_Than_30000 = -96
        <EnumDescription("Health Care - Nursing/Residential Care")> Health_Care_Nurse = -95
        <EnumDescription("Health Care - Hospitals Less than 50,000 SF")> Health_Care_Hospital_Less_Than_50000 = -94
        <EnumDescription("Health Care - Hospitals Greater than 50,000 SF")> Health_Care_Hospital_Greater_Than_50000 = -93
        <EnumDescription("Strip Mall")> Strip_Mall = -92
        <EnumDescription("Enclosed Mall")> Enclosed_Mall = -91
        <EnumDescription("Retail - food")> Retail_Food = -90
        <EnumDescription("Retail - non-food")> Retail_Non_Food = -89
        <EnumDescription("Office Less than 20,000 SF")> Office_Less_Than_20000 = -88
        <EnumDescription("Office 20,000 - 50,000 SF")> Office_20000_To_50000 = -87
        <EnumDescription("Office Greater than 50,000 SF")> Office_Greater_Than_50000 = -86
        <EnumDescription("Public Assembly")> Public_Assembly = -85
        <EnumDescription("Public Order and Safety")> Public_Order = -84
        <EnumDescription("Residential - Single-Family Detached")> Residential_Detached = -83
        <EnumDescription("Residential - Single-Family Attached")> Residential_Attached = -82
        <EnumDescription("Residential - Multi-Family 2-4 Units")> Residential_Multi_Fam_2_4_Units = -81
        <EnumDescription("Residential - Multi-Family 5+ Units")> Residential_Multi_Fam_5_Plus_Units = -80
        <EnumDescription("Warehousing and Wholesale")> Warehousing = -79
        <EnumDescription("Accommodation Services - External Door Motel type")> Accommodations_Motel = -78
        <EnumDescription("Accommodation Services - Internal Door Hotel type")> Accommodations_Hotel = -77
        <EnumDescription("Accommodation Services - Up to 4 stories")> Accommodations_4_story = -76
        <EnumDescription("Accommodation Services - Greater than 4 stories")> Accommodations_Greater_Than_4_Story = -75
        <EnumDescription("Food Service and Drinking Places")> Food_Services = -74
        <EnumDescription("Other")> Other = -73
    End Enum

    ''' <summary>
    ''' Values run from 0 in declaration order, and As_Is (0) is the default for AuditType.
    ''' </summary>
    Enum AudType
        <EnumDescription("As-Is")> As_Is
        <EnumDescription("Post Improvement")> Post_Improvement
        <EnumDescription("From Plans")> From_Plans
        <EnumDescription("SOLNORIA Public Housing As-Is")> Pub_Housing_As_Is
        <EnumDescription("SOLNORIA Public Housing Post")> Pub_Housing_Post
    End Enum

    Public Enum LocationCondx
        <EnumDescription("Unconditioned Space")> Unconditioned_Space
        <EnumDescription("Semi-Conditioned Space")> Semi_Conditioned_Space
        <EnumDescription("Conditioned Space")> Conditioned_Space
    End Enum
#End Region

#Region "Properties"

    ''' <summary>
    ''' The empty-string defaults on the name, occupant and address fields fail their NotZeroLength
    ''' checks until the user enters something.
    ''' </summary>
    <NotZeroLength(Message:="Please enter the Building's Name.")> _
    Property BldgName() As String = ""
    <NotZeroLength(Message:="Please enter the Occupants of the Building.")> _
    Property BldgOccupants() As String = ""
    Property BldgOwner() As New NameAddress
    Property BldgContact() As New NameAddress
    Property Auditor() As New NameAddress
    Property AuditorNumber() As String = ""
    Property ARISLocationID() As Integer?
    Property BldgSpaceList() As BuildingSpaceList = New BuildingSpaceList
    <NotZeroLength(Message:="Please enter the Building's Physical Address.")> Property BldgAddr() As String = ""
    <NotZeroLength(Message:="Please enter the Zip where the Building is Located.")> Property BldgZip() As String = ""
    <NotZeroLength(Message:="Please enter the City where the Building is Located.")> Property BldgCity() As String = ""
    Property BldgState() As String = "AK"
    ''' <summary>
    ''' A value of -99 means no city has been chosen, and the InvalidValue attribute reports it
    ''' until a real city is selected.
    ''' </summary>
    Private mReferenceCity As Short = -99
    <InvalidValue(-99, Message:="Please Select the closest City in the list.")> _
    Property ReferenceCity() As Short
        Get
            Return mReferenceCity
        End Get
        Set(ByVal Value As Short)
            ' The city is stored here and in mFuelPrices together; replacing the FuelPrices
            ' property later does not re-apply it, so the new object keeps whatever CityID it
            ' already carries.
            mReferenceCity = Value
            mFuelPrices.CityID = Value
        End Set
    End Property
    ''' <summary>
    ''' Satisfies IHasLocation by exposing the same value as ReferenceCity.
    ''' </summary>
    Public Function CityID() As Short Implements IHasLocation.CityID
        Return ReferenceCity
    End Function
    Private mElectricUtility As Short = -99
    <InvalidValue(-99, Message:="Please select an Electric Utility.")> _
    Property ElectricUtility() As Short
        Get
            Return mElectricUtility
        End Get
        Set(ByVal Value As Short)
            ' Each utility setter forwards the selection to the fuel price object under its own
            ' fuel type, so FuelPrices receives the choice at the moment it is made.
            mElectricUtility = Value
            mFuelPrices.SetUtility(EnergyUtil.FuelType.Electric, mElectricUtility)
        End Set
    End Property
    Private mGasUtility As Short = -99
    <InvalidValue(-99, Message:="Please select a Gas Utility.")> _
    Property GasUtility() As Short
        Get
            Return mGasUtility
        End Get
        Set(ByVal Value As Short)
            mGasUtility = Value
            mFuelPrices.SetUtility(EnergyUtil.FuelType.Natural_Gas, mGasUtility)
        End Set
    End Property
    ''' <summary>
    ''' Defaults to the moment the object is constructed.
    ''' </summary>
    Property AuditDateTime() As DateTime = Now
    Private mID As String = ""
    Property ID() As String
        Get
            Return mID
        End Get
        Set(ByVal Value As String)
            mID = Value
        End Set
    End Property
    Private mLocationKey As String = ""
    Property LocationKey() As String
        Get
            Return mLocationKey
        End Get
        Set(ByVal value As String)
            mLocationKey = value
        End Set
    End Property
    Property AuditType() As AudType = AudType.As_Is
    Private mLivingUnits As Short = 0
    Property LivingUnits() As Short
        Get
            Return mLivingUnits
        End Get
        Set(ByVal Value As Short)
            mLivingUnits = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts at Missing (-99), so an unselected type fails the InvalidValue check below.
    ''' </summary>
    Private mBuildingType As CommercialBuildingTypes = CommercialBuildingTypes.Missing
    <InvalidValue(-99, Message:="Please select a Building Type")> _
    Public Property BuildingType() As CommercialBuildingTypes
        Get
            Return mBuildingType
        End Get
        Set(ByVal Value As CommercialBuildingTypes)
            mBuildingType = CType(Value, CommercialBuildingTypes)
        End Set
    End Property

    ''' <summary>
    ''' Needed only when BuildingType is Other, and ValidateData enforces that pairing.
    ''' </summary>
    Private mOtherBuildingTypeDescription As String = ""
    Property OtherBuildingTypeDescription() As String
        Get
            Return mOtherBuildingTypeDescription
        End Get
        Set(ByVal value As String)
            mOtherBuildingTypeDescription = value
        End Set
    End Property

    Private mYearBuilt As Integer = 0
    ''' <summary>
    ''' The default of 0 lies outside 1850 to 2100, so a new object fails this range check until a
    ''' year is entered.
    ''' </summary>
    <ValidNumberRange(1850, 2100, Message:="Please Enter the Year that the Building was built.")> Property YearBuilt() As Integer
        Get
            Return mYearBuilt
        End Get
        Set(ByVal Value As Integer)
            mYearBuilt = Value
        End Set
    End Property
    Property YearLastRemodel() As Integer = 0
    Private mSOLNORIANotes As String = ""
    Property SOLNORIANotes() As String
        Get
            Return mSOLNORIANotes
        End Get
        Set(ByVal value As String)
            mSOLNORIANotes = value
        End Set
    End Property
    Property OwnerNotes() As String = ""
    Property AirLeakageInfo() As AirLeakage = New AirLeakage
    Property VentSysPrePost() As New VentilationPrePost
    Property HVACsystemExistingProposed() As New HVACsystemPrePost
    Property CookingPrePost() As New AnyFuelLoadPrePost
    Public Property ClothesDryingPrePost() As New AnyFuelLoadPrePost

    ''' <summary>
    ''' Because the field is declared WithEvents, assigning a new list through the setter detaches
    ''' the handler from the old list and attaches it to the new one. Items already in an assigned
    ''' list are not processed; only later additions are.
    ''' </summary>
    Private WithEvents _OtherGenericLoads As New BindingList(Of GenericLoadPrePost)
    Public Property OtherGenericLoads() As BindingList(Of GenericLoadPrePost)
        Get
            Return _OtherGenericLoads
        End Get
        Set(value As BindingList(Of GenericLoadPrePost))
            _OtherGenericLoads = value
        End Set
    End Property

    ''' <summary>
    ''' Only additions are handled. For each new generic load, UpdatePlants is called on its plant
    ''' loads with the building's existing heat plants and the proposed ones, or with an empty
    ''' HeatPlantList when there is no proposed HVAC system. e.NewIndex locates the added item. Its
    ''' ProposedSystem may be Nothing and is then skipped.
    ''' </summary>
    Private Sub _OtherGenericLoads_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _OtherGenericLoads.ListChanged
        If e.ListChangedType = ListChangedType.ItemAdded Then
            Dim replaceHeatPlantList As New HeatPlantList
            If HVACsystemExistingProposed.ProposedSystem IsNot Nothing Then replaceHeatPlantList = HVACsystemExistingProposed.ProposedSystem.HtPlantList
            _OtherGenericLoads(e.NewIndex).ExistingSystem.HeatPlantLoads.UpdatePlants( _
                        HVACsystemExistingProposed.ExistingSystem.HtPlantList, replaceHeatPlantList)
            If _OtherGenericLoads(e.NewIndex).ProposedSystem IsNot Nothing Then
                _OtherGenericLoads(e.NewIndex).ProposedSystem.HeatPlantLoads.UpdatePlants( _
                    HVACsystemExistingProposed.ExistingSystem.HtPlantList, replaceHeatPlantList)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared with the ReferenceCity, ElectricUtility and GasUtility setters, which write into
    ''' whichever instance this field holds at that moment.
    ''' </summary>
    Private mFuelPrices As New FuelPrices(7000.0#)
    Property FuelPrices() As FuelPrices
        Get
            Return mFuelPrices
        End Get
        Set(ByVal Value As FuelPrices)
            mFuelPrices = Value
        End Set
    End Property
    Private mGeneralImprovementNote As String
    Property GeneralImprovementNote() As String
        Get
            Return mGeneralImprovementNote
        End Get
        Set(ByVal value As String)
            mGeneralImprovementNote = value
        End Set
    End Property
    Private mSelectedGeneralBoilerplate As New List(Of String)
    Property SelectedGeneralBoilerplate() As List(Of String)
        Get
            Return mSelectedGeneralBoilerplate
        End Get
        Set(ByVal value As List(Of String))
            mSelectedGeneralBoilerplate = value
        End Set
    End Property

    Private mShellComponents As ShellComponentList = New ShellComponentList
    Property ShellComponents() As ShellComponentList
        Get
            Return mShellComponents
        End Get
        Set(ByVal Value As ShellComponentList)
            mShellComponents = Value
        End Set
    End Property
    Private mElectricalLoads As AkWarmLoadsList = New AkWarmLoadsList
    Property ElectricalLoads() As AkWarmLoadsList
        Get
            Return mElectricalLoads
        End Get
        Set(ByVal Value As AkWarmLoadsList)
            mElectricalLoads = Value
        End Set
    End Property
    Private mUsageSchedules As UsageSchedulesList = New UsageSchedulesList
    Property UsageSchedules() As UsageSchedulesList
        Get
            Return mUsageSchedules
        End Get
        Set(ByVal Value As UsageSchedulesList)
            mUsageSchedules = Value
        End Set
    End Property
    Private mFuelRecordList As FuelRecordList = New FuelRecordList
    Property FuelRecords() As FuelRecordList
        Get
            Return mFuelRecordList
        End Get
        Set(ByVal Value As FuelRecordList)
            mFuelRecordList = Value
        End Set
    End Property
    Private mImageLinkList As ImageLinkList = New ImageLinkList
    Public Property ImageLinks() As ImageLinkList
        Get
            Return mImageLinkList
        End Get
        Set(ByVal value As ImageLinkList)
            mImageLinkList = value
        End Set
    End Property

    ''' <summary>
    ''' Replaced as a whole by WarningCheckBldg rather than appended to.
    ''' </summary>
    Private mWarnings As List(Of String) = New List(Of String)
    Public Property Warnings() As List(Of String)
        Get
            Return mWarnings
        End Get
        Set(ByVal value As List(Of String))
            mWarnings = value
        End Set
    End Property

    Private mValidationErrors As List(Of String) = New List(Of String)
    Public Property ValidationErrors() As List(Of String)
        Get
            Return mValidationErrors
        End Get
        Set(ByVal value As List(Of String))
            mValidationErrors = value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Runs after the field initializers, so AirLeakageInfo and its AirImprovement already exist
    ''' when the ID is set to 0.
    ''' </summary>
    Public Sub New()
        AirLeakageInfo.AirImprovement.ImproveID = 0
    End Sub

#Region "Methods"

    ''' <summary> Updates plants that have been added </summary>
    ''' <param name="PlantList">Existing system the improvement is tied to</param>
    ''' <param name="PlantLoads">List of new plants</param>
    Public Shared Sub UpdatePlantLoads(ByVal PlantList As IList, ByRef PlantLoads As List(Of PlantLoadPercent))
        ' Builds a fresh row for each plant in PlantList, reading ID and Description through late
        ' binding, so every item in the list must expose those two members.
        Dim NewPlantLoads As New List(Of PlantLoadPercent), newPlantLoad As PlantLoadPercent

        For Each plant As Object In PlantList
            newPlantLoad = New PlantLoadPercent
            newPlantLoad.PlantID = plant.ID
            newPlantLoad.PlantName = plant.Description
            NewPlantLoads.Add(newPlantLoad)
        Next

        ' Old percentages are copied onto the new row with the same PlantID. When a plant is no
        ' longer listed, Find returns Nothing, the assignment throws, and the empty Catch drops
        ' that old percentage. For example, old loads for plants 1 and 3 with a new list of 1 and
        ' 2 give row 1 with its old percent and row 2 with the default; plant 3's share
        ' disappears.
        For Each plantpercent As PlantLoadPercent In PlantLoads
            Dim newPlantPercentRow As PlantLoadPercent = NewPlantLoads.Find(Function(pl) pl.PlantID = plantpercent.PlantID)
            Try : newPlantPercentRow.LoadPercent = plantpercent.LoadPercent
            Catch ex As Exception
            End Try
        Next

        ' ByRef hands the rebuilt list back to the caller's variable, and its order follows
        ' PlantList, not the old order.
        PlantLoads = NewPlantLoads
    End Sub


    ''' <summary> Validate only object and list level objects.</summary>
    ''' <param name="msgs">The message list that gets returned to the GUI</param>
    <CheckDataAttribute()> _
    Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        ' A description is required only when the type is Other, and whitespace alone counts as
        ' empty.
        If mBuildingType = CommercialBuildingTypes.Other And OtherBuildingTypeDescription.Trim.Length = 0 Then msgs.AddMessage("OtherBuildingTypeDescription", "Please enter a Description of the Building Type.", True, ValidationMessage.SeverityLevel.Normal)
        Dim FuelRates As SingleDictionary(Of EnergyUtil.FuelType) = FuelPrices.FuelPriceDictionary
        ' Only fuels reported by UsedFuels are checked, so an unused fuel with a zero price raises
        ' nothing. A price passes when it is above 0 and at most 100000; for example, 0 or 150000
        ' each add one message naming that fuel.
        For Each s As EnergyUtil.FuelType In UsedFuels()
            If FuelRates.Item(s) <= 0 Or FuelRates.Item(s) > 100000 Then
                msgs.AddMessage("FuelPrices", "Please enter a valid fuel cost for " & EnergyUtil.FuelData(s).Name & ".", True, ValidationMessage.SeverityLevel.Normal)
            End If
        Next

        ' Flags spaces that put no floor area in the perimeter zone; unlike the other checks, it
        ' passes False as the third argument.
        If BldgSpaceList.FloorAreaPerimeter = 0 Then msgs.AddMessage("BldgSpaceList.PercentPerimeter", "Please make sure the Building Spaces have some Floor Area in the Perimeter Zone", False, ValidationMessage.SeverityLevel.Normal)

        ' A negative net-to-gross multiplier for living-space walls is reported as window and door
        ' area that exceeds the gross wall area marked for openings.
        If ShellComponents.WallNetToGrossMult(ShellComponent.IndoorTemp.Living_Space) < 0 Then _
                    msgs.AddMessage("ShellComponentList", "Your total Window + Door Area exceeds the Wall area that you have marked as having windows and doors." & vbCrLf & _
                                      "Remember to enter Wall area as Gross wall area, including Windows and Doors.", True, ValidationMessage.SeverityLevel.Normal)
    End Sub


    ''' <summary>
    ''' Creates a fresh list on each call and stores that same instance in Warnings, so later
    ''' changes to the returned list also show in Warnings.
    ''' </summary>
    Public Function WarningCheckBldg() As List(Of String)
        Dim msgs As List(Of String) = New List(Of String)
        ShellComponents.CheckCertifiedUValues(msgs)
        Warnings = msgs
        Return msgs
    End Function


    ''' <summary>
    ''' Only the shell components are recalculated here.
    ''' </summary>
    Public Sub Calculate()
        ShellComponents.Calculate()
    End Sub

    ''' <summary> Returns a list of fuels used by loads and plants.  
    ''' <para>Do not need a duplicate check since a dictionary approach is used</para>  </summary>
    ''' <returns>List of Energy Utility Fuel Types</returns>
    Public Function UsedFuels() As List(Of EnergyUtil.FuelType)
        ' The dictionary acts as a set: writing 1 to a key adds that fuel once, however many loads
        ' or plants share it. Electric is seeded first, so it is always reported.
        Dim FuelCounter As New Dictionary(Of EnergyUtil.FuelType, Integer)
        FuelCounter(EnergyUtil.FuelType.Electric) = 1
        Dim loadList As New List(Of AnyFuelLoad)
        loadList.AddRange(CookingPrePost.ExistingSystem)
        ' Proposed cooking and drying loads are counted only when they are not marked the same as
        ' the existing ones.
        If Not CookingPrePost.ExistingAndProposedSame Then loadList.AddRange(CookingPrePost.ProposedSystem)
        loadList.AddRange(ClothesDryingPrePost.ExistingSystem)
        If Not ClothesDryingPrePost.ExistingAndProposedSame Then loadList.AddRange(ClothesDryingPrePost.ProposedSystem)
        For Each load As AnyFuelLoad In loadList
            FuelCounter(load.Fuel) = 1
        Next
        For Each htPlant As HeatPlant In HVACsystemExistingProposed.ExistingSystem.HtPlantList
            FuelCounter(htPlant.Fuel) = 1
        Next
        ' Proposed heat plants are likewise read only when the proposed HVAC system is not the
        ' same as the existing one.
        If Not HVACsystemExistingProposed.ProposedIsSameAsExisting Then
            For Each htPlant As HeatPlant In HVACsystemExistingProposed.ProposedSystem.HtPlantList
                FuelCounter(htPlant.Fuel) = 1
            Next
        End If
        ' Missing and None are removed at the end so they never reach price validation, and Remove
        ' returns False without error when they were never added. For example, a boiler on one
        ' fuel and a range on another give three entries, including Electric.
        FuelCounter.Remove(EnergyUtil.FuelType.Missing)
        FuelCounter.Remove(EnergyUtil.FuelType.None)
        UsedFuels = FuelCounter.Keys.ToList
    End Function

#End Region

    Public Sub UpgradeVersion(ModVerInfo As VersionInfo) 'Autosaves can cause errors since they deserialize old versions.
    End Sub


    ''' <summary> Returns all inputs associated with the the input set (shell component) </summary>
    ''' <param name="ImprovementCategory">What type of Improvement that needs the container </param>
    ''' <param name="AppliedTo">The shell component ID, not used for Air Leakage</param>
    ''' <param name="ImprovementID">The ID of the improvement item</param>
    ''' <returns>The inputs class related to the the improvement item, not the improvement item itself</returns>
    ''' <remarks>All inputs already exist, but just need to find them.</remarks>
    Public Function GetImprovementInputs(ByVal ImprovementCategory As ImprovementItemResults.ImproveCategory, _
                                         ByVal AppliedTo As Short, ByVal ImprovementID As Short) As ImprovementInputs
        ' Shell improvements come from the shell component whose ID is AppliedTo, and an unknown
        ' ID yields Nothing. Air tightening returns the single AirImprovement on AirLeakageInfo,
        ' and every other category returns Nothing.
        Select Case ImprovementCategory
            Case ImprovementItemResults.ImproveCategory.Shell
                Dim sc As ShellComponent = ShellComponents.GetFromID(AppliedTo)
                If sc IsNot Nothing Then Return sc.ShellImprovement Else Return Nothing
            Case ImprovementItemResults.ImproveCategory.Air_Tightening : Return AirLeakageInfo.AirImprovement
            Case Else : Return Nothing
        End Select
    End Function

End Class
