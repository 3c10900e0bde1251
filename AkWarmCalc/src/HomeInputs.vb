Option Explicit On
Option Infer On

Imports Ahfc.Lib.CheckDigit
Imports System.Text.RegularExpressions
Imports DataAttributes
Imports DataAttributes.Utilities

<Serializable()> _
Public Class HomeInputs
    Inherits SmartObject
    Implements IHasLocation  ' Needed for distance from rating in the Weatherization Rate Recorder Form

#Region "  Enums  "

    ''' <summary>
    ''' Files store these numbers, not the declaration order. Keep each value unchanged and give new
    ''' types new numbers.
    ''' </summary>
    Public Enum RateType
        <EnumDescription("As-Is")> [As_Is] = 0
        <EnumDescription("Post Improvement")> [Post_Improvement] = 1
        <EnumDescription("BEES")> [BEES] = 2
        <EnumDescription("Supplemental BEES")> [Supplemental_BEES] = 11
        <EnumDescription("Supplemental As-Is")> [Supplemental_As_Is] = 12
        <EnumDescription("Supplemental Post")> [Supplemental_Post] = 13
        <EnumDescription("From Plans")> [From_Plans] = 3
        <EnumDescription("*OLD: ACHP")> <EnumDeprecated(True)> [ACHP] = 4
        <EnumDescription("*OLD: Housing Authority")> <EnumDeprecated(True)> [Housing_Authority] = 5
        <EnumDescription("*OLD: Weatherization")> <EnumDeprecated(True)> [Weatherization] = 6
        <EnumDescription("Weatherization As-Is")> [Wx_As_Is] = 7
        <EnumDescription("Weatherization Post")> [Wx_Post] = 8
        <EnumDescription("AHFC Public Housing As-Is")> [Pub_Housing_As_Is] = 9
        <EnumDescription("AHFC Public Housing Post")> [Pub_Housing_Post] = 10
        <EnumDescription("BEopt")> [BEopt] = 14
        <EnumDescription("ANSI/RESNET/ICC 301-2014")> [ANSI_RESNET_ICC_301_2014] = 15
        <EnumDescription("US DOE Zero Energy Ready Home")> [US_DOE_Zero_Energy_Ready_Home] = 16
        <EnumDescription("Built Alaska Earned")> [Built_Alaska_Earned] = 17
    End Enum

    Public Enum Occupancy
        Owner_Occupied
        Rental
    End Enum

    Public Enum HomeType
        ''' <summary>
        ''' −99 matches the InvalidValue on HouseType, so Missing fails validation.
        ''' </summary>
        <EnumDescription("[Missing]")> [Missing] = -99
        <EnumDescription("Single Family")> [Single_Family] = 0
        <EnumDescription("Mobile Home")> [Mobile_Home] = 2
        <EnumDescription("Multi Family - One Unit")> [Multi_Family_One_Unit] = 1
        <EnumDescription("Multi Family - Whole Building")> [Multi_Family_Whole_Building] = 3
    End Enum

    Public Enum EnergyACHsource
        From_Blower_Test
        Estimated
    End Enum

    Public Enum UnitLocation
        ''' <summary>
        ''' −99 is the unset value. It is what ValidateDataHm looks for on single units.
        ''' </summary>
        [Missing] = -99
        [Top_Floor] = 0
        [Middle_Floor]
        [Bottom_Floor]
        [Full_Height]
    End Enum

    Public Enum WindShield
        [Shielded]
        [Average]
        [Exposed]
    End Enum

    Public Enum ThermalMass
        [Standard]
        [Heavy]
    End Enum

    Public Enum OtherUseLevel
        [Low]
        [Average]
        [High]
    End Enum

    Public Enum OwnerType
        Individual
        Company
    End Enum

    Public Enum LocationCondx
        <EnumDescription("Unconditioned Space")> Unconditioned_Space = 0
        <EnumDescription("Semi-Conditioned Space")> Semi_Conditioned_Space = 1
        <EnumDescription("Conditioned Space")> Conditioned_Space = 2
    End Enum


    Public Enum BEESType
        New_Construction
        Existing_Construction
    End Enum

#End Region

#Region "  Properties  "

#Region "  Client Info  "
    Private mBuildingOwnerType As OwnerType = OwnerType.Individual
    Private mCompanyName As String = ""
    Private mCompanyContactLast As String = ""
    Private mCompanyContactFirst As String = ""
    Private mClientLast As String = ""
    Private mClientFirst As String = ""
    Private mClientLast2 As String = ""
    Private mClientFirst2 As String = ""


    Private mHomeNoAddress As Boolean = False
    Private mHomeLatitude As Nullable(Of Single) = 0
    Private mHomeLongitude As Nullable(Of Single) = 0
    Private mHomeAddr As String = ""
    Private mHomeZip As String = "99"
    Private mHomeCity As String = ""
    Private mHomeState As String = "AK"
    Private mTaxID As String = ""

    ' MOVED TO WARMINPUTDATA
    Private mReferenceCity As Short = -99
    Private mElectricUtility As Short = -99
    Private mGasUtility As Short = -99

    Private mClientAddrSame As Boolean = False
    Private mClientAddr1 As String = ""
    Private mClientAddr2 As String = ""
    Private mClientZip As String = ""
    Private mClientCity As String = ""
    Private mClientState As String = "AK"
    Private mClientPhone As String = ""
    Private mClientEmail As String = ""
    Private mOwnerOfRecord As String = ""
    Private mLegalDescriptionLine1 As String = ""
    Private mLegalDescriptionLine2 As String = ""
    Private mLegalDescriptionLine3 As String = ""

    Private mBEESConstructionType As BEESType
    Private mDateBeginConstruction As Date?
    Private mBEESZone As String = ""

    <Serializable()> _
    Public Class BEESComplianceCertifier
        Public Enum BEESCertifierType
            Energy_Rater
            AK_Licensed_New_Home_Inspector
            Mechanical_Contractor
            Builder
            Architect
            Engineer
            Owner
        End Enum

        Private mName As String = ""
        Private mCertifierType As BEESCertifierType = BEESCertifierType.Energy_Rater
        Private mBEESCertNumber As String = ""
        Private mBEESCertExpiration As Date?

        Public Property Name() As String
            Get
                Return mName
            End Get
            Set(value As String)
                mName = value
            End Set
        End Property

        Public Property CertifierType() As BEESCertifierType
            Get
                Return mCertifierType
            End Get
            Set(value As BEESCertifierType)
                mCertifierType = value
            End Set
        End Property

        Public Property BEESCertNumber() As String
            Get
                Return mBEESCertNumber
            End Get
            Set(value As String)
                mBEESCertNumber = value
            End Set
        End Property

        Public Property BEESCertExpiration() As Date?
            Get
                Return mBEESCertExpiration
            End Get
            Set(value As Date?)
                mBEESCertExpiration = value
            End Set
        End Property

        ''' <summary>
        ''' A shallow copy is independent here, because every field is a string, an enum or a
        ''' nullable date.
        ''' </summary>
        Public Function Clone() As BEESComplianceCertifier
            Return CType(MemberwiseClone(), BEESComplianceCertifier)
        End Function

    End Class

    Private mBEESThermalComplianceCertifier As New BEESComplianceCertifier
    Private mBEESVentilationComplianceCertifier As New BEESComplianceCertifier

    Private mRatingPoints As Single = 0
    Private mRatingDateTime As Date = Now
    Private mID As String = ""
    Private mRebateID As Integer = 0
    Private mProfileID As Nullable(Of Integer) = Nothing
    Private mApplicationID As Nullable(Of Integer) = Nothing
    Private mIsEnergyRebateProgram As Boolean = False
    Private mRatingType As RateType = RateType.As_Is
    Private mRater As New RaterInfo
    Private mOccupants As Single = 0
    Private mOccupancyType As Occupancy = Occupancy.Owner_Occupied
    Private mHouseType As HomeType = HomeType.Missing
    Private mUnitLoc As UnitLocation = UnitLocation.Missing
    Private mMobileSN As String = ""
    Private mLivingUnits As Short = 0
    Private mCommonWallArea As New ArithExpression()

    Private mYearBuilt As String = ""
    Private mFloorArea As New ArithExpression()
    Private mGarageArea As New ArithExpression()
    Private mBedrooms As Short = 0
    Private mWindShielding As WindShield = WindShield.Average
    Private mMass As ThermalMass = ThermalMass.Standard
    Private mSolarAbsorptance As Single = 0.4F

    Private mElectricCost As Single = 0
    Private mFuelCost As Single = 0

    Public Property BuildingOwnerType() As OwnerType
        Get
            Return mBuildingOwnerType
        End Get
        Set(value As OwnerType)
            mBuildingOwnerType = value
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(value As String)
            mCompanyName = value
        End Set
    End Property

    Public Property CompanyContactLast() As String
        Get
            Return mCompanyContactLast
        End Get
        Set(value As String)
            mCompanyContactLast = value
        End Set
    End Property

    Public Property CompanyContactFirst() As String
        Get
            Return mCompanyContactFirst
        End Get
        Set(value As String)
            mCompanyContactFirst = value
        End Set
    End Property

    Public Property ClientLast() As String
        Get
            Return mClientLast
        End Get
        Set(value As String)
            mClientLast = value
        End Set
    End Property

    Public Property ClientFirst() As String
        Get
            Return mClientFirst
        End Get
        Set(value As String)
            mClientFirst = value
        End Set
    End Property

    Public Property ClientLast2() As String
        Get
            Return mClientLast2
        End Get
        Set(value As String)
            mClientLast2 = value
        End Set
    End Property

    Public Property ClientFirst2() As String
        Get
            Return mClientFirst2
        End Get
        Set(value As String)
            mClientFirst2 = value
        End Set
    End Property

    ''' <summary>
    ''' For example, "Ann Lee, Bo Lee". The second name is added only if either of its parts is
    ''' non-blank. For a company only CompanyName is used.
    ''' </summary>
    Public ReadOnly Property ClientString As String
        Get
            Dim Str As String

            If BuildingOwnerType = OwnerType.Individual Then
                Str = ClientFirst & " " & ClientLast
                If (ClientFirst2.Trim.Length > 0 Or ClientLast2.Trim.Length > 0) Then Str &= ", " & ClientFirst2 & " " & ClientLast2
            Else
                Str = CompanyName
            End If

            Return Str

        End Get
    End Property

    ''' <summary>Home has no address
    ''' </summary>
    Public Property HomeNoAddress() As Boolean
        Get
            Return mHomeNoAddress
        End Get
        Set(ByVal Value As Boolean)
            mHomeNoAddress = Value
        End Set
    End Property

    ''' <summary>latitude
    ''' </summary>
    <ValidNumberRange(-90, 90, Message:="Please enter a valid latitude.")> _
    Public Property HomeLatitude() As Nullable(Of Single)
        Get
            Return mHomeLatitude
        End Get
        Set(ByVal Value As Nullable(Of Single))
            mHomeLatitude = Value
        End Set
    End Property

    ''' <summary>longitude
    ''' </summary>
    <ValidNumberRange(-180, 180, Message:="Please enter a valid longitude.")> _
    Public Property HomeLongitude() As Nullable(Of Single)
        Get
            Return mHomeLongitude
        End Get
        Set(ByVal Value As Nullable(Of Single))
            mHomeLongitude = Value
        End Set
    End Property

    ''' <summary>Home House Number and Street Name
    ''' </summary>
    Public Property HomeAddr() As String
        Get
            Return mHomeAddr
        End Get
        Set(ByVal Value As String)
            mHomeAddr = Value
        End Set
    End Property

    ''' <summary>Home's Zip Code
    ''' </summary>
    Public Property HomeZip() As String
        Get
            Return mHomeZip
        End Get
        Set(ByVal Value As String)
            mHomeZip = Value
        End Set
    End Property

    ''' <summary>Home's City
    ''' </summary>
    <NotZeroLength(Message:="Please enter the City where the Home is Located.")> _
    Public Property HomeCity() As String
        Get
            Return mHomeCity
        End Get
        Set(ByVal Value As String)
            mHomeCity = Value
        End Set
    End Property

    ''' <summary>Home's State
    ''' </summary>
    Public Property HomeState() As String
        Get
            Return mHomeState
        End Get
        Set(ByVal Value As String)
            mHomeState = Value
        End Set
    End Property

    ''' <summary>Tax ID
    ''' </summary>
    Public Property TaxID() As String
        Get
            Return mTaxID
        End Get
        Set(ByVal Value As String)
            mTaxID = Value
        End Set
    End Property

    ''' <summary>Refence City ID for Heating and Cooling Design Data
    ''' </summary>
    <InvalidValue(-99, Message:="Please Select the closest City in the list.")> _
    Public Property ReferenceCity() As Short
        Get
            Return mReferenceCity
        End Get
        Set(ByVal Value As Short)
            mReferenceCity = Value
            ' The city, electric utility and gas utility are passed to FuelPrices only through
            ' these setters. Assigning a new FuelPrices object does not pass them on again.
            mFuelPrices.CityID = Value
        End Set
    End Property

    Public Function CityID() As Short Implements IHasLocation.CityID
        Return ReferenceCity
    End Function

    ''' <summary>Electric Utility ID 
    ''' </summary>
    <InvalidValue(-99, Message:="Please select an Electric Utility.")> _
    Public Property ElectricUtility() As Short
        Get
            Return mElectricUtility
        End Get
        Set(ByVal Value As Short)
            mElectricUtility = Value
            mFuelPrices.SetUtility(EnergyUtil.FuelType.Electric, mElectricUtility)
        End Set
    End Property

    ''' <summary>Gas Utility ID 
    ''' </summary>
    <InvalidValue(-99, Message:="Please select a Gas Utility.")> _
    Public Property GasUtility() As Short
        Get
            Return mGasUtility
        End Get
        Set(ByVal Value As Short)
            mGasUtility = Value
            mFuelPrices.SetUtility(EnergyUtil.FuelType.Natural_Gas, mGasUtility)
        End Set
    End Property

    ''' <summary>Client's Address is Same as Home's
    ''' </summary>
    Public Property ClientAddrSame() As Boolean
        Get
            Return mClientAddrSame
        End Get
        Set(ByVal Value As Boolean)
            mClientAddrSame = Value
        End Set
    End Property

    ''' <summary>Client's Primary Address
    ''' </summary>
    Public Property ClientAddr1() As String
        Get
            Return mClientAddr1
        End Get
        Set(ByVal Value As String)
            mClientAddr1 = Value
        End Set
    End Property

    ''' <summary>Client's Secondary Address
    ''' </summary>
    Public Property ClientAddr2() As String
        Get
            Return mClientAddr2
        End Get
        Set(ByVal Value As String)
            mClientAddr2 = Value
        End Set
    End Property

    ''' <summary>Client's Zip Code
    ''' </summary>
    Public Property ClientZip() As String
        Get
            Return mClientZip
        End Get
        Set(ByVal Value As String)
            mClientZip = Value
        End Set
    End Property

    ''' <summary>Client's City
    ''' </summary>
    Public Property ClientCity() As String
        Get
            Return mClientCity
        End Get
        Set(ByVal Value As String)
            mClientCity = Value
        End Set
    End Property

    ''' <summary>Client's State
    ''' </summary>
    Public Property ClientState() As String
        Get
            Return mClientState
        End Get
        Set(ByVal Value As String)
            mClientState = Value
        End Set
    End Property

    ''' <summary>Client's Phone Number
    ''' </summary>
    Public Property ClientPhone() As String
        Get
            Return mClientPhone
        End Get
        Set(ByVal Value As String)
            mClientPhone = Value
        End Set
    End Property


    ''' <summary>Client's email address
    ''' </summary>
    Public Property ClientEmail() As String
        Get
            Return mClientEmail
        End Get
        Set(ByVal Value As String)
            mClientEmail = Value
        End Set
    End Property

    ''' <summary>Owner of Record
    ''' </summary>
    Public Property OwnerOfRecord() As String
        Get
            Return mOwnerOfRecord
        End Get
        Set(ByVal Value As String)
            mOwnerOfRecord = Value
        End Set
    End Property

    ''' <summary>Legal Description - Line 1
    ''' </summary>
    Public Property LegalDescriptionLine1() As String
        Get
            Return mLegalDescriptionLine1
        End Get
        Set(ByVal Value As String)
            mLegalDescriptionLine1 = Value
        End Set
    End Property

    ''' <summary>Legal Description - Line 2
    ''' </summary>
    Public Property LegalDescriptionLine2() As String
        Get
            Return mLegalDescriptionLine2
        End Get
        Set(ByVal Value As String)
            mLegalDescriptionLine2 = Value
        End Set
    End Property

    ''' <summary>Legal Description - Line 3
    ''' </summary>
    Public Property LegalDescriptionLine3() As String
        Get
            Return mLegalDescriptionLine3
        End Get
        Set(ByVal Value As String)
            mLegalDescriptionLine3 = Value
        End Set
    End Property

    ''' <summary>Is new construction or existing for BEES reporting
    ''' </summary>
    Public Property BEESConstructionType() As BEESType
        Get
            Return mBEESConstructionType
        End Get
        Set(ByVal Value As BEESType)
            mBEESConstructionType = Value
        End Set
    End Property

    ''' <summary>Date of Start of Construction for new construction (BEES reporting)
    ''' </summary>
    Public Property DateBeginConstruction() As Nullable(Of Date)
        Get
            Return mDateBeginConstruction
        End Get
        Set(ByVal Value As Nullable(Of Date))
            mDateBeginConstruction = Value
        End Set
    End Property

    ''' <summary>BEES Zone dervied from Climate Zone, etc for BEES reporting, D, E, F, etc.
    ''' </summary>
    Public Property BEESZone() As String
        Get
            Return mBEESZone
        End Get
        Set(ByVal Value As String)
            mBEESZone = Value
        End Set
    End Property

    Public Property BEESThermalComplianceCertifier() As BEESComplianceCertifier
        Get
            Return mBEESThermalComplianceCertifier
        End Get
        Set(ByVal Value As BEESComplianceCertifier)
            mBEESThermalComplianceCertifier = Value
        End Set
    End Property

    Public Property BEESVentilationComplianceCertifier() As BEESComplianceCertifier
        Get
            Return mBEESVentilationComplianceCertifier
        End Get
        Set(ByVal Value As BEESComplianceCertifier)
            mBEESVentilationComplianceCertifier = Value
        End Set
    End Property

    ''' <summary>Rating Points.
    ''' </summary>
    Public Property RatingPoints() As Single
        Get
            Return mRatingPoints
        End Get
        Set(ByVal Value As Single)
            mRatingPoints = Value
        End Set
    End Property

    ''' <summary>Rating Date.
    ''' </summary>
    Public Property RatingDateTime() As Date
        Get
            Return mRatingDateTime
        End Get
        Set(ByVal Value As Date)
            mRatingDateTime = Value
        End Set
    End Property

    ''' <summary>Rating Number
    ''' </summary>
    Public Property ID() As String
        Get
            Return mID
        End Get
        Set(ByVal Value As String)
            mID = Value
        End Set
    End Property


    ''' <summary>Rebate Application ID
    ''' </summary>
    Public Property RebateID() As Integer
        Get
            Return mRebateID
        End Get
        Set(ByVal Value As Integer)
            mRebateID = Value
        End Set
    End Property

    ''' <summary>Rebate System Profile ID
    ''' </summary>
    Public Property ProfileID() As Nullable(Of Integer)
        Get
            Return mProfileID
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            mProfileID = Value
        End Set
    End Property

    ''' <summary>Application Number
    ''' </summary>
    Public Property ApplicationID() As Nullable(Of Integer)
        Get
            Return mApplicationID
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            mApplicationID = Value
        End Set
    End Property

    ''' <summary>Rating is part of the energy rebate program
    ''' </summary>
    Public Property IsEnergyRebateProgram() As Boolean
        Get
            Return mIsEnergyRebateProgram
        End Get
        Set(ByVal Value As Boolean)
            mIsEnergyRebateProgram = Value
        End Set
    End Property

    ''' <summary>Type of Rating
    ''' </summary>
    Public Property RatingType() As RateType
        Get
            Return mRatingType
        End Get
        Set(ByVal Value As RateType)
            mRatingType = Value
        End Set
    End Property

