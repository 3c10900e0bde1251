' Holds the computed outcome of one energy improvement. It stores the improvement's category,
' location text, costs, savings, benefit/cost ratio, rating and CO2 figures. Most values are
' stored as other code assigns them. The read-only properties derive display text and economic
' measures from those stored values on every read, so they track later changes. The enum's
' description attributes supply the category text.
Imports System.Xml.Serialization
Imports DataAttributes

<Serializable()> _
Public Class ImprovementItemResults
    Inherits SmartObject

#Region "Enums"
    ''' <summary>
    ''' Shell starts at 1, so the members after it number 2 upward and a default (zero) ImproveCat
    ''' matches no member.
    ''' </summary>
    Public Enum ImproveCategory
        <EnumDescriptionAttribute("Building Shell")> Shell = 1
        <EnumDescriptionAttribute("DHW Replacement")> DHW_Replacement
        <EnumDescriptionAttribute("Air Tightening")> Air_Tightening
        <EnumDescriptionAttribute("Setback Thermostat")> Setback_Thermostat
        <EnumDescriptionAttribute("Space Heating Upgrade")> Space_Heating_Upgrade
        <EnumDescriptionAttribute("Space Heating Replacement")> Space_Heating_Replacement
        Ventilation
        <EnumDescriptionAttribute("HVAC And DHW")> Mechanical
        <EnumDescriptionAttribute("Cooking and Clothes Drying")> Cooking_Drying
        Lighting
        Refrigeration
        <EnumDescriptionAttribute("Other Electrical")> Other_Electrical
        Other
    End Enum
#End Region

#Region "Fields"
    Private mEligibleForHomeEnergyRebateFunding As Boolean = True
#End Region 'Fields

#Region "Constructors"
#End Region 'Constructors

#Region "Properties"
    Public Property ImproveCat() As ImproveCategory
    Public Property ImproveSubCat() As String = ""
    Public ReadOnly Property CategoryText() As String
        Get
            ' Reads the auto-property backing field directly and returns the member's description
            ' attribute text through Utilities.GetEnumDescription.
            Return Utilities.GetEnumDescription(_ImproveCat)
        End Get
    End Property

    Public ReadOnly Property CategorySubCategoryText() As String
        Get
            ' An empty subcategory leaves just the category text; Air_Tightening with subcategory
            ' "Attic" gives "Air Tightening - Attic".
            If _ImproveSubCat <> "" Then
                Return CategoryText & " - " & _ImproveSubCat
            Else
                Return CategoryText
            End If
        End Get
    End Property

    Public ReadOnly Property FullDescription() As String
        Get
            ' Shell items are described by Location alone, so a shell item with an empty Location
            ' yields an empty description; other categories append ": Location" only when Location
            ' has text.
            If ImproveCat = ImproveCategory.Shell Then
                Return Location
            Else
                Return CategorySubCategoryText + IIf(Location.Length > 0, ": " & Location, "")
            End If
        End Get
    End Property
    Public Property ExistingSysDescription() As String = ""
    Public Property AppliedToID() As Short = Constants.Missing_Int
    Public Property ImproveID() As Short = Constants.Missing_Int
    Public Property OptimalID() As Short = Constants.Missing_Int
    Public Property Description() As String = ""
    Public Property DescriptionFile() As String = ""
    Public Property Location() As String = "" 'upstairs, downstairs, crawlspace, etc.  
    Public Property SelectedBoilerplate() As New List(Of String)

    Public Property Note() As String = ""

    Public Property InstallCost() As Single = 0
    Public Property ModifiedCost() As Boolean = False
    Public Property SavingsAnnual() As Single = 0
    Public Property MaintSavingsAnnual() As Single = 0
    Public Property MaintCostPV() As Single = 0
    Public Property SavingsPV() As Single = 0
    Public ReadOnly Property BreakEvenCost() As Single
        Get
            ' Break-even cost scales the install cost by the ratio, e.g. ratio 1.5 on a 2000
            ' install cost gives 3000.
            Return _BCratio * _InstallCost
        End Get
    End Property
    Public Property BCratio() As Single = 0
    Public ReadOnly Property IsCostEffective() As Boolean
        Get
            ' The ratio is rounded to two places before comparing, so 0.996 becomes 1.00 and
            ' counts as cost-effective while 0.994 becomes 0.99 and does not.
            Return Math.Round(_BCratio, 2) >= 1
        End Get
    End Property
    Public ReadOnly Property SimplePaybackYears() As Single
        Get
            ' Payback divides install cost by energy plus maintenance savings, e.g. 1200 / (250 +
            ' 50) = 4 years; zero or negative combined savings return the 999.9 sentinel instead
            ' of dividing.
            If SavingsAnnual + MaintSavingsAnnual > 0 Then
                Return InstallCost / (SavingsAnnual + MaintSavingsAnnual)
            Else
                Return 999.9F
            End If
        End Get
    End Property
    Public Property EnergyCost() As Single = 0

    ''' <summary>
    ''' Rating values start at Constants.Missing_Single until a rating is assigned.
    ''' </summary>
    Public Property RatingPoints() As Single = Constants.Missing_Single
    Public Property RatingPtIncrease() As Single = Constants.Missing_Single
    Public Property RatingStars() As Single = Constants.Missing_Single

    Public Property CO2() As Single = 0
    Public Property CO2savings() As Single = 0        'savings from existing to optimal
    Public Property DesignHeatLoss() As Single
    Public Property Life() As Integer
    ''' <summary>
    ''' Backed by a field that starts True, so an item counts as eligible until this is set False.
    ''' </summary>
    Public Property EligibleForHomeEnergyRebateFunding() As Boolean
        Get
            Return mEligibleForHomeEnergyRebateFunding
        End Get
        Set(value As Boolean)
            mEligibleForHomeEnergyRebateFunding = value
        End Set
    End Property

    Public Property EnergySavingsAnnual() As Single = 0

#Region "ImprovementItemResults Methods"

#Region "Overrides"
#End Region 'Overrides

#Region "Private Subs and Functions"
#End Region 'Private Subs and Functions

#End Region 'ImprovementItemResults Methods
#End Region 'Properties
End Class
