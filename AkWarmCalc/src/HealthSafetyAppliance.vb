''' <summary>
''' Holds the inputs and results of one combustion appliance safety test: what the appliance is, its
''' venting, its depressurization limit, input rating, CO readings, flame rollout, flue pressure,
''' and pass or fail under normal and worst-case conditions. The DataAttributes tags on the
''' properties declare per-field input rules, such as the -99 sentinel for an unselected enum and
''' the non-negative CO and Btu readings. ValidateData adds the one rule that spans fields: a failed
''' test needs comments. Description and VentingCondition start at Missing, so they must be chosen
''' before those rules stop objecting.
''' </summary>
<Serializable()> Public Class HealthSafetyAppliance
    Inherits SmartObject

    ''' <summary>
    ''' This is the key that HealthSafetyApplianceList.GetFromID matches against, and it starts at 0
    ''' for every new record.
    ''' </summary>
    Private mUniqueID As Integer = 0
    Private mDescription As ApplianceDescription = ApplianceDescription.Missing
    Private mLimitPA As Single = 0
    Private mVentingCondition As VentingConditions = VentingConditions.Missing
    Private mInputBtu As Single = 0
    Private mAmbientCO As Single = 0
    Private mFlameRolloutObserved As YesNo = YesNo.No
    Private mCOTestResults As Single = 0
    Private mFluePressureWrtCAZ As Single = 0
    ''' <summary>
    ''' Both results start at Fail, so ValidateData asks for comments on any record whose results
    ''' were never set.
    ''' </summary>
    Private mWorseCase As PassFail = PassFail.Fail
    Private mNormal As PassFail = PassFail.Fail
    Private mComments As String = ""
    Private mCOBurner1 As Single = 0
    Private mCOBurner2 As Single = 0
    Private mCOBurner3 As Single = 0
    Private mCOBurner4 As Single = 0
    Private mCOOven As Single = 0

    Public Property UniqueID As Integer
        Get
            Return mUniqueID
        End Get
        Set(value As Integer)
            mUniqueID = value
        End Set
    End Property

    ''' <summary>
    ''' Members carry explicit numbers that are not in declaration order (GarageHeater is 5, DHW is
    ''' 2), so a choice is identified by its number and not by its position. Missing at -99 is the
    ''' value that the InvalidValue rule on Description rejects, and the EnumDescription text can
    ''' differ from the member name, as with Stove shown as "Oven".
    ''' </summary>
    Public Enum ApplianceDescription
        <DataAttributes.EnumDescription("[Missing]")> Missing = -99
        <DataAttributes.EnumDescription("Space Heater")> Heater = 1
        <DataAttributes.EnumDescription("Garage Heater")> GarageHeater = 5
        <DataAttributes.EnumDescription("Domestic Water Heater")> DHW = 2
        <DataAttributes.EnumDescription("Fireplace")> Fireplace = 3
        <DataAttributes.EnumDescription("Oven")> Stove = 4
    End Enum

    ''' <summary>
    ''' True converts to -1 as an Integer enum value, so Pass is -1 and Fail is 0, which makes a
    ''' zero-valued or default PassFail Fail.
    ''' </summary>
    Public Enum PassFail
        Pass = True
        Fail = False
    End Enum

    ''' <summary>
    ''' As with ApplianceDescription, -99 marks an unselected condition and is the value that the
    ''' InvalidValue rule on VentingCondition rejects.
    ''' </summary>
    Public Enum VentingConditions
        <DataAttributes.EnumDescription("[Missing]")> Missing = -99
        <DataAttributes.EnumDescription("Stand alone natural draft water heater (including outside chimneys)")> Natural_Draft_Water_Heater = 1
        <DataAttributes.EnumDescription("Natural draft boiler or furnace vented in combination with water heater")> Natural_Draft_Boiler_Furnce_Vented_Combo_Water_Heater = 2
        <DataAttributes.EnumDescription("Fireplace")> Fireplace = 3
        <DataAttributes.EnumDescription("Natural draft boiler or furnace with vent damper commonly vented with water heater")> Natural_Draft_Boiler_Furnce_Vented_Commonly_Water_Heater = 4
        <DataAttributes.EnumDescription("Wood stoves and fireplace inserts, including air tight models with outside combustion air")> Stove_Fireplace_Insert_Include_Air_Tight_Models = 5
        <DataAttributes.EnumDescription("Individual natural draft boiler or furnace")> Natural_Draft_Boiler_Furnance = 6
        <DataAttributes.EnumDescription("Power vented or induced draft boiler or furnace alone")> Power_Venter_Induced_Draft_Boiler_Furnace = 7
        <DataAttributes.EnumDescription("Chimney-top draft inducer; High static pressure flame retention head oil burner; Direct vented appliances: Sealed combustion appliances")> Sealed_Combustion_Appliances_Direct_Vent = 8
        <DataAttributes.EnumDescription("Other Venting, or Unvented")> Other = 9
    End Enum

    ''' <summary>
    ''' This uses the same True/False mapping as PassFail: Yes is -1 and No is 0, so the default is
    ''' No.
    ''' </summary>
    Public Enum YesNo
        Yes = True
        No = False
    End Enum

    <DataAttributes.InvalidValue(-99, Message:="Please Select an Appliance Description.")>
    Public Property Description As ApplianceDescription
        Get
            Return mDescription
        End Get
        Set(value As ApplianceDescription)
            mDescription = value
        End Set
    End Property

    ''' <summary>
    ''' The rule allows limits from 0 down to -100 Pa, and the default of 0 sits at the upper end of
    ''' that range.
    ''' </summary>
    <DataAttributes.ValidNumberRange(-100, 0, Message:="Please enter a Negative Depressurization limit for the Appliances, no worse than -100 Pa.")>
    Public Property LimitPA As Single
        Get
            Return mLimitPA
        End Get
        Set(value As Single)
            mLimitPA = value
        End Set
    End Property

    <DataAttributes.InvalidValue(-99, Message:="Please Select an Appliance Venting Condition.")>
    Public Property VentingCondition As VentingConditions
        Get
            Return mVentingCondition
        End Get
        Set(value As VentingConditions)
            mVentingCondition = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero Btu value.")>
    Public Property InputBtu As Single
        Get
            Return mInputBtu
        End Get
        Set(value As Single)
            mInputBtu = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero CO value.")>
    Public Property AmbientCO As Single
        Get
            Return mAmbientCO
        End Get
        Set(value As Single)
            mAmbientCO = value
        End Set
    End Property

    Public Property FlameRolloutObserved As YesNo
        Get
            Return mFlameRolloutObserved
        End Get
        Set(value As YesNo)
            mFlameRolloutObserved = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero CO value.")>
    Public Property COTestResults As Single
        Get
            Return mCOTestResults
        End Get
        Set(value As Single)
            mCOTestResults = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the CO and Btu readings, this carries no sign rule, so negative and positive
    ''' pressures are both kept as entered.
    ''' </summary>
    Public Property FluePressureWrtCAZ As Single
        Get
            Return mFluePressureWrtCAZ
        End Get
        Set(value As Single)
            mFluePressureWrtCAZ = value
        End Set
    End Property

    Public Property WorseCase As PassFail
        Get
            Return mWorseCase
        End Get
        Set(value As PassFail)
            mWorseCase = value
        End Set
    End Property

    Public Property Normal As PassFail
        Get
            Return mNormal
        End Get
        Set(value As PassFail)
            mNormal = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as an empty string, and ValidateData treats empty or whitespace-only text as no
    ''' comment at all.
    ''' </summary>
    Public Property Comments As String
        Get
            Return mComments
        End Get
        Set(value As String)
            mComments = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero CO value.")>
    Public Property COBurner1 As Single
        Get
            Return mCOBurner1
        End Get
        Set(value As Single)
            mCOBurner1 = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero CO value.")>
    Public Property COBurner2 As Single
        Get
            Return mCOBurner2
        End Get
        Set(value As Single)
            mCOBurner2 = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero CO value.")>
    Public Property COBurner3 As Single
        Get
            Return mCOBurner3
        End Get
        Set(value As Single)
            mCOBurner3 = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero CO value.")>
    Public Property COBurner4 As Single
        Get
            Return mCOBurner4
        End Get
        Set(value As Single)
            mCOBurner4 = value
        End Set
    End Property

    <DataAttributes.NonNegative(Message:="Please enter a Positive or Zero CO value.")>
    Public Property COOven As Single
        Get
            Return mCOOven
        End Get
        Set(value As Single)
            mCOOven = value
        End Set
    End Property

    <DataAttributes.CheckData>
    Overloads Sub ValidateData(ByVal msgs As DataAttributes.MessageList)

        ' Each side reads as (Normal = Fail) = True, so the condition holds when either the normal
        ' or the worst-case result is Fail. For example, Normal Pass, WorseCase Fail and Comments
        ' of "  " produce one message.
        If Normal = PassFail.Fail = True Or WorseCase = PassFail.Fail = True Then
            If Trim(Comments) = "" Then
                ' The message is keyed by the property name Comments, and a record gets at most
                ' one such message even when both results failed.
                msgs.AddMessage("Comments", "You must provide comments for every failed combustion safety test.")
            End If
        End If
    End Sub

End Class