#End Region

#Region "  Characteristics tab HOMES  "

    ''' <summary>Information about the rater
    ''' </summary>
    Public Property Rater() As RaterInfo
        Get
            Return mRater
        End Get
        Set(ByVal Value As RaterInfo)
            mRater = Value
        End Set
    End Property

    ''' <summary>Number of occupants
    ''' </summary>
    <ValidNumberRange(0, 5000, Message:="Please enter the number of Occupants in the home.")> _
    Public Property Occupants() As Single
        Get
            Return mOccupants
        End Get
        Set(ByVal Value As Single)
            mOccupants = Value
        End Set
    End Property

    ''' <summary>Is the owner or rental occupied
    ''' </summary>
    Public Property OccupancyType() As Occupancy
        Get
            Return mOccupancyType
        End Get
        Set(ByVal Value As Occupancy)
            mOccupancyType = Value
        End Set
    End Property

    ''' <summary>Type of home
    ''' </summary>
    <InvalidValue(-99, Message:="Please Select a House Type.")> _
    Public Property HouseType() As HomeType
        Get
            Return mHouseType
        End Get
        Set(ByVal Value As HomeType)
            mHouseType = Value
        End Set
    End Property

    ''' <summary>Location of the unit in a multi-family building
    ''' </summary>
    Public Property UnitLoc() As UnitLocation
        Get
            Return mUnitLoc
        End Get
        Set(ByVal Value As UnitLocation)
            mUnitLoc = Value
        End Set
    End Property

    ''' <summary>Serial number
    ''' </summary>
    Public Property MobileSN() As String
        Get
            Return mMobileSN
        End Get
        Set(ByVal Value As String)
            mMobileSN = Value
        End Set
    End Property

    ''' <summary>Number of Living Units
    ''' </summary>
    Public Property LivingUnits() As Short
        Get
            Return mLivingUnits
        End Get
        Set(ByVal Value As Short)
            mLivingUnits = Value
        End Set
    End Property

    ''' <summary>Total Area of the Common Walls in a Multi-Family Home
    ''' </summary>
    Public Property CommonWallArea() As ArithExpression
        Get
            Return mCommonWallArea
        End Get
        Set(ByVal Value As ArithExpression)
            mCommonWallArea = Value
        End Set
    End Property


    ''' <summary>Year built
    ''' </summary>
    Public Property YearBuilt() As String
        Get
            Return mYearBuilt
        End Get
        Set(ByVal Value As String)
            mYearBuilt = Value
        End Set
    End Property

    ''' <summary>Floor area of the house.
    ''' </summary>
    Public Property FloorArea() As ArithExpression
        Get
            Return mFloorArea
        End Get
        Set(ByVal Value As ArithExpression)
            mFloorArea = Value
        End Set
    End Property

    ''' <summary>Garage area of the house
    ''' </summary>
    Public Property GarageArea() As ArithExpression
        Get
            Return mGarageArea
        End Get
        Set(ByVal Value As ArithExpression)
            mGarageArea = Value
        End Set
    End Property

    ''' <summary>Number of bedrooms in the house.
    ''' </summary>
    <ValidNumberRange(1, Short.MaxValue, Message:="Please enter the number of Bedrooms.")>
    Public Property Bedrooms() As Short
        Get
            Return mBedrooms
        End Get
        Set(ByVal Value As Short)
            mBedrooms = Value
        End Set
    End Property


    ''' <summary>Wind Shielding
    ''' </summary>
    Public Property WindShielding() As WindShield
        Get
            Return mWindShielding
        End Get
        Set(ByVal Value As WindShield)
            mWindShielding = Value
        End Set
    End Property


    ''' <summary>Thermal Mass level, Standard or Heavy
    ''' </summary>
    Public Property Mass() As ThermalMass
        Get
            Return mMass
        End Get
        Set(ByVal Value As ThermalMass)
            mMass = Value
        End Set
    End Property


    ''' <summary>Solar absorptance for opaque homeloss surfaces
    ''' </summary>
    <ValidNumberRange(0.1, 0.99, Message:="Please enter a valid solar abortance.")> _
    Public Property SolarAbsorptance() As Single
        Get
            Return mSolarAbsorptance
        End Get
        Set(value As Single)
            mSolarAbsorptance = value
        End Set
    End Property


    ''' <summary>Annual Energy costs for electricity.
    ''' </summary>
    Public Property ElectricCost() As Single
        Get
            Return mElectricCost
        End Get
        Set(ByVal Value As Single)
            mElectricCost = Value
        End Set
    End Property

    ''' <summary>Annual Energy costs for fuel.
    ''' </summary>
    Public Property FuelCost() As Single
        Get
            Return mFuelCost
        End Get
        Set(ByVal Value As Single)
            mFuelCost = Value
        End Set
    End Property

    Private mAHFCNotes As String = ""

    Private mHomeownerNotes As String = ""
    ''' <summary>Internal AHFC Notes
    ''' </summary>
    Public Property AHFCNotes() As String
        Get
            Return mAHFCNotes
        End Get
        Set(ByVal Value As String)
            mAHFCNotes = Value
        End Set
    End Property

    ''' <summary >Homeowner Notes
    ''' </summary>
    Public Property HomeownerNotes() As String
        Get
            Return mHomeownerNotes
        End Get
        Set(ByVal Value As String)
            mHomeownerNotes = Value
        End Set
    End Property

    ''' <summary>Minimum Ceiling Height
    ''' </summary>
    <ValidNumberRange(7, 1500, Message:="Please enter a valid height of the Top-Floor Ceiling.")>
    Public Property CeilingHeight() As Single
        Get
            Return mCeilingHeight
        End Get 'MinCeilingHeight
        Set(ByVal Value As Single)
            mCeilingHeight = Value
        End Set 'MinCeilingHeight
    End Property

    ''' <summary>Source of the Energy ACH's. Blower or Estimated
    ''' </summary>
    Public Property EnBlowerTestOrEst() As EnergyACHsource
        Get
            Return mEnBlowerTestOrEst
        End Get
        Set(ByVal Value As EnergyACHsource)
            mEnBlowerTestOrEst = Value
        End Set
    End Property

    ''' <summary>The CFM used to gather Energy ACH's. From Blower door test(s)
    ''' </summary>
    <ValidNumberRange(0.01, Single.MaxValue, Message:="Please enter the Blower Door 50 Pascal CFM flow rate.")>
    Public Property CFM50() As Single
        Get
            Return mCFM50
        End Get
        Set(ByVal Value As Single)
            mCFM50 = Value
        End Set
    End Property

    Private mCeilingHeight As Single = 0 ' Height of the ceiling
    Private mEnBlowerTestOrEst As EnergyACHsource = EnergyACHsource.From_Blower_Test
    Private mCFM50 As Single = 0
    Private m_old_EnACH As Single = 0    ' depreciated for new tracking of CFM50, CeilingHeight and EnVolumeExpression
    Private mEnVolumeExpression As New ArithExpression
    Private mLivingSpaceCFM50 As Single = 0
    Private mLivingSpaceCommonSurfaceExpression As New ArithExpression
    Private mVentilationSys As New VentilationSystem

    ''' <summary>Energy Ach calculated from CFM50 and Volume Expression
    ''' </summary>
    Public Property EnACH() As Single
        Get
            ' Air changes per hour is CFM50 × 60 ÷ enclosed volume; for example, 1500 CFM50 in
            ' 18,000 cubic feet gives 5.0. When the volume is zero or negative the result is 0
            ' rather than a division error. The setter never changes CFM50; it only keeps the
            ' value for UpgradeVersion to convert.
            Return IIf(EnVolumeExpression.Value > 0, CFM50 * 60 / EnVolumeExpression.Value, 0)
        End Get

        Set(ByVal value As Single)
            ' The former setting value for EnACH will not be used in conjunction with CFM50 but during upgrade verision, EnACH's set value is used
            m_old_EnACH = value
        End Set
    End Property

    ''' <summary>Enclosed Air Volume in the house calculated by summing results of EnVolumeExpression array
    ''' </summary>
    ''' <value>PRIVATE STORAGE: One-time-entered Arithmetic string Expression used for calculating 
    ''' Energy Rating Inside Air Volume when IsEnVolumeCalculated = FALSE</value>
    Public Property EnVolumeExpression() As ArithExpression
        Get
            Return mEnVolumeExpression
        End Get
        Set(ByVal Value As ArithExpression)
            mEnVolumeExpression = Value
        End Set
    End Property

    ''' <summary>LIVING SPACE rating of CFM at 50 Pressure flow rate. Used to calculate Envelope Integrity factor
    ''' </summary>
    Public Property LivingSpaceCFM50() As Single
        Get
            Return mLivingSpaceCFM50
        End Get
        Set(ByVal Value As Single)
            mLivingSpaceCFM50 = Value
        End Set
    End Property

    ''' <summary>Common walls, ceilings, or flooring between Living Space and Garage used to calculate LivingSpace CFM50 of air leakage between Garage and Living Space
    ''' </summary>
    Public Property LivingSpaceCommonSurfaceExpression() As ArithExpression
        Get
            Return mLivingSpaceCommonSurfaceExpression
        End Get
        Set(ByVal Value As ArithExpression)
            mLivingSpaceCommonSurfaceExpression = Value
        End Set
    End Property

    Public Property VentilationSys() As VentilationSystem
        Get
            Return mVentilationSys
        End Get
        Set(value As VentilationSystem)
            mVentilationSys = value
        End Set
    End Property

    Public Property VentType() As VentilationSystem.VentilationType
        Get
            Return VentilationSys.VentType
        End Get
        Set(value As VentilationSystem.VentilationType)
            VentilationSys.VentType = value
        End Set
    End Property

    Public Property VentImprovement() As ImprovementInputs
        Get
            Return VentilationSys.VentImprovement
        End Get
        Set(value As ImprovementInputs)
            VentilationSys.VentImprovement = value
        End Set
    End Property

    Public Property SpotVentilation As New SpotVentilationList

    Private mAirReduction As Single = 0

    ''' <summary>General Infiltration Measure Air Leakage Reduction (CFM50)
    ''' </summary>
    Public Property AirReduction() As Single
        Get
            Return mAirReduction
        End Get
        Set(ByVal Value As Single)
            mAirReduction = Value
        End Set
    End Property

    Private mAirCost As Single = 0

    ''' <summary>Air Tightening Cost.
    ''' </summary>
    Public Property AirCost() As Single
        Get
            Return mAirCost
        End Get
        Set(ByVal Value As Single)
            mAirCost = Value
        End Set
    End Property

    Private mAirImprovement As New ImprovementInputs
    ''' <summary>Inputs for the general infiltration improvement
    ''' </summary>
    Public Property AirImprovement() As ImprovementInputs
        Get
            Return mAirImprovement
        End Get
        Set(ByVal Value As ImprovementInputs)
            mAirImprovement = Value
        End Set
    End Property

    Private mHtgSetpoint As New Setpoint
    ''' <summary>Contains information about Heating Space Setpoint and Setback.
    ''' </summary>
    Public Property HtgSetpoint() As Setpoint
        Get
            Return mHtgSetpoint
        End Get
        Set(ByVal Value As Setpoint)
            mHtgSetpoint = Value
        End Set
    End Property

    Private mGarageTemperature As Single = 55
    ''' <summary>Selected Garage Space Temperature
    ''' </summary>
    <ValidNumberRange(32, 80, Message:="Please enter a Garage Temperature between 32 and 80 degrees F.")> _
    Public Property GarageTemperature() As Single
        Get
            Return mGarageTemperature
        End Get
        Set(ByVal Value As Single)
            mGarageTemperature = Value
        End Set
    End Property


    Private mSpaceHeaters As New SpaceHeaterList
    ''' <summary>List of up to three heaters in the home as well as primary, secondary, backup usage levels.
    ''' </summary>
    Public Property SpaceHeaters() As SpaceHeaterList
        Get
            Return mSpaceHeaters
        End Get
        Set(ByVal Value As SpaceHeaterList)
            mSpaceHeaters = Value
        End Set
    End Property

    Private mDHWheaters As New DHWheaterList

    ''' <summary>List of up to four DHW heat sources in the home, and associated fraction of hot water used by those heat sources.
    ''' </summary>
    Public Property DHWheaters() As DHWheaterList
        Get
            Return mDHWheaters
        End Get
        Set(ByVal Value As DHWheaterList)
            mDHWheaters = Value
        End Set
    End Property


    Private mCoolingSetpoint As New Setpoint
    ''' <summary>Contains information about Cooling Space Setpoint.
    ''' </summary>
    Public Property CoolingSetpoint() As Setpoint
        Get
            Return mCoolingSetpoint
        End Get
        Set(ByVal Value As Setpoint)
            mCoolingSetpoint = Value
        End Set
    End Property


    Private mCoolingSys As New CoolingSystem
    ''' <summary>The cooling system info for the home.
    ''' </summary>
    Public Property CoolingSys() As CoolingSystem
        Get
            Return mCoolingSys
        End Get
        Set(ByVal Value As CoolingSystem)
            mCoolingSys = Value
        End Set
    End Property

#End Region

#Region "  lights and appliance tab homes"

    ''' <summary>True if the lights and appliances will be itemized. False if there will be one line item for Lights and Appliances.
    ''' </summary>
    Public Property UseItemizedLightsAndAppliances() As Boolean
        Get
            Return mUseItemizedLightsAndAppliances
        End Get
        Set(ByVal Value As Boolean)
            mUseItemizedLightsAndAppliances = Value
        End Set
    End Property
    Private mUseItemizedLightsAndAppliances As Boolean = False

    ''' <summary>List of itemized Lights and appliances that are applicable to this home.
    ''' </summary>
    Public Property LightsAndAppliances() As LightsAndAppliancesList
        Get
            Return mLightsAndAppliances
        End Get
        Set(ByVal Value As LightsAndAppliancesList)
            mLightsAndAppliances = Value
        End Set
    End Property
    Private mLightsAndAppliances As New LightsAndAppliancesList
    Public Property ItemizedIncludesBasicDryer As Boolean = False
    Public Property ItemizedIncludesBasicRange As Boolean = False
    Public Property ItemizedIncludesBasicOven As Boolean = False
    Public Property ItemizedUsesBasicTotalMiscElectricalUse As Boolean

#End Region

#Region "  Lights and Appliances tab behind the scenes (not exposed to the users)"

    Private mOtherUse As OtherUseLevel = OtherUseLevel.Average

    ''' <summary>The level of other use
    ''' </summary>
    Public Property OtherUse() As OtherUseLevel
        Get
            Return mOtherUse
        End Get
        Set(Value As OtherUseLevel)
            mOtherUse = Value
        End Set
    End Property

    Private mRangeFuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Electric

    ''' <summary>Fuel type used for the range.  Defaults to electric. Not exposed to outside world
    ''' </summary>
    Public Property RangeFuel() As EnergyUtil.FuelType
        Get
            Return mRangeFuel
        End Get
        Set(Value As EnergyUtil.FuelType)
            mRangeFuel = Value
        End Set
    End Property

    Private mOvenFuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Missing

    ''' <summary>Fuel type used for the oven.  Default to RangeFuel. Not exposed to outside world
    ''' </summary>
    Public Property OvenFuel() As EnergyUtil.FuelType
        Get
            ' The first read with no oven fuel set copies RangeFuel into the field. After that,
            ' changing RangeFuel no longer changes OvenFuel.
            If mOvenFuel = EnergyUtil.FuelType.Missing Then mOvenFuel = mRangeFuel
            Return mOvenFuel
        End Get
        Set(Value As EnergyUtil.FuelType)
            mOvenFuel = Value
        End Set
    End Property

    Private mDryerFuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Electric

    ''' <summary>Fuel type used for the dryer.  Defaults to electric
    ''' </summary>
    Public Property DryerFuel() As EnergyUtil.FuelType
        Get
            Return mDryerFuel
        End Get
        Set(Value As EnergyUtil.FuelType)
            mDryerFuel = Value
        End Set
    End Property

    Public Property UserFuelPr As UserFuelPrice
        Get
            Return Nothing
        End Get

        Set(value As UserFuelPrice)
            ' Prices are copied only when the city matches, and only positive prices are copied.
            ' The getter always returns Nothing.
            If mFuelPrices.CityID = value.CityID Then
                For Each pr In value.FuelPriceDictionary()
                    If pr.Value > 0 Then mFuelPrices.SetUserPrice(pr.Key, pr.Value)
                Next
            End If
        End Set
    End Property

#End Region

#Region "  Improvements  "

    Private mFuelPrices As New FuelPrices(500)
    ''' <summary>Object that tracks all available fuel prices as well as the ability to used 
    ''' User Entered fuel prices
    ''' </summary>
    Public Property FuelPrices() As FuelPrices
        Get
            Return mFuelPrices
        End Get
        Set(value As FuelPrices)
            mFuelPrices = value
        End Set
    End Property

    Private mGeneralImprovementNote As String

    ''' <summary>General note that sits at the top of the improvement measures report.
    ''' </summary>
    Public Property GeneralImprovementNote() As String
        Get
            Return mGeneralImprovementNote
        End Get
        Set(ByVal Value As String)
            mGeneralImprovementNote = Value
        End Set
    End Property

    Private mSelectedGeneralBoilerplate As New List(Of String)

    ''' <summary>List of general boilerplate shown in the Bottom left text box on the improvement measures tab
    ''' </summary>
    Public Property SelectedGeneralBoilerplate() As List(Of String)
        Get
            Return mSelectedGeneralBoilerplate
        End Get
        Set(ByVal Value As List(Of String))
            mSelectedGeneralBoilerplate = Value
        End Set
    End Property

    Private mRepairMeasures As New List(Of MiscImpRec)

    ''' <summary>List of Miscellaneous Improvement records that are required to remedy dangerous conditions
    ''' </summary>
    Public Property RepairMeasures() As List(Of MiscImpRec)
        Get
            Return mRepairMeasures
        End Get
        Set(value As List(Of MiscImpRec))
            mRepairMeasures = value
        End Set
    End Property

    Private mBEES_MandatoryItems As New BEES_Checklist

    ''' <summary>The "Mandatory" tab is the basis for "BEES.asp" and is probably an non
    ''' essential propertly, because BEES.asp mostly relies on other information in order
    ''' to display information to the user.
    ''' </summary>
    Public Property BEES_MandatoryItems() As BEES_Checklist
        Get
            Return mBEES_MandatoryItems
        End Get
        Set(ByVal Value As BEES_Checklist)
            mBEES_MandatoryItems = Value
        End Set
    End Property

#End Region

#Region "  Shell Tab  "

    Private mShellComponents As New ShellComponentList
    ''' <summary>Represents the Shell / Home Loss tab
    ''' </summary>
    Public Property ShellComponents() As ShellComponentList
        Get
            Return mShellComponents
        End Get
        Set(ByVal Value As ShellComponentList)
            mShellComponents = Value
        End Set
    End Property

    Private mImageLinkList As New ImageLinkList
    ''' <summary>List of attached Images
    ''' </summary>
    Public Property ImageLinks() As ImageLinkList
        Get
            Return mImageLinkList
        End Get
        Set(value As ImageLinkList)
            mImageLinkList = value
        End Set
    End Property

#End Region

#Region "  Heating System Tab  "

    Private mDesignHeatLoss As New DesignHeatLoss
    ''' <summary>Data used for the Design heat loss data group box on the Systems Tab
    ''' </summary>
    Public Property DesignHeatLoss() As DesignHeatLoss
        Get
            Return mDesignHeatLoss
        End Get
        Set(ByVal Value As DesignHeatLoss)
            mDesignHeatLoss = Value
        End Set
    End Property

#End Region

#Region "  Fuel Records Tab  "

    Private mFuelRecordList As New FuelRecordList
    ''' <summary>List of all of the Fuel Consumptions entered by the rater.
    ''' </summary>
    Public Property FuelRecords() As FuelRecordList
        Get
            Return mFuelRecordList
        End Get
        Set(ByVal Value As FuelRecordList)
            mFuelRecordList = Value
        End Set
    End Property

#End Region

#Region "  Usage Calibration Tab"  ' renamed from ActualUsageCalibrationTab

    Private mActualUsages As New ListOfCommodityUsage
    ''' <summary>List of user-entered Actual Usage Data, and logic for calibrating to weather for run-rate and modified-run rate calculations.
    ''' </summary>
    Public Property ActualUsages() As ListOfCommodityUsage
        Get
            Return mActualUsages
        End Get
        Set(value As ListOfCommodityUsage)
            mActualUsages = value
        End Set
    End Property

#End Region

#Region "  Combustion Safety Tab"

    Private mHealthSafetyApplianceList As New HealthSafetyApplianceList
    ''' <summary>List of the combustion appliances and associated combustion safety test results, to estimate hz values and to report Combustion Safety Test Results.
    ''' </summary>
    Public Property HealthSafetyAppliances() As HealthSafetyApplianceList
        Get
            Return mHealthSafetyApplianceList
        End Get
        Set(value As HealthSafetyApplianceList)
            mHealthSafetyApplianceList = value
        End Set
    End Property

#End Region


#Region "  Renewables  "

    Public Property RenewableProduction As RenewableProductionList = New RenewableProductionList


#End Region

#End Region

#Region "  Variables and Constants  "

    Private mWarnings As New List(Of String)
    Private mValidationErrors As New List(Of String)

    Public Property Warnings() As List(Of String)
        Get
            Return mWarnings
        End Get
        Set(value As List(Of String))
            mWarnings = value
        End Set
    End Property

    Public Property ValidationErrors() As List(Of String)
        Get
            Return mValidationErrors
        End Get
        Set(value As List(Of String))
            mValidationErrors = value
        End Set
    End Property

#End Region

#Region "  Helper Functions  "

    ''' <summary>
    ''' This must run after construction and after loading, because DesignHeatLoss reads this
    ''' object's inputs.
    ''' </summary>
    Private Sub SetupObjectReferences()
        Me.DesignHeatLoss.AssignHomeInputs(Me)
    End Sub

    Private mUndoValue As Object

#End Region

#Region "  Public Functions  "

    ''' <summary>Initialize remaining items w/o default values 
    ''' </summary>
    Public Sub New()
        ' ImproveID 0 leaves air tightening unevaluated, and the cooling setpoint starts at 78.
        AirImprovement.ImproveID = 0
        CoolingSetpoint.SetpointTemp = 78

        SetupObjectReferences()
    End Sub

    Public Sub UpgradeVersion(ModVerInfo As VersionInfo)
        ' The back-reference from DesignHeatLoss is set up again before anything below reads it,
        ' so a loaded object that was built without the constructor still gets it. An old EnACH is
        ' then turned into CFM50 only when CFM50 is still unset: EnACH 5 with a volume of 18,000
        ' gives 5 × 18,000 ÷ 60 = 1500.
        SetupObjectReferences()

        ' Convert old EnACH values to CFM50
        If CFM50 <= 0 Then CFM50 = m_old_EnACH * EnVolumeExpression.Value / 60  ' convert from old EnACH to new CFM50, CeilingHeight, and EnVolumeExpression format

        ' Versions are compared as fixed-width, zero-padded strings, so text order matches version
        ' order only while every part keeps the same number of digits.
        If ModVerInfo.SortableAkWarmCalcVersion < "02000600" Then

            ' Estimate the garage floor area from the garage door area
            Dim ta = ShellComponents.DetailedAreaSummary
            ' The garage floor area is estimated as 4.03 times the garage door area, counting
            ' doors in both the garage and living space groups. For example, 100 square feet of
            ' garage door gives 403.0.
            Dim GarageArea = 4.03F * (ta(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.GarageDoor) + ta(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.GarageDoor))
            Me.GarageArea.Expression = FormatNumber(GarageArea, 1)

            For Each sComp In ShellComponents
                If sComp.CompTypeID = ShellComponent.ShellCompType.Below_grade_Wall Then
                    Dim bw = DirectCast(sComp, Sh_BelowWall)
                    ' In these older files, any below-grade wall shorter than 6 feet becomes a
                    ' crawl wall and any other becomes a full wall.
                    bw.IsCrawlWall = IIf(bw.WallHeight < 6, True, False)
                End If
            Next

        End If

        ' Change default ventilation system within design heat loss structure
        If ModVerInfo.SortableAkWarmCalcVersion <= "02030201" Then
            ' Despite its name, MaxMechVentFlow holds the smaller of supply and exhaust, and
            ' CalcReqMech holds the gap between them. With supply 100 and exhaust 60, the gap is
            ' 40. A balanced system then gets 60 + 20 = 80 (the mean), and any other system gets
            ' 60 + 40 = 100 (the larger flow).
            Dim MaxMechVentFlow = Math.Min(Me.DesignHeatLoss.MechanicalVentRateSupplyFlow, Me.DesignHeatLoss.MechanicalVentRateExhaustFlow)
            Dim CalcReqMech = Math.Max(Me.DesignHeatLoss.MechanicalVentRateSupplyFlow, Me.DesignHeatLoss.MechanicalVentRateExhaustFlow) - MaxMechVentFlow
            ' The flow is marked as a user override so that the converted number is kept instead
            ' of being recalculated.
            Me.DesignHeatLoss.MechanicalVentilationFlowValueOption = DesignHeatLoss.ValueOptions.User_Override
            If Me.VentilationSys.BalancedFlowSys Then
                Me.DesignHeatLoss.MechanicalVentilationFlow = CSng(MaxMechVentFlow + CalcReqMech * 0.5)
            Else
                Me.DesignHeatLoss.MechanicalVentilationFlow = MaxMechVentFlow + CalcReqMech
            End If
        End If

        ' Convert fixed ventilation systems from the old flow to the newer max flow.
        If Me.VentilationSys.MaxFlow = 0 And Me.VentilationSys.VentType <> VentilationSystem.VentilationType.None And Not Me.VentilationSys.IsControllable Then
            ' This runs on every load, not only for old versions. It fills MaxFlow only for a
            ' fixed, non-None system whose MaxFlow is still zero, and only from a positive flow.
            If Me.DesignHeatLoss.MechanicalVentilationFlow > 0 Then Me.VentilationSys.MaxFlow = Me.DesignHeatLoss.MechanicalVentilationFlow
        End If

        ' Incorporate fuel records into actual usage if any and if none have ever been entered
        If ModVerInfo.SortableAkWarmCalcVersion <= "02160000" Then
            ' Conversion happens only when no actual usage exists yet. Loading the same file again
            ' therefore cannot add the fuel records a second time.
            If Me.FuelRecords.Count > 0 AndAlso Me.ActualUsages.Count = 0 Then
                For Each Fr As FuelRecord In Me.FuelRecords
                    Dim u As New ActualUsages
                    Dim D As Date
                    For i = 1 To 12
                        With u
                            Dim n As New ActualUsageEntry
                            ' Each month takes its own year from the record, so one record can
                            ' span two calendar years.
                            D = New Date(Fr.GetProp("Year", i), i, 1)
                            D = D.AddMonths(1)
                            ' Each read is dated the last second of its month. For month 1, the
                            ' first of the month plus one month minus one second gives January 31
                            ' at 23:59:59.
                            n.ReadDate = D.AddSeconds(-1)
                            n.UsageQuantity = Fr.GetProp("Quantity", i)
                            n.DemandLevel = CSng(Fr.GetProp("kWDemand", i))
                            n.Cost = CSng(Fr.GetProp("Cost", i))
                            .Add(n)
                        End With
                    Next
                    u.Sort()
                    Dim Aum = u
                    Dim StartReadDateAum As New ActualUsageEntry
                    ' The start entry must come after Sort and be inserted at index 0 so it stays
                    ' first. Aum and u are the same list. Working back from a January 31 23:59:59
                    ' read gives a start of January 1 at 00:00:00.
                    D = u(0).ReadDate.AddSeconds(1)
                    D = D.AddMonths(-1)
                    StartReadDateAum.ReadDate = D
                    ' The start entry only marks where the first read period begins. It is flagged
                    ' invalid so it adds no usage of its own.
                    StartReadDateAum.IsInvalid = True
                    StartReadDateAum.Notes = "Starting date for the first read period"
                    Aum.Insert(0, StartReadDateAum)
                    Me.ActualUsages.Add(New CommodityUsage With {.Commmodity = Fr.FuelType, .ID = Fr.ID, .Notes = Fr.Notes, .RateScheduleType = Fr.RateScheduleType, .Usages = u})
                Next
            End If
        End If

        ' Phone numbers are reduced to digits on every upgrade. This gives them the plain 10-digit
        ' form that ValidateDataHm checks under newer energy libraries.
        ClientPhone = CleanupPhoneEntry(ClientPhone)
        Rater.Phone = CleanupPhoneEntry(Rater.Phone)
        Rater.Fax = CleanupPhoneEntry(Rater.Fax)
    End Sub

    Private Function CleanupPhoneEntry(PhoneEntry As String) As String
        Dim Phn = PhoneEntry
        ' Everything except digits is removed. A 7-digit result gets "907" in front ("123-4567"
        ' becomes "9071234567"). Any other length is returned unchanged, so an 11-digit number
        ' stays 11 digits.
        PhoneEntry = New String(Phn.Where(Function(x) Char.IsDigit(x)).ToArray())    'Strip out any non-digit characters like parentheses, commas, dashes, periods
        'If 7-digit number, add 907 area code
        If Len(PhoneEntry) = 7 Then PhoneEntry = "907" & PhoneEntry
        Return PhoneEntry
    End Function

    ''' <summary>
    '''  Validates to see if all the Inputs are in a good state for processing
    ''' </summary>
    ''' <remarks>Replaces HomeInputs.OkToSave method
    ''' </remarks>
    <CheckData()>
    Public Sub ValidateDataHm(msgs As MessageList)

        ' Individuals need a first and last name. Companies need a name plus the contact's first
        ' and last name.
        If (BuildingOwnerType = OwnerType.Individual And (ClientFirst = "" Or ClientLast = "")) Then
            msgs.AddMessage("BuildingOwnerType", "Please enter the Client's First and Last Name.", True, ValidationMessage.SeverityLevel.Error)
        ElseIf (BuildingOwnerType = OwnerType.Company And (CompanyName = "" Or CompanyContactFirst = "" Or CompanyContactLast = "")) Then
            msgs.AddMessage("BuildingOwnerType", "Please enter the Client Company's Name and Contact's First and Last Name.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Checks for a validly entered home location information.
        If Not Me.HomeNoAddress And HomeAddr = "" Then
            ' Only the first failing location check is reported. Either a street address or
            ' coordinates are required, depending on HomeNoAddress.
            msgs.AddMessage("HomeAddr", "Please enter the Home's Physical Address.", True, ValidationMessage.SeverityLevel.Error)
        ElseIf Me.HomeNoAddress AndAlso (Not Me.HomeLatitude.HasValue OrElse Me.HomeLatitude = 0 OrElse Not Me.HomeLongitude.HasValue OrElse Me.HomeLongitude = 0) Then
            ' A latitude or longitude of exactly 0 counts as not entered.
            msgs.AddMessage("HomeNoAddress", "Please enter the Home's Latitude and Longitude.", True, ValidationMessage.SeverityLevel.Error)
        ElseIf Me.HomeNoAddress AndAlso Me.HomeLatitude.HasValue AndAlso Me.HomeLatitude > 90 Then
            msgs.AddMessage("HomeLatitude", "Home's Latitude must be less than 90", True, ValidationMessage.SeverityLevel.Error)
        ElseIf Me.HomeNoAddress AndAlso Me.HomeLongitude.HasValue AndAlso (Me.HomeLongitude < -180 OrElse Me.HomeLongitude > 0) Then
            ' Longitude must lie from −180 to 0, which is stricter than the −180 to 180 range on
            ' the property.
            msgs.AddMessage("HomeLongitude", "Home's Longitude must be greater than -180 and less than 0", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Rebate-program ratings need an application number above 1,000,000,000 that also passes
        ' the check-digit test.
        If IsEnergyRebateProgram Then
            If Not ApplicationID.HasValue OrElse ApplicationID = 0 Then
                msgs.AddMessage("ApplicationID", "Please enter an Application Number.", True, ValidationMessage.SeverityLevel.Error)
            ElseIf ApplicationID <= 1000000000 OrElse ApplicationID >= 9999999999L Then
                msgs.AddMessage("ApplicationID", "Application Number must be a 10 digit number.", True, ValidationMessage.SeverityLevel.Error)
            ElseIf Not CheckDigitService.ValidateCheckDigit(ApplicationID.ToString) Then
                ' The check digit is tested only after the range check passes, on the number's
                ' decimal string.
                msgs.AddMessage("ApplicationID", "Application Number entered is not valid. Check for typos.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' NOT PRE-LIBRARY VERSION:
        ' Validations that are serious errors (not just warnings) for Energy Library versions after 12/31/2024:
        If EnergyUtil.EnergyLibraryVersion() > #12/31/2024# Then
            ' Under newer libraries an empty phone or fax is allowed, but a non-empty one must be
            ' exactly 10 characters. UpgradeVersion has already reduced these to digits.
            If Not String.IsNullOrEmpty(ClientPhone) AndAlso ClientPhone.Length <> 10 Then
                msgs.AddMessage("ClientPhone", "Please enter a valid Client Phone Number with exactly 10 digits.", True, ValidationMessage.SeverityLevel.Error)
            End If

            If Not String.IsNullOrEmpty(Rater.Phone) AndAlso Rater.Phone.Length <> 10 Then
                msgs.AddMessage("Rater.Phone", "Please enter a valid Rater Phone Number with exactly 10 digits.", True, ValidationMessage.SeverityLevel.Error)
            End If

            If Not String.IsNullOrEmpty(Rater.Fax) AndAlso Rater.Fax.Length <> 10 Then
                msgs.AddMessage("Rater.Fax", "Please enter a valid Rater Fax Number with exactly 10 digits.", True, ValidationMessage.SeverityLevel.Error)
            End If

            If Not String.IsNullOrEmpty(ClientEmail) AndAlso Not Regex.IsMatch(ClientEmail, "^[^@\s]+@[^@\s]+\.[^@\s]+$") Then
                msgs.AddMessage("ClientEmail", "Please enter a valid Client Email Address.", True, ValidationMessage.SeverityLevel.Error)
            End If

            If Not String.IsNullOrEmpty(Rater.Email) AndAlso Not Regex.IsMatch(Rater.Email, "^[^@\s]+@[^@\s]+\.[^@\s]+$") Then
                msgs.AddMessage("Rater.Email", "Please enter a valid Rater Email Address.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' A single unit in a multi-family building needs a location, which NeedsCeiling and
        ' NeedsFloor depend on.
        If Me.HouseType = HomeType.Multi_Family_One_Unit And Me.UnitLoc = UnitLocation.Missing Then
            msgs.AddMessage("UnitLoc", "Please select the location in the Multi-Family Building where the Unit is Located.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Both multi-family types need at least 2 living units. The whole-building checks also
        ' divide by this count.
        If (Me.HouseType = HomeType.Multi_Family_One_Unit Or Me.HouseType = HomeType.Multi_Family_Whole_Building) And Me.LivingUnits < 2 Then
            msgs.AddMessage("LivingUnits", "Please enter the Number of Living Units in the entire Multi-Family Building.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' A failed expression is detected by "error" appearing anywhere in its subtotal text,
        ' ignoring case.
        If Me.FloorArea.Subtotals.ToLower.Contains("error") Then
            msgs.AddMessage("FloorArea", "Please enter a valid expression for the floor area.", True, ValidationMessage.SeverityLevel.Error)
        ElseIf Me.FloorArea.Value <= 0 Then
            msgs.AddMessage("FloorArea", "Please enter the Floor Area of the Home or the Entire Multi-Family building if rating the whole building.", True, ValidationMessage.SeverityLevel.Error)
        End If

        If Me.EnVolumeExpression.Subtotals.ToLower.Contains("error") Then
            msgs.AddMessage("EnVolumeExpression", "Please enter a valid expression for the volume of the home tested by the blower door.", True, ValidationMessage.SeverityLevel.Error)
        ElseIf Me.EnVolumeExpression.Value <= 0 Then
            msgs.AddMessage("EnVolumeExpression", "Please enter the volume of the home tested by the blower door.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Checks for validly entered Air Reduction. If not valid will check to see that the improvement tab is checked and add an error to the list of errors if not checked.
        If Me.AirImprovement.ImproveID And Me.AirReduction <= 0 Then
            ' A nonzero ImproveID means the measure is being evaluated; the constructor starts it
            ' at 0.
            msgs.AddMessage("AirReduction", "Please enter an Air Reduction amount for this Improvement or uncheck the 'Evaluate' box.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Checks for validly entered Air Cost. If not valid will check to see that the improvement tab is checked and add an error to the list of error if not checked.
        If Me.AirImprovement.ImproveID And Me.AirCost <= 0 Then
            msgs.AddMessage("AirCost", "Please enter a cost for the Air Tightening Improvement or uncheck the 'Evaluate' box.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Validation check for Air Reduction
        If Me.AirImprovement.ImproveID And Me.AirReduction >= Me.CFM50 Then
            ' The reduction must be strictly less than CFM50, otherwise the improved home would
            ' have no leakage left.
            msgs.AddMessage("AirReduction", "Please enter an Air Leakage Reduction that is less than Total Air Leakage.", True, ValidationMessage.SeverityLevel.Error)
        End If

        Dim FltRates = Me.FuelPrices.FuelPriceDictionary
        For Each Ft In Me.UsedFuels
            ' Every fuel from UsedFuels needs a price greater than 0 and no more than 100,000.
            If FltRates(Ft) <= 0 Or FltRates(Ft) > 100000 Then
                msgs.AddMessage("FuelPrices", "Please enter a valid fuel cost for " & EnergyUtil.FuelData(Ft).Name & ".", True, ValidationMessage.SeverityLevel.Error)
            End If
        Next

        ' Heater(0) = Primary Heating System
        If (SpaceHeaters(0).Fuel = EnergyUtil.FuelType.None) Then msgs.AddMessage("SpaceHeaters(0).Fuel", "You must enter a Primary Heating System", True, ValidationMessage.SeverityLevel.Error) ' it doesn't need an improvement.

        ' A missing model name is only a warning, so the data can still be processed.
        If SpaceHeaters(0).ModelName = "" Then
            msgs.AddMessage("SpaceHeaters(0).ModelName", "Please enter the primary heater's model name if this is an official rating.", True, ValidationMessage.SeverityLevel.Warning)
        End If

        If (Me.RatingType = HomeInputs.RateType.BEES Or Me.RatingType = HomeInputs.RateType.Supplemental_BEES) AndAlso EnergyUtil.EnergyLibraryVersion > #4/11/2014# Then
            If Not SpaceHeaters(0).OutputRating.HasValue Then msgs.AddMessage("SpaceHeaters(0).OutputRating", "For BEES Ratings, heating system output rating must be entered.", True, ValidationMessage.SeverityLevel.Error)
        End If

        If CoolingSys.IsPresent Then
            ' Equal heating and cooling setpoints are accepted.
            If CoolingSetpoint.SetpointTemp < HtgSetpoint.SetpointTemp Then
                msgs.AddMessage("HtgSetpoint.SetpointTemp", "The Heating Setpoint should be less than the Cooling Setpoint.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If CoolingSys.PlantSEER < 4 Or CoolingSys.PlantSEER > 80 Then
                msgs.AddMessage("CoolingSys.PlantSEER", "The Cooling System SEER is outside the range of 4 to 80.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If EnergyUtil.EnergyLibraryVersion < #3/24/2010# Then
                msgs.AddMessage("CoolingSys.IsPresent", "The 3/24/2010 or later Energy Library must be used to model Cooling Systems." & vbNewLine _
                                & "Please remove the cooling system or re-open this file with the newest Energy Library.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        Dim InpSums = Me.ShellComponents.DetailedAreaSummary
        ' A floor in either the living space or the garage is enough. Units that NeedsFloor
        ' exempts need none.
        If InpSums(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.Floor) = 0 And _
           InpSums(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.Floor) = 0 And _
           Me.NeedsFloor Then
            msgs.AddMessage("ShellComponentList", "This House type must have a Floor component.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If InpSums(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.AbWall) + InpSums(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.AbBlwWall) = 0 Then   ' above-grade or below-above grade walls are required in the living space
            msgs.AddMessage("ShellComponentList", "Please enter some Above-Grade Wall area for the Living Space.", True, ValidationMessage.SeverityLevel.Error)
        End If
        ' Exterior door area is required only for single-family and mobile homes.
        If (InpSums(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.ExtDoor) + InpSums(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.ExtDoor) = 0) And (HouseType = HomeType.Single_Family Or HouseType = HomeType.Mobile_Home) Then
            msgs.AddMessage("ShellComponentList", "Please enter some Exterior Door Area for this Home.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Garage doors and garage floor area must appear together; the check below covers the
        ' opposite case.
        If InpSums(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.GarageDoor) + InpSums(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.GarageDoor) > 0 And Me.GarageArea.Value <= 0 Then
            msgs.AddMessage("GarageArea", "This home has a conditioned garage.  Please enter the Garage floor area.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If Me.GarageArea.Value < 0 Then
            msgs.AddMessage("GarageArea", "The Garage Floor Area cannot be less than 0.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If Me.GarageArea.Value > 0 And InpSums(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.GarageDoor) + InpSums(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.GarageDoor) = 0 Then
            msgs.AddMessage("GarageArea", "You entered some Garage floor area but no Garage Door.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If Me.CommonWallArea.Value < 0 Then
            msgs.AddMessage("CommonWallArea", "The Common Wall Area cannot be less than 0.", True, ValidationMessage.SeverityLevel.Error)
        End If

        If InpSums(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.WinWall) = 0 Then ' WinWall includes Window entries in totals.
            msgs.AddMessage("ShellComponentList", "Please enter some Window Area for the Living Space.", True, ValidationMessage.SeverityLevel.Error)
        End If

        For Each LC In {ShellComponent.IndoorTemp.Living_Space, ShellComponent.IndoorTemp.Cool}
            Dim LocName = CStr(IIf(LC = ShellComponent.IndoorTemp.Living_Space, "Living Space", "Garage"))
            ' A negative multiplier means the window and door area is larger than the walls marked
            ' as holding them.
            If Me.ShellComponents.WallNetToGrossMult(LC) < 0 Then
                msgs.AddMessage("ShellComponentList", "In the " & LocName & ", your total Window + Door Area exceeds the Wall area that you have marked as having windows and doors." & vbNewLine _
                                & "Remember to enter Wall area as Gross wall area, including Windows and Doors.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If InpSums(LC)(ShellComponentList.AreaCategory.WinCeiling) > InpSums(LC)(ShellComponentList.AreaCategory.Ceiling) Then
                msgs.AddMessage("ShellComponentList", "In the " & LocName & ", your Skylight Area exceeds your ceiling area.  Please check your Area entries." & vbNewLine _
                                & "Remember to enter Ceiling area as Gross ceiling area, including Skylights.", True, ValidationMessage.SeverityLevel.Error)
            End If
        Next

        If (Me.RatingType = HomeInputs.RateType.BEES Or Me.RatingType = HomeInputs.RateType.Supplemental_BEES) AndAlso EnergyUtil.EnergyLibraryVersion > #1/1/2019# AndAlso
           Me.LivingSpaceCFM50 <= 0 Then
            msgs.AddMessage("LivingSpaceCFM50", "BEES Ratings require a blower door test for the living space", True, ValidationMessage.SeverityLevel.Warning)
        End If

        ' A garage with no common surface would leave the envelope factor in
        ' RequiredVentilationRate at 1.
        If Me.LivingSpaceCommonSurfaceExpression = 0 And Me.GarageArea > 0 AndAlso EnergyUtil.EnergyLibraryVersion > #1/1/2019# Then
            msgs.AddMessage("LivingSpaceCommonSurfaceExpression", "Please enter the common surface area between the living space and garage.", True, ValidationMessage.SeverityLevel.Error)
        End If

        Select Case Me.RatingType
            Case HomeInputs.RateType.BEES, HomeInputs.RateType.Supplemental_BEES
                If Me.OwnerOfRecord = "" Then msgs.AddMessage("OwnerOfRecord", "You must enter the Owner of Record for BEES ratings.", True, ValidationMessage.SeverityLevel.Warning)
                If Me.LegalDescriptionLine1 = "" Then msgs.AddMessage("LegalDescription", "You must enter the Legal Description for BEES ratings", True, ValidationMessage.SeverityLevel.Warning)
                If Me.ClientEmail = "" Then msgs.AddMessage("ClientEmail", "You must enter the Client's email address (or enter 'No Email') for BEES ratings", True, ValidationMessage.SeverityLevel.Warning)
        End Select

        ' Plans, weatherization and public-housing ratings may have no attachments; every other
        ' type gets a warning.
        If Me.ImageLinks Is Nothing OrElse Me.ImageLinks.Count = 0 Then
            Select Case Me.RatingType
                Case HomeInputs.RateType.From_Plans, HomeInputs.RateType.Wx_As_Is, HomeInputs.RateType.Wx_Post, HomeInputs.RateType.Pub_Housing_As_Is, HomeInputs.RateType.Pub_Housing_Post
                    ' OK to not return documents (warning) for rating types in the supression
                Case Else
                    msgs.AddMessage("ImageLinks", "No attachments found, the following attachments are required for all offical Ratings: 1) AkWarm input sheet or similar documentation, 2) Blower door test results, 3) A Sketch of the building showing dimensions, elevation, and window sizes, 4) Photos showing all exterior sides of the house, 5) Other notes as needed to complete the rating.", True, ValidationMessage.SeverityLevel.Warning)
            End Select
        End If

    End Sub


    ''' <summary>Reconciles all of the shell components and other things
    ''' </summary>
    Public Sub Calculate()
        ' Order matters. Heaters must be calculated before the DHW heaters, because those read the
        ' primary heater's plant efficiency.
        Me.ShellComponents.Calculate()
        For Each h In SpaceHeaters
            h.Calculate()
        Next
        For Each w In DHWheaters
            w.Calculate(SpaceHeaters(0).EfficiencyPlant)
        Next
    End Sub

    ''' <summary>Returns a list of all fuels that are used by the Home.
    ''' </summary>
    Public Function UsedFuels() As List(Of EnergyUtil.FuelType)
        ' The dictionary is used as a set. Electric is always included. Improvement fuels count
        ' too, so a replacement fuel must also have a valid price.
        Dim ft As New Dictionary(Of EnergyUtil.FuelType, Integer)
        ft(EnergyUtil.FuelType.Electric) = 1
        ft(DryerFuel) = 1
        ft(RangeFuel) = 1
        ft(OvenFuel) = 1
        For Each Heater In SpaceHeaters
            ft(Heater.Fuel) = 1
            ft(Heater.ImprovementNewFuel) = 1
        Next
        For Each Dhw In DHWheaters
            ft(Dhw.Fuel) = 1
        Next
        ' Missing and None are dropped last; removing a key that is not there does nothing.
        ft.Remove(EnergyUtil.FuelType.Missing)
        ft.Remove(EnergyUtil.FuelType.None)
        Return ft.Keys.ToList()
    End Function

    ''' <summary>Returns a Dictionary of the Combustion Appliances that need Combustion Safety test results, 
    ''' and assocated names of the combustion appliance(s).
    ''' </summary>
    ''' <returns>a dictionary like so:
    ''' dim d as new DIctionary(of HealthSafetyAppliance.ApplianceDescriptions,list(of string))
    ''' Unused keys will point to an empty list. The list contains (possibly zero) names of 
    ''' the combustion appliances that use that key entry, e.g. water heater, Furnace</returns>
    ''' <remarks>December 2024 energy library restricts fueltypes to those listed here:
    ''' fueltypes removed from restrictive list in initial 2025 energy library
    '''    {EnergyUtil.FuelType.Natural_Gas}, 
    '''    {EnergyUtil.FuelType.Coal}, 
    '''     EnergyUtil.FuelType.Wood_Pellets, EnergyUtil.FuelType.Spruce, EnergyUtil.FuelType.Birch,
    '''    {EnergyUtil.FuelType.Propane}, 
    '''    {EnergyUtil.FuelType.Oil_No_1}, 
    '''     EnergyUtil.FuelType.Oil_No_2,
    ''' fueltypes removed from restrictive list in initial 2025 energy library
    ''' 20250127 removed old fuel types soft coal, tar etch coal, and cheaper fossil fuels above (not currently in HPXML Spec) from the list
    ''' fueltypes removed in library revision 2.19.0.1 on 20250205
    '''     EnergyUtil.FuelType.Natural_Gas,
    ''' </remarks>
    Public Function CombustionAppliances() As Dictionary(Of HealthSafetyAppliance.ApplianceDescription, List(Of String))
        ' Only appliances burning these fuels are listed for combustion safety testing.
        Dim restrictedFuels() As EnergyUtil.FuelType = {
            EnergyUtil.FuelType.Birch, EnergyUtil.FuelType.Coal,
            EnergyUtil.FuelType.Natural_Gas, EnergyUtil.FuelType.Oil_No_1,
            EnergyUtil.FuelType.Oil_No_2, EnergyUtil.FuelType.Propane,
            EnergyUtil.FuelType.Spruce, EnergyUtil.FuelType.Wood_Pellets}

        ' Every category except Missing gets an empty list, so callers can index any category
        ' without checking first.
        Dim CATS As New Dictionary(Of HealthSafetyAppliance.ApplianceDescription, List(Of String))
        For Each CAT As Object In [Enum].GetValues(GetType(HealthSafetyAppliance.ApplianceDescription))
            If CAT <> HealthSafetyAppliance.ApplianceDescription.Missing Then CATS.Add(CType(CAT, HealthSafetyAppliance.ApplianceDescription), New List(Of String))
        Next

        ' Only the primary and secondary heaters are examined. A heater that needs outside air and
        ' tight dampers is listed as a fireplace, and any other as a heater.
        If Not Constants.NoneOrMissing(SpaceHeaters(0).Equip) AndAlso restrictedFuels.Contains(SpaceHeaters(0).Fuel) Then
            If SpaceHeaters(0).LibraryInfo.OSAandTightDampersRequired Then
                CATS(HealthSafetyAppliance.ApplianceDescription.Fireplace).Add("Primary Heating System Fireplace")
            Else
                CATS(HealthSafetyAppliance.ApplianceDescription.Heater).Add("Primary Heating System")
            End If
        End If
        If Not Constants.NoneOrMissing(SpaceHeaters(1).Equip) AndAlso restrictedFuels.Contains(SpaceHeaters(1).Fuel) Then
            If SpaceHeaters(1).LibraryInfo.OSAandTightDampersRequired Then
                CATS(HealthSafetyAppliance.ApplianceDescription.Fireplace).Add("Secondary Heating System Fireplace")
            Else
                CATS(HealthSafetyAppliance.ApplianceDescription.Heater).Add("Secondary Heating System")
            End If
        End If

        ' DHW Heater
        If Not Constants.NoneOrMissing(DHWheaters(0).EquipType) AndAlso restrictedFuels.Contains(DHWheaters(0).Fuel) Then
            ' Only the first DHW heater is examined, and only when it reports that it needs a
            ' combustion test.
            If DHWheaters(0).NeedsCombustionTest Then CATS(HealthSafetyAppliance.ApplianceDescription.DHW).Add("DHW Heater")
        End If

        ' Cooking Appliance
        If Me.UseItemizedLightsAndAppliances Then
            ' Itemized appliances are listed by name whenever they have a combustion category,
            ' without checking restrictedFuels. In basic mode a single oven entry is added, named
            ' from its fuel's description plus " Oven".
            Dim AppBurners = From q In Me.LightsAndAppliances Where q.ExistingLoad.CombustionSafetyCategory() <> HealthSafetyAppliance.ApplianceDescription.Missing
            For Each AppBurner In AppBurners
                'LightOrAppliancePrePost(vb)/LightOrAppliancePrePost.cs key = 'Range - Gas'
                'SingleDictionary<Cat>(vb)/Dictionary<Cat>.cs key="Gas Range"

                CATS(AppBurner.ExistingLoad.CombustionSafetyCategory).Add(AppBurner.Name)
            Next
        Else
            ' for basic lights and appliances there is only one name in AkWarmCalc: "Range, Oven, or Cook Top"
            If restrictedFuels.Contains(Me.OvenFuel) Then CATS(HealthSafetyAppliance.ApplianceDescription.Stove).Add(GetEnumDescription(Me.OvenFuel) & " Oven")
        End If

        Return CATS
    End Function

    ''' <summary>
    ''' Calculates the required ventilation rate for this home.
    ''' </summary>
    ''' <returns>The required ventilation rate for this home.</returns>
    Public ReadOnly Property RequiredVentilationRate() As Single
        Get
            Dim RequiredAverage As Double
            Dim RequiredWholeBuilding As Double
            Dim NaturalInfil As Double = 0.0          ' Estimated Natural infiltration from air tightening
            Dim CommonSurfaceArea As Single = 0       ' Living space shell surface area
            Dim EnvelopeIntegrityFactor As Double = 0 ' Living Space Shell Surface Area / (Living Space Shell Surface Area + Common Surface Area)

            Dim NumberOfBedrooms As Short         ' Total number of bedrooms used in the required ventilation rate calculation
            ' A whole multi-family building counts one extra bedroom per living unit; every other
            ' type counts one extra in total. So 3 bedrooms in a single home counts as 4.
            If Me.HouseType = HomeType.Multi_Family_Whole_Building Then
                NumberOfBedrooms = CShort(Me.Bedrooms + Me.LivingUnits)
            Else
                NumberOfBedrooms = CShort(Me.Bedrooms + 1)
            End If

            ' Under older libraries the rate is 0.01 per square foot plus 10 per counted bedroom,
            ' with no infiltration credit. For 2000 square feet and 4 counted bedrooms that is 20
            ' + 40 = 60.
            If EnergyUtil.EnergyLibraryVersion < #1/1/2019# Then
                'Old "TU" method minimized requirement because it uses the entire home's floor area in the calculation
                RequiredAverage = (Me.FloorArea.Value * 0.01 + NumberOfBedrooms * 10)
                ' Note: If RequiredWholeBuilding > RequiredAverage Then RequiredAverage = RequiredWholeBuilding (found in ASHRAE book, page 26.3 Mech. Handbook, 2005)
                RequiredWholeBuilding = RequiredAverage
            Else
                ' Under newer libraries the requirement is 0.03 cfm per square foot plus 10 per
                ' counted bedroom. For 2000 square feet and 4 counted bedrooms that is 60 + 40 =
                ' 100.
                RequiredAverage = Me.FloorArea.Value * 0.03 + NumberOfBedrooms * 10   ' Natural Infiltration is factored in as an Item.
                ' Calculates the Natural Infiltration of the home.  This value will be used to estimate the ventilation offset value. This value does not reflect changes made by the rater in the field. 
                Try ' Occassionally NaturalInfil value raises an error when a house is not fully completed and data entered is questionable.
                    ' If this throws, NaturalInfil stays 0 and no credit is given. Note that
                    ' LivingSpaceCFM50 is used here, not CFM50.
                    NaturalInfil = EnergyUtil.MonthlyNaturalInfil(Me.LivingSpaceCFM50, Me.CeilingHeight, Me.HtgSetpoint.SetpointTemp, New Weather(Me.ReferenceCity), EnergyUtil.SiteWindMult(Me.WindShielding, Me.CeilingHeight)).AverageHourly
                Catch
                End Try

                Try
                    ' Despite its name, CommonSurfaceArea holds the living space shell area. The
                    ' surface shared with the garage comes from
                    ' LivingSpaceCommonSurfaceExpression.
                    CommonSurfaceArea = Me.ShellComponents.LivingSpaceShellSurfaceArea ' Living Space Infiltration Area = Total Surface Area of the Ceiling, Floors, Walls, and Backs of Window + Doors
                    ' With no garage common surface the factor is 1. As shared surface grows, the
                    ' credit shrinks. If this throws, the factor stays 0 and no credit is given.
                    EnvelopeIntegrityFactor = CommonSurfaceArea / (CommonSurfaceArea + Me.LivingSpaceCommonSurfaceExpression.Value)
                Catch
                End Try

                ' The natural-infiltration credit can remove at most two thirds of the
                ' requirement. With a requirement of 100, natural infiltration of 30 and an
                ' envelope factor of 0.9, the result is 100 − 27 = 73. The result never drops
                ' below 33.3.
                RequiredWholeBuilding = RequiredAverage - Math.Min(2 / 3 * RequiredAverage, (NaturalInfil * EnvelopeIntegrityFactor))
            End If

            Return CSng(RequiredWholeBuilding)
        End Get

    End Property

    ''' <summary>Applies an improvement to the home, or undoes it
    ''' </summary>
    Public Sub ApplyImprovement(ByVal imp As Improvement, Optional UnDo As Boolean = False)
        ' Only one undo value is held, in mUndoValue. Each apply must be undone before the next
        ' improvement is applied, or the earlier state is lost. Undoing a category other than the
        ' one last applied casts the wrong type.
        Dim Dhw As AkWarmEnergyLibraryEntities.DHWReplacement
        Dim ShellImp As AkWarmEnergyLibraryEntities.ShellImprovement
        Dim HeatReplace As AkWarmEnergyLibraryEntities.HeaterReplacement
        Dim ItImpLev As AkWarmEnergyLibraryEntities.ShellImprovementLevel

        Select Case imp.ImproveCat
            Case Improvement.ImproveCategory.Shell

                ' Undo puts back a clone of the saved component, found by its ID, and skips the
                ' steps below.
                If UnDo Then
                    Dim Idx = ShellComponents.FindIndex(Function(x) x.ID = imp.AppliedToID)
                    ShellComponents(Idx) = CType(mUndoValue, ShellComponent).Clone
                    Exit Sub
                End If

                Dim Itm = ShellComponents.GetFromID(imp.AppliedToID)
                ' The clone is taken before any R-value or SHGC change, so undo restores the
                ' component exactly as it was.
                mUndoValue = Itm.Clone

                ShellImp = DirectCast(imp.EnergyLibObject, AkWarmEnergyLibraryEntities.ShellImprovement)
                ItImpLev = ShellImp.SelectedLevel
                If Itm.CompTypeID <> ShellComponent.ShellCompType.Below_grade_Floor_Perimeter Then
                    ' An AddOrReplace of 1 adds the level's R-value to the current one; any other
                    ' value sets it outright. For example, R-11 with an added R-19 becomes R-30.
                    If ShellImp.AddOrReplace = 1 Then 'REPLACE: store old R value and then add to existing R value in order to characterize nonstandard usage
                        Itm.SetComp1R(Itm.Comp1R + ItImpLev.RValue)
                    Else
                        Itm.SetComp1R(ItImpLev.RValue)
                    End If
                    ' Windows also change solar gain, using the same add-or-set rule applied to
                    ' the shading coefficient.
                    If Itm.CompTypeID = ShellComponent.ShellCompType.Window Then
                        Dim win As Sh_Window = DirectCast(Itm, Sh_Window)
                        If ShellImp.AddOrReplace = 1 Then 'REPLACE: store old SHGC value and then use that in order to characterize nonstandard usage
                            win.ModifySHGCdueToAddOn(ItImpLev.ShadeCoefficient)
                        Else
                            win.SetSHGCbySC(ItImpLev.ShadeCoefficient)
                        End If
                    End If
                Else
                    'Below Grade Crawl Wall New R-Values
                    ' In the below block of code, I'm hacking this so eventually only PerimInsulLocation = 3 is used in order to correct old improvement database b/c user's wanted a new choice from EnergyLibrary, and didn't care to use hot code (vs improvement table edits which require MS Access programming)
                    If ShellImp.PerimInsulLocation = 1 Or ShellImp.PerimInsulLocation = 3 Then     'New R value
                        'Below Grade Crawl Wall New R-Values
                        If ShellImp.AddOrReplace = 1 Then 'REPLACE: store old R value and then add to existing R value in order to characterize nonstandard usage
                            ' PerimInsulLocation 1 or 3 changes Comp1R and turns edge insulation
                            ' on. 2 or 3 changes Comp2R, so 3 changes both.
                            Itm.SetComp1R(Itm.Comp1R + ItImpLev.RValue)
                        Else
                            Itm.SetComp1R(ItImpLev.RValue)
                        End If

                        Dim bg = DirectCast(Itm, Sh_BelowFloorPerim)
                        bg.EdgeInsul = True
                    End If
                    If ShellImp.PerimInsulLocation = 2 Or ShellImp.PerimInsulLocation = 3 Then     'New R value
                        If ShellImp.AddOrReplace = 1 Then 'REPLACE: store old R value and then add to existing R value in order to characterize nonstandard usage
                            Itm.SetComp2R(Itm.Comp2R + ItImpLev.RValue)
                        Else
                            Itm.SetComp2R(ItImpLev.RValue)
                        End If

                    End If

                End If
                ' The total R-value is recalculated after either branch, so it reflects Comp1R and
                ' Comp2R changes alike.
                Itm.UpdateTotalR()
            Case Improvement.ImproveCategory.DHW_Replacement
                If UnDo Then
                    DHWheaters.Item(0) = CType(mUndoValue, DHWheater).Clone
                    Exit Sub
                End If
                mUndoValue = DHWheaters.Item(0).Clone
                Dhw = DirectCast(imp.EnergyLibObject, AkWarmEnergyLibraryEntities.DHWReplacement)

                With DHWheaters.Item(0)
                    ' The replacement's values go into Output, and EnergyFactor is cleared and the
                    ' blanket removed. No setting from the old heater is kept except what Output
                    ' does not cover.
                    .EnergyFactor = 0.0F
                    .Blanket = False
                    .Output.EFDefault = Dhw.EnergyFactor
                    .Output.RecoveryEffic = Dhw.RecoveryEfficiency
                    .Output.HasTank = Dhw.HasTank
                    ' A tank with no insulation R-value in the library is given 999.
                    .Output.TankR = EnergyUtil.ChgNull(Dhw.TankInsulationRValue, 999)
                    .Output.HPType = Dhw.HeatPump
                End With

            Case Improvement.ImproveCategory.Air_Tightening
                If UnDo Then
                    CFM50 = CType(mUndoValue, Single)
                    Exit Sub
                End If
                mUndoValue = CFM50
                Dim AirTight = DirectCast(imp.EnergyLibObject, AkWarmEnergyLibraryEntities.AirReductionImpRec)
                ' The library's reduction is subtracted from CFM50. EnACH follows automatically,
                ' because it is derived from CFM50.
                CFM50 -= AirTight.AirReductionCFM
            Case Improvement.ImproveCategory.Ventilation
                If UnDo Then
                    VentilationSys = CType(mUndoValue, VentilationSystem).Clone
                    Exit Sub
                End If
                mUndoValue = VentilationSys.Clone
                ' The improvement's ImproveID is read directly as a VentilationType value, so the
                ' two numberings must match.
                VentilationSys.VentType = CType(VentilationSys.VentImprovement.ImproveID, VentilationSystem.VentilationType)
                VentilationSys.IsControllable = True
            Case Improvement.ImproveCategory.Setback_Thermostat
                ' Unlike the other branches, undo here and for heater upgrades does not exit
                ' early. It restores the saved value and carries on.
                If UnDo Then
                    HtgSetpoint.Setback = CType(mUndoValue, Setpoint.SetbackExtent)
                Else
                    mUndoValue = HtgSetpoint.Setback
                    HtgSetpoint.Setback = Setpoint.SetbackExtent.All_of_Home
                End If
            Case Improvement.ImproveCategory.Space_Heating_Upgrade

                ' AppliedToID picks the heater slot and ImproveID picks the device. The heater is
                ' recalculated after both apply and undo.
                Dim Dev = SpaceHeaters(CShort(imp.AppliedToID)).UpgradeDeviceFromType(CType(imp.ImproveID, HtrUpgradeDevice.Upgrade))
                If UnDo Then
                    Dev.Installed = CBool(mUndoValue)
                Else
                    mUndoValue = Dev.Installed
                    Dev.Installed = True
                End If
                SpaceHeaters(CShort(imp.AppliedToID)).Calculate()


            Case Improvement.ImproveCategory.Space_Heating_Replacement

                If UnDo Then
                    SpaceHeaters.Item(CShort(imp.AppliedToID)) = CType(mUndoValue, Heater).Clone
                    Exit Sub
                End If
                mUndoValue = SpaceHeaters.Item(CShort(imp.AppliedToID)).Clone
                HeatReplace = DirectCast(imp.EnergyLibObject, AkWarmEnergyLibraryEntities.HeaterReplacement)
                Dim replacementLevel As AkWarmEnergyLibraryEntities.HeaterReplacementLevel = HeatReplace.SelectedLevel
                With SpaceHeaters(CShort(imp.AppliedToID))
                    .Fuel = CType(HeatReplace.FuelTypeId, EnergyUtil.FuelType)
                    ' AFUE is a percentage in the library and a fraction here; 95 becomes 0.95.
                    .SetEfficiencyPlant(replacementLevel.AFUE / 100)
                    .SetAuxPowerPct(replacementLevel.AuxiliaryPowerPercent)

                    'Added the following statement to update Heater object so that the equipment number gets 
                    'changed to the ImprovementNewEquip number
                    If HeatReplace.FuelTypeId = 1 AndAlso EnergyUtil.EnergyLibraryVersion > #7/1/2026# Then    'Electric
                        ' Only electric replacements under newer libraries get a new equipment
                        ' code: 212 or 213 for ASHP depending on distribution, and 209 to 211 for
                        ' GSHP. Any other HeatPump value leaves Equip unchanged.
                        Select Case replacementLevel.HeatPump
                            Case 2 'ASHP
                                If HeatReplace.DistributionType = 2 Then
                                    .Equip = 212
                                Else
                                    .Equip = 213
                                End If
                                .AFUE = replacementLevel.AFUE
                                .HeatPumpRatingType = Nothing
                            Case 3 'GSHP
                                Select Case HeatReplace.DistributionType
                                    Case 2
                                        .Equip = 211
                                    Case 1
                                        .Equip = 210
                                    Case Else
                                        .Equip = 209
                                End Select
                                .AFUE = replacementLevel.AFUE
                                .HeatPumpRatingType = Nothing
                        End Select
                    End If

                    ' Looks through the distribution tab and checks for distribution being used.  If in use or 254 is selected a distribution tab will show when high lighted.
                    If HeatReplace.DistributionType <> CShort(.Distribution.DistribType) Then
                        ' A new distribution is built only when the type changes. Ducted or piped
                        ' types keep the old location percentages and are assumed insulated and
                        ' tight, with a leak test of 0.
                        Dim hd = New HtrDistribution
                        hd.DistribType = CType(HeatReplace.DistributionType, HtrDistribution.DistributionType)
                        If hd.DistribType <> HtrDistribution.DistributionType.Direct_to_Space Then
                            hd.LocationPctUnCondx = .Distribution.LocationPctUnCondx 'llAg = energy lib terminology difference
                            hd.LocationPctSemiCondx = .Distribution.LocationPctSemiCondx ' semiag = energy lib terminology difference
                            hd.InsulatedUnCondx = True
                            hd.InsulatedSemiCondx = True
                            hd.DuctQuality = HtrDistribution.DuctLeakageQuality.Tight
                            hd.DuctLeakTest = 0.0F
                        End If
                        ' The distribution is calculated before it is attached to the heater.
                        hd.Calculate()
                        .Distribution = hd
                    End If
                End With

                'Added to deal with act of replacing an existing space heater that is at the secondary or backup level.  In this case
                'after the primary, secondary, and backup space heaters are determined, the upgrade inputs need to be justified.
                'For example if the primary is replaced, user selected 33.3% secondary, then all upgrade inputs arrays need to be 
                'shifted up 33.3% to fill in at the secondary.  This filling in of space heater upgrade inputs for the primary is
                'handles by UpgradeInputs subroutine.
                SpaceHeaters.UpgradeInputs(CShort(imp.AppliedToID))

            Case Improvement.ImproveCategory.Lights_and_Appliances
                'Applies appliance changes.
                LightsAndAppliances(CShort(imp.AppliedToID)).Applied = Not UnDo
            ' Appliance and renewable improvements only switch the Applied flag, so they need no
            ' undo value.
            Case Improvement.ImproveCategory.Renewables
                RenewableProduction(CShort(imp.AppliedToID)).Applied = Not UnDo

        End Select


    End Sub

    Public Function GetImprovementInputs(ByVal ImprovementCategory As Improvement.ImproveCategory, ByVal AppliedTo As Short, ByVal ImprovementID As Short) As ImprovementInputs
        'Retrieve the improvement item based on category. ImprovID is used to assue the correct devive is being retrieved.
        Select Case ImprovementCategory
            Case Improvement.ImproveCategory.Shell
                Dim comp = ShellComponents.GetFromID(AppliedTo)
                ' Returns Nothing for an unknown shell ID and for categories not listed, including
                ' lights and appliances.
                Return If(comp IsNot Nothing, comp.ShellImprovement, Nothing)
            Case Improvement.ImproveCategory.DHW_Replacement
                Return DHWheaters(0).ImprovementNew
            Case Improvement.ImproveCategory.Air_Tightening
                Return AirImprovement
            Case Improvement.ImproveCategory.Setback_Thermostat
                Return HtgSetpoint.ImpTherm
            Case Improvement.ImproveCategory.Space_Heating_Upgrade
                Return SpaceHeaters(AppliedTo).UpgradeDeviceFromType(CType(ImprovementID, HtrUpgradeDevice.Upgrade)).ImprovementInfo
            Case Improvement.ImproveCategory.Space_Heating_Replacement
                Return SpaceHeaters(AppliedTo).ImprovementNew
            Case Improvement.ImproveCategory.Ventilation
                Return VentilationSys.VentImprovement
            Case Improvement.ImproveCategory.Renewables
                Return RenewableProduction(AppliedTo).ImprovementInputs
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>Checks for Home conditions that result in warnings. If a warning is there
    ''' it is added to the warning list. 'wchk in old AkWarmCalc code
    ''' </summary>
    ''' <returns>List of all warnings encountered in the selected home</returns>
    Public Function WarningCheckHome() As List(Of String)
        ' Every call builds a new list and replaces Warnings with it, so earlier warnings are not
        ' kept.
        Dim WarnMsg As New List(Of String)

        ' Site Tab (Home Location Tab)

        If Me.HtgSetpoint.SetpointTemp < 40 Or Me.HtgSetpoint.SetpointTemp > 80 Then
            WarnMsg.Add("The Heating Setpoint is outside the range of 40 - 80 deg F.")
        End If
        If (Me.CoolingSys.IsPresent) And (Me.CoolingSetpoint.SetpointTemp < 60 Or Me.CoolingSetpoint.SetpointTemp > 90) Then
            WarnMsg.Add("The Cooling Setpoint is outside the range of 60 - 90 deg F.")
        End If

        'garage temp is colder than 35 deg F can occur including due to space has cooling temp type
        If Me.GarageTemperature < 35 Then WarnMsg.Add("The Garage Temperature heating setpoint is less than 35 deg F.")
        If Me.GarageTemperature > Me.HtgSetpoint.SetpointTemp Then WarnMsg.Add("The Garage Temperature heating setpoint is greater than the Living Space heating setpoint.")

        ' Shell Tab
        Dim TotAreas = Me.ShellComponents.DetailedAreaSummary()

        Dim FlrAndGrgArea = CSng(Me.FloorArea.Value + Me.GarageArea.Value)
        If TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.Ceiling) = 0 And NeedsCeiling Then WarnMsg.Add(My.Resources.warn_no_ceiling)

        ' Area Imbalance between Ceiling and Floor:
        Dim lsGrgFloor = TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.Floor) + TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.Floor)
        Dim lsGrgCeiling = TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.Ceiling) + TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.Ceiling)
        Dim strCeilingFloorRatio As String
        ' The ceiling-to-floor balance is checked only where the home has its own ceiling and
        ' floor. Garage areas count on both sides.
        If Me.HouseType = HomeType.Single_Family Or Me.HouseType = HomeType.Mobile_Home Or Me.HouseType = HomeType.Multi_Family_Whole_Building Or (Me.HouseType = HomeType.Multi_Family_One_Unit And Me.UnitLoc = UnitLocation.Full_Height) Then
            If lsGrgFloor <> 0 Then
                ' With a ceiling of 1100 and a floor of 1000 the text reads "110% of". Anything
                ' outside 95% to 115% is reported.
                strCeilingFloorRatio = String.Format("{0:0%} of", lsGrgCeiling / lsGrgFloor)
            Else
                strCeilingFloorRatio = "much greater than"
            End If
            If lsGrgCeiling < 0.95F * lsGrgFloor Or lsGrgCeiling > 1.15F * lsGrgFloor Then WarnMsg.Add(String.Format(My.Resources.warn_clg_flr_imbal, strCeilingFloorRatio))
        End If

        ' Window Area Ratio vs Above Grade Wall Area
        Dim WinDoorAreaRatio As Single
        Dim WinDoorArea As Single = TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.Door) + TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.WinWall)
        Dim WallArea As Single = TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.AbWall) + TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.AbBlwWall)
        ' With no wall area, any window or door area counts as a ratio of 1, which is reported. No
        ' openings at all gives 0, which is also reported.
        If WallArea > 0 Then
            WinDoorAreaRatio = WinDoorArea / WallArea
        ElseIf WinDoorArea <> 0 Then
            WinDoorAreaRatio = 1
        Else
            WinDoorAreaRatio = 0
        End If
        ' Doors plus windows must be 8% to 22% of wall area. For example, 300 over 2000 is 15%.
        If WinDoorAreaRatio < 0.08F Or WinDoorAreaRatio > 0.22F Then WarnMsg.Add(String.Format(My.Resources.warn_win_wall_ratio, WinDoorAreaRatio))

        'Skylight exceeds 10% of Total Ceiling warning
        Dim SkylightCeilingRatio As Single
        Dim TotSkyLightArea As Single = TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.WinCeiling) + TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.WinCeiling)
        ' Skylights over 10% of ceiling area are reported. The check is skipped when there is no
        ' ceiling.
        If lsGrgCeiling <> 0 Then
            SkylightCeilingRatio = TotSkyLightArea / lsGrgCeiling
            If SkylightCeilingRatio > 0.1F Then WarnMsg.Add(String.Format(My.Resources.warn_sky_clg_ratio, SkylightCeilingRatio))
        End If

        If EnergyUtil.EnergyLibraryVersion >= #4/6/2012# Then  'check that this is posting the garage door without the temperature type entered at garage
            If (TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.GarageDoor) + TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.GarageDoor) > 0) Or (Me.GarageArea.Value > 0) Then   'treat like garage temp based on both types of conditions
                If TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.GarageDoor) > 0 Then WarnMsg.Add("This home has a Garage Door entered at Living Space temperature.  It is current AHFC policy to enter all Garage Shell Components at Garage Temperature.")

                'check to see if garage has no shell components entered at garage temperature
                Dim GrgAreaEnteredAtGrgTmp As Single = 0
                For Each shComp In Me.ShellComponents
                    ' Any component at garage temperature, of any size, counts as a garage entry.
                    If shComp.Temp = ShellComponent.IndoorTemp.Cool Then GrgAreaEnteredAtGrgTmp += shComp.GrossArea
                Next
                If GrgAreaEnteredAtGrgTmp = 0 Then WarnMsg.Add("This home has a Garage but no Shell Components entered at Garage Temperature.  It is current AHFC policy to enter all Garage Shell Components at Garage Temperature, not Living Space Temperature.")
            End If
        End If

        'Checks HUD Labels
        Me.ShellComponents.CheckCertifiedUValues(WarnMsg)

        Dim ShellTotalArea = TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.AbWall) + TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.BlwWall) + TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.Ceiling) + TotAreas(ShellComponent.IndoorTemp.Living_Space)(ShellComponentList.AreaCategory.Floor) +
                             TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.AbWall) + TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.BlwWall) + TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.Ceiling) + TotAreas(ShellComponent.IndoorTemp.Cool)(ShellComponentList.AreaCategory.Floor)

        Dim ShellToFloorRatio As Single
        ' With no floor or garage area the ratio is set to 100, which always exceeds the maximum
        ' and triggers a warning.
        If FlrAndGrgArea <> 0 Then
            ShellToFloorRatio = ShellTotalArea / FlrAndGrgArea
        Else
            ShellToFloorRatio = 100
        End If

        Dim MinShellToFloorRatio, MaxShellToFloorRatio As Single
        ' A house type not listed here keeps both limits at 0, so any positive ratio is reported.
        Select Case Me.HouseType
            Case HomeType.Single_Family
                MinShellToFloorRatio = 1.65
                MaxShellToFloorRatio = 4
            Case HomeType.Mobile_Home
                MinShellToFloorRatio = 3
                MaxShellToFloorRatio = 4.1
            Case HomeType.Multi_Family_One_Unit, HomeType.Multi_Family_Whole_Building
                MinShellToFloorRatio = 0.5
                MaxShellToFloorRatio = 3.8
        End Select
        ' For example, 2000 square feet of shell over 1000 of floor gives 2.0, which is within the
        ' single-family range of 1.65 to 4.
        If ShellToFloorRatio < MinShellToFloorRatio Or ShellToFloorRatio > MaxShellToFloorRatio Then WarnMsg.Add(String.Format(My.Resources.warn_shell_flr_ratio, ShellToFloorRatio, MinShellToFloorRatio, MaxShellToFloorRatio))

        ' Average ceiling height check, considering garage area
        Dim AvgCeilingHeight As Single
        ' Average height is volume over floor plus garage area; 16,000 over 2000 gives 8. The
        ' value −99 marks "no area" and skips the check.
        If FlrAndGrgArea <> 0 Then
            AvgCeilingHeight = CSng(EnVolumeExpression.Value / FlrAndGrgArea)
        Else
            AvgCeilingHeight = -99    ' -99 is used since number can not be a negative so any negative number can be used for indentification.
        End If

        ' Heights outside 7 to 14 feet are reported, with the text depending on whether there is a
        ' garage.
        If AvgCeilingHeight <> -99 And (AvgCeilingHeight < 7 Or AvgCeilingHeight > 14) Then
            If Me.GarageArea.Value > 0 Then
                WarnMsg.Add(String.Format(My.Resources.warn_clg_ht_w_garage, AvgCeilingHeight))
            Else
                WarnMsg.Add(String.Format(My.Resources.warn_clg_ht_no_garage, AvgCeilingHeight))
            End If
        End If

        Dim SizeElements As Single() = {CSng(Me.FloorArea.Value), Me.Bedrooms, Me.Occupants}
        Dim WarnLabel As String() = {"", "", ""}
        Dim WarnUnits As String() = {" square feet", " bedrooms", " people"}
        Dim SizeMins As Single() = {500, 1, 1}

        Dim SizeMaxes As Single() = {2500, 4, 8}

        ' Home Tab (Rating Form 1000)
        ' For a multi-family whole building the size elements are reviewed per living unit.

        If Me.HouseType = HomeType.Multi_Family_Whole_Building Then

            For i = 0 To 2
                ' A whole multi-family building is judged per living unit, so area, bedrooms and
                ' occupants are divided by LivingUnits.
                SizeElements(i) /= Me.LivingUnits
            Next

            WarnLabel(0) = "The average floor area per living unit, {0:#,##0}"
            WarnLabel(1) = "The average number of bedrooms per living unit, {0:0.0}"
            WarnLabel(2) = "The average number occupants per living unit, {0:0.0}"
        Else
            WarnLabel(0) = "The floor area of this home, {0:#,##0}"
            WarnLabel(1) = "The number of bedrooms in this home, {0:0}"
            WarnLabel(2) = "The number occupants in this home, {0:0}"
        End If

        ' Single-family homes allow up to 4000 square feet and 6 bedrooms. Every other type allows
        ' 2500 and 4. All types allow 1 to 8 occupants.
        If Me.HouseType = HomeType.Single_Family Then
            SizeMins(0) = 500
            SizeMaxes(0) = 4000
            SizeMins(1) = 1
            SizeMaxes(1) = 6
            SizeMins(2) = 1
            SizeMaxes(2) = 8
        Else
            SizeMins(0) = 500
            SizeMaxes(0) = 2500
            SizeMins(1) = 1
            SizeMaxes(1) = 4
            SizeMins(2) = 1
            SizeMaxes(2) = 8
        End If

        For i = 0 To 2
            If SizeElements(i) < SizeMins(i) OrElse SizeElements(i) > SizeMaxes(i) Then
                Dim Warning As String
                ' The labels fill placeholder {0}, and the range limits fill {1} and {2}.
                Warning = WarnLabel(i) & ", is outside the range of {1} - {2}."
                WarnMsg.Add(String.Format(Warning, SizeElements(i), SizeMins(i), SizeMaxes(i)))
            End If
        Next

        If Me.UseItemizedLightsAndAppliances And Not Me.ItemizedUsesBasicTotalMiscElectricalUse Then
            'Extra warning regarding low electric use on Lights & Appliances Tab, based on Report 5E.
            'This calculation is based on a formula used to control input quality of users for annual Total Electric Use
            Dim shellFl As Single  'Floor area is calculated for a Single Family or Mobile home with common areas between ceiling and floor subtracted.
            ' More than one story as well, is excluded; however, it is assumed there is fair mutual exclusion. (low level warning, so a fair assumption to handle error).
            If Me.HouseType <> HomeType.Multi_Family_Whole_Building Then
                ' Floor area is the living space plus garage floor, divided per unit only for a
                ' whole building.
                shellFl = lsGrgFloor
            Else
                shellFl = lsGrgFloor / Me.LivingUnits
            End If
            ' The reference use for 1500 square feet of floor is 0.8 × (1354 + 0.7784 × 1500) =
            ' 2017.3 kWh. Use below 201.7 counts as very low, and above 20,872.8 as quite high.
            Dim ElecRefUseResE As Single = 0.8F * (1354.0F + (0.7784F * shellFl))   'Formula for calculating a good ratio of the acceptable electric range (range from 10 times above or below the value)
            '                                                  borrowed from ClusterReport in ClusterResults.vb

            Dim ElecKwh = CSng(LightsAndAppliances.FuelConsumption(LightsAndAppliancesList.LoadToUse.Active)(EnergyUtil.FuelType.Electric)(0))

            Select Case ElecKwh
                ' Zero is tested first, so a home with no electric use gets the "zero" message
                ' rather than "very low".
                Case Is = 0
                    WarnMsg.Add("The itemized lights and appliances electric use is zero.")
                Case Is < ElecRefUseResE * 0.1
                    WarnMsg.Add("The itemized lights and appliances electric use for this home is very low.")
                Case Is > ElecRefUseResE * 10 + 700   'Based on the warfftr formulas > value seen above
                    WarnMsg.Add("The itemized lights and appliances electric use is quite high.")
            End Select
        End If

        Warnings = WarnMsg
        Return WarnMsg
    End Function

    ''' <summary>
    ''' Middle-floor and bottom-floor units share their ceiling with another unit; every other case,
    ''' including a missing location, needs one.
    ''' </summary>
    Public ReadOnly Property NeedsCeiling() As Boolean
        Get
            If HouseType = HomeType.Multi_Family_One_Unit And (UnitLoc = UnitLocation.Middle_Floor Or UnitLoc = UnitLocation.Bottom_Floor) Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    ''' <summary>
    ''' Top-floor and middle-floor units share their floor with another unit; every other case,
    ''' including a missing location, needs one.
    ''' </summary>
    Public ReadOnly Property NeedsFloor() As Boolean
        Get
            If HouseType = HomeType.Multi_Family_One_Unit And (UnitLoc = UnitLocation.Top_Floor Or UnitLoc = UnitLocation.Middle_Floor) Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property
#End Region

End Class
