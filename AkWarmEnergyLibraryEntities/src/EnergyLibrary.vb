' Defines the record types of an energy library: insulation, star-rating thresholds, BEES
' provisions, city links and monthly weather offsets, lamps, light fixtures, appliances and their
' categories and consumption, passwords, and an enum naming the kinds of library objects. Every
' class inherits EnergyLibraryObject, and most are plain property bags over private fields with no
' logic between getter and setter. Insulation turns its rated values into an R-value for a given
' thickness and checks its ranges into a MessageList. RatingInfo holds ten point thresholds, maps
' a point score to a half-star level, and builds text from that level, so its text methods depend
' on RatingStarsNumber.
Imports DataAttributes

''' <summary>
''' Library entry for an insulation material. RValue means two different things: for batts it is the
''' rated value of the whole batt at BattThickness, and for every other type it is a value per inch,
''' as both RvalueAtThickness and RvaluePerInch assume.
''' </summary>
Public Class Insulation
    Inherits EnergyLibraryObject

    Private _active As Boolean
    Private _order As Short?
    Private _rValue As Single?
    Private _isBatt As Boolean
    Private _battThickness As Single?
    Private _isLoose As Boolean
    Private _isSheathing As Boolean
    Private _isCavity As Boolean
    Private _notes As String

    ''' <summary>
    ''' The attribute tags this routine as a data check. Any problems are added to msgs at Error
    ''' severity, and nothing is thrown or returned.
    ''' </summary>
    <CheckDataAttribute()> _
    Public Sub ValidateData(ByVal msgs As MessageList)
        ' A batt's RValue covers its whole thickness, so it may range up to 38, with a thickness
        ' from 1 to 12.
        If IsBatt Then
            Utilities.CheckBetween(Me.RValue, 2, 38, "R-Value", msgs, False, ValidationMessage.SeverityLevel.Error)
            Utilities.CheckBetween(Me.BattThickness, 1, 12, "Batt Thickness", msgs, False, ValidationMessage.SeverityLevel.Error)
        Else
            ' For the other types RValue is per inch, so a much narrower range of 2 to 9 is
            ' enforced and thickness is not checked.
            Utilities.CheckBetween(Me.RValue, 2, 9, "R-Value", msgs, False, ValidationMessage.SeverityLevel.Error)
        End If
    End Sub

    ''' <summary>
    ''' Returns the R-value delivered when the material fills the given thickness in inches. A batt
    ''' never gains R beyond its rating, and loses R when squeezed into a thinner space. Any other
    ''' type scales linearly with thickness.
    ''' </summary>
    Public Function RvalueAtThickness(ByVal thickness As Single) As Single
        If IsBatt Then
            Dim battRPerInch As Single
            Dim compressionRatio As Single
            Dim outRval As Single
            ' A negative thickness stands for the batt at its full rated thickness, which gives
            ' back RValue. This substitution is made only in the batt branch.
            If thickness < 0 Then thickness = Me.BattThickness
            ' A zero thickness on either side gives 0 and also keeps the division below from
            ' dividing by zero.
            If Me.BattThickness = 0 OrElse thickness = 0 Then
                outRval = 0
            ElseIf thickness >= Me.BattThickness Then
                outRval = Me.RValue
            Else
                ' Compressed case. The per-inch value slides from the batt's own rate at full
                ' thickness toward 4.53 as it is squeezed. Example: RValue 19 and BattThickness 6
                ' at thickness 4 give a rate of 3.1667 and a ratio of 0.6667. The effective rate
                ' is 4.53 + (3.1667 - 4.53) * 0.6667 = 3.621 per inch, and times 4 that is about
                ' 14.48.
                battRPerInch = Me.RValue / Me.BattThickness
                compressionRatio = thickness / Me.BattThickness
                'effective r per inch for card value tailored to wall thickness
                outRval = (4.53F + (battRPerInch - 4.53F) * compressionRatio) * thickness
            End If
            Return outRval
        Else
            'assume uniform insulation for other types
            Return Me.RValue * thickness
        End If
    End Function
    ''' <summary>
    ''' Per-inch value, consistent with RvalueAtThickness. For a batt the whole-batt rating is
    ''' divided by its thickness, so R19 over 6 inches gives about 3.17. Other types already store a
    ''' per-inch value and return it unchanged.
    ''' </summary>
    Public ReadOnly Property RvaluePerInch() As Single
        Get
            If IsBatt Then
                Return Me.RValue / Me.BattThickness
            Else
                Return Me.RValue
            End If
        End Get
    End Property

    Public Property Active() As Boolean
        Get
            Return _active
        End Get
        Set(ByVal value As Boolean)
            _active = value
        End Set
    End Property

    Public Property Order() As Short?
        Get
            Return _order
        End Get
        Set(ByVal value As Short?)
            _order = value
        End Set
    End Property

    Public Property RValue() As Single?
        Get
            Return _rValue
        End Get
        Set(ByVal value As Single?)
            _rValue = value
        End Set
    End Property

    Public Property IsBatt() As Boolean
        Get
            Return _isBatt
        End Get
        Set(ByVal value As Boolean)
            _isBatt = value
        End Set
    End Property

    Public Property BattThickness() As Single?
        Get
            Return _battThickness
        End Get
        Set(ByVal value As Single?)
            _battThickness = value
        End Set
    End Property

    Public Property IsLoose() As Boolean
        Get
            Return _isLoose
        End Get
        Set(ByVal value As Boolean)
            _isLoose = value
        End Set
    End Property

    Public Property IsSheathing() As Boolean
        Get
            Return _isSheathing
        End Get
        Set(ByVal value As Boolean)
            _isSheathing = value
        End Set
    End Property

    Public Property IsCavity() As Boolean
        Get
            Return _isCavity
        End Get
        Set(ByVal value As Boolean)
            _isCavity = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _notes
        End Get
        Set(ByVal value As String)
            _notes = value
        End Set
    End Property
End Class

''' <summary>
''' Star-rating table. Pt0 through Pt9 are the point scores at which successive half-star levels
''' begin. Pt0 starts 1.5 stars, each later one adds half a star, and Pt9 starts 6 stars and may be
''' left unset. The methods give sensible results only when the thresholds rise in order.
''' </summary>
Public Class RatingInfo
    Inherits EnergyLibraryObject

    Private _beesYear As Short?
    Private _bEESpts As Single?
    ''' <summary>
    ''' New instances start with 7 here, unlike every other nullable field, which starts as Nothing.
    ''' </summary>
    Private _bEES_ACH As Single? = 7
    Private _referencePts As Single?
    Private _bestSpaceEuse As Single?
    Private _bestDhwEuse As Single?
    Private _pt0 As Single?
    Private _pt1 As Single?
    Private _pt2 As Single?
    Private _pt3 As Single?
    Private _pt4 As Single?
    Private _pt5 As Single?
    Private _pt6 As Single?
    Private _pt7 As Single?
    Private _pt8 As Single?
    Private _pt9 As Single?
    Private _notes As String

#Region "rating star calculations"

    ''' <summary>
    ''' Six stars are reachable only when Pt9 is set. Otherwise 5.5 is the top level, matching how
    ''' RatingStarsNumber treats a missing Pt9.
    ''' </summary>
    Public Function MaximumLevel() As Single
        If Me.Pt9.HasValue Then Return 6
        Return 5.5
    End Function

    ''' <summary>
    ''' The level is formatted to one decimal before matching, so 2 and 2.04 both match "2.0". A
    ''' level that is not a half step, such as 2.3, matches no case, and the function then returns
    ''' Single's default of 0. The threshold for every level from 1.5 to 5.5 must be set, because
    ''' .Value throws on an empty nullable.
    ''' </summary>
    Public Function MinPointsForLevel(ByVal StarLevel As Single) As Single
        Select Case Format(StarLevel, "0.0")
            Case "1.0" : Return 0
            Case "1.5" : Return Me.Pt0.Value
            Case "2.0" : Return Me.Pt1.Value
            Case "2.5" : Return Me.Pt2.Value
            Case "3.0" : Return Me.Pt3.Value
            Case "3.5" : Return Me.Pt4.Value
            Case "4.0" : Return Me.Pt5.Value
            Case "4.5" : Return Me.Pt6.Value
            Case "5.0" : Return Me.Pt7.Value
            Case "5.5" : Return Me.Pt8.Value
            Case "6.0"
                ' When there is no six-star threshold, 100 is returned in its place.
                If Me.Pt9.HasValue Then Return Me.Pt9.Value Else Return 100
        End Select
    End Function

    ''' <summary>
    ''' Returns the first level whose next threshold the score has not yet reached. With Pt3 = 70
    ''' and Pt4 = 75, for example, a score of 72 passes Pt0 through Pt3 and returns 3. A score equal
    ''' to a threshold belongs to the higher level. If a threshold is Nothing, the lifted comparison
    ''' is Nothing, which If treats as False, so that step is skipped.
    ''' </summary>
    Public Function RatingStarsNumber(ByVal pts As Single) As Single
        If pts < Me.Pt0 Then Return 1
        If pts < Me.Pt1 Then Return 1.5
        If pts < Me.Pt2 Then Return 2
        If pts < Me.Pt3 Then Return 2.5
        If pts < Me.Pt4 Then Return 3
        If pts < Me.Pt5 Then Return 3.5
        If pts < Me.Pt6 Then Return 4
        If pts < Me.Pt7 Then Return 4.5
        If pts < Me.Pt8 Then Return 5
        ' A missing Pt9 becomes Integer.MaxValue, so any score past Pt8 stays at 5.5 and 6 is
        ' never returned.
        If pts < If(Me.Pt9, Integer.MaxValue) Then Return 5.5
        Return 6
    End Function

    ''' <summary>
    ''' The whole part of the level indexes the word table, and a half level adds " Plus". A level
    ''' of 3.5, for example, gives "Three Star Plus". The lowest level RatingStarsNumber returns is
    ''' 1, so index 0 is not reached through it.
    ''' </summary>
    Public Function RatingStarsDesc(ByVal pts As Single) As String
        Static descStar As String() = {"Zero", "One", "Two", "Three", "Four", "Five", "Six"}
        Dim ratS As Single = RatingStarsNumber(pts)
        Dim ratI As Integer = CInt(Int(ratS))
        ' Levels are always whole or half, so the fraction is 0 or 0.5, and the 0.4 test separates
        ' the two without an exact floating-point comparison.
        Return descStar(ratI) & " Star" & IIf(ratS - ratI > 0.4, " Plus", "")
    End Function

    ''' <summary>
    ''' Numeric form of the same label. A level of 4.5 gives "4+ Stars", and 1 gives "1 Stars".
    ''' </summary>
    Public Function RatingStarsDescShort(ByVal pts As Single) As String
        Dim ratS As Single = RatingStarsNumber(pts)
        Dim ratI As Integer = CInt(Int(ratS))
        Return ratI.ToString() & IIf(ratS - ratI > 0.4, "+", "") & " Stars"
    End Function

#End Region
    ''' <summary>
    ''' A stored BEES_Year always wins. Otherwise the year is chosen from the library date against
    ''' three cutoffs, checked oldest first. Each cutoff is exclusive, so a date equal to a cutoff
    ''' falls into the later year, and anything from the last cutoff on gives 2012.
    ''' </summary>
    Public ReadOnly Property BEES_Year_not_null(ByVal LibraryDate As DateTime) As Short
        Get
            If _beesYear.HasValue Then Return _beesYear.Value
            If LibraryDate < #1/1/2006# Then Return 1991
            If LibraryDate < #1/1/2009# Then Return 2006
            If LibraryDate < #4/1/2013# Then Return 2009
            Return 2012
        End Get
    End Property

    Public Property BEES_Year() As Short?
        Get
            Return _beesYear
        End Get
        Set(ByVal value As Short?)
            _beesYear = value
        End Set
    End Property

    Public Property BEESpts() As Single?
        Get
            Return _bEESpts
        End Get
        Set(ByVal value As Single?)
            _bEESpts = value
        End Set
    End Property

    Public Property BEES_ACH() As Single?
        Get
            Return _bEES_ACH
        End Get
        Set(ByVal value As Single?)
            _bEES_ACH = value
        End Set
    End Property

    Public Property ReferencePts() As Single?
        Get
            Return _referencePts
        End Get
        Set(ByVal value As Single?)
            _referencePts = value
        End Set
    End Property

    Public Property BestSpaceEuse() As Single?
        Get
            Return _bestSpaceEuse
        End Get
        Set(ByVal value As Single?)
            _bestSpaceEuse = value
        End Set
    End Property

    Public Property BestDhwEuse() As Single?
        Get
            Return _bestDhwEuse
        End Get
        Set(ByVal value As Single?)
            _bestDhwEuse = value
        End Set
    End Property

    Public Property Pt0() As Single?
        Get
            Return _pt0
        End Get
        Set(ByVal value As Single?)
            _pt0 = value
        End Set
    End Property

    Public Property Pt1() As Single?
        Get
            Return _pt1
        End Get
        Set(ByVal value As Single?)
            _pt1 = value
        End Set
    End Property

    Public Property Pt2() As Single?
        Get
            Return _pt2
        End Get
        Set(ByVal value As Single?)
            _pt2 = value
        End Set
    End Property

    Public Property Pt3() As Single?
        Get
            Return _pt3
        End Get
        Set(ByVal value As Single?)
            _pt3 = value
        End Set
    End Property

    Public Property Pt4() As Single?
        Get
            Return _pt4
        End Get
        Set(ByVal value As Single?)
            _pt4 = value
        End Set
    End Property

    Public Property Pt5() As Single?
        Get
            Return _pt5
        End Get
        Set(ByVal value As Single?)
            _pt5 = value
        End Set
    End Property

    Public Property Pt6() As Single?
        Get
            Return _pt6
        End Get
        Set(ByVal value As Single?)
            _pt6 = value
        End Set
    End Property

    Public Property Pt7() As Single?
        Get
            Return _pt7
        End Get
        Set(ByVal value As Single?)
            _pt7 = value
        End Set
    End Property

    Public Property Pt8() As Single?
        Get
            Return _pt8
        End Get
        Set(ByVal value As Single?)
            _pt8 = value
        End Set
    End Property

    Public Property Pt9() As Single?
        Get
            Return _pt9
        End Get
        Set(ByVal value As Single?)
            _pt9 = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _notes
        End Get
        Set(ByVal value As String)
            _notes = value
        End Set
    End Property
End Class

''' <summary>
''' Library entry pairing a BEES section identifier with its help text. It is marked serializable,
''' unlike several of its sibling classes.
''' </summary>
<Serializable()> _
Public Class BEES_Provision
    Inherits EnergyLibraryObject

    Private _Active As Boolean
    Private _Order As Short?
    Private _BEES_Section As String
    Private _Help_Text As String

    Public Property Active() As Boolean
        Get
            Return _Active
        End Get
        Set(ByVal value As Boolean)
            _Active = value
        End Set
    End Property

    Public Property Order() As Short?
        Get
            Return _Order
        End Get
        Set(ByVal value As Short?)
            _Order = value
        End Set
    End Property

    Public Property BEES_Section() As String
        Get
            Return _BEES_Section
        End Get
        Set(ByVal value As String)
            _BEES_Section = value
        End Set
    End Property

    Public Property Help_Text() As String
        Get
            Return _Help_Text
        End Get
        Set(ByVal value As String)
            _Help_Text = value
        End Set
    End Property

End Class

''' <summary>
''' Link record holding one city id and one utility id. Each pair is its own object, so a city can
''' appear with several utilities and a utility with several cities.
''' </summary>
Public Class CityUtilityLink
    Inherits EnergyLibraryObject

    Private _cityId As Integer
    Private _utilityId As Integer

    Public Property CityId() As Integer
        Get
            Return _cityId
        End Get
        Set(ByVal value As Integer)
            _cityId = value
        End Set
    End Property

    Public Property UtilityId() As Integer
        Get
            Return _utilityId
        End Get
        Set(ByVal value As Integer)
            _utilityId = value
        End Set
    End Property

End Class

''' <summary>
''' Per-city, per-month record. DBTempOffset is nullable, so a month can exist with no offset
''' stored. Month is a plain Short with no range check here.
''' </summary>
Public Class CityMonthlyWxAdjust
    Inherits EnergyLibraryObject

    Private _CityID As Integer
    Private _Month As Short
    Private _DBTempOffset As Single?

    Public Property CityID() As Integer
        Get
            Return _CityID
        End Get
        Set(ByVal value As Integer)
            _CityID = value
        End Set
    End Property

    Public Property Month() As Short
        Get
            Return _Month
        End Get
        Set(ByVal value As Short)
            _Month = value
        End Set
    End Property

    Public Property DBTempOffset() As Single?
        Get
            Return _DBTempOffset
        End Get
        Set(ByVal value As Single?)
            _DBTempOffset = value
        End Set
    End Property

End Class

''' <summary>
''' Lamp entry. Power, LightInitial and LightMean are non-nullable and default to 0. The two
''' ballast-factor fields are nullable and may be absent.
''' </summary>
<Serializable()> _
Public Class Lamp
    Inherits EnergyLibraryObject

    Private _Active As Boolean
    Private _Order As Short?
    Private _LightingType As String
    Private _LampCategory As String
    Private _SelfBallasted As Boolean
    Private _Power As Single
    Private _LightInitial As Single
    Private _LightMean As Single
    Private _PowerModel As String
    Private _NormalBFmagnetic As Single?
    Private _NormalBFelectronic As Single?
    Private _HasLowAndHiBFballasts As Boolean
    Private _Notes As String

    Public Property Active() As Boolean
        Get
            Return _Active
        End Get
        Set(ByVal value As Boolean)
            _Active = value
        End Set
    End Property

    Public Property Order() As Short?
        Get
            Return _Order
        End Get
        Set(ByVal value As Short?)
            _Order = value
        End Set
    End Property

    Public Property LightingType() As String
        Get
            Return _LightingType
        End Get
        Set(ByVal value As String)
            _LightingType = value
        End Set
    End Property

    Public Property LampCategory() As String
        Get
            Return _LampCategory
        End Get
        Set(ByVal value As String)
            _LampCategory = value
        End Set
    End Property

    Public Property SelfBallasted() As Boolean
        Get
            Return _SelfBallasted
        End Get
        Set(ByVal value As Boolean)
            _SelfBallasted = value
        End Set
    End Property

    Public Property Power() As Single
        Get
            Return _Power
        End Get
        Set(ByVal value As Single)
            _Power = value
        End Set
    End Property

    Public Property LightInitial() As Single
        Get
            Return _LightInitial
        End Get
        Set(ByVal value As Single)
            _LightInitial = value
        End Set
    End Property

    Public Property LightMean() As Single
        Get
            Return _LightMean
        End Get
        Set(ByVal value As Single)
            _LightMean = value
        End Set
    End Property

    Public Property PowerModel() As String
        Get
            Return _PowerModel
        End Get
        Set(ByVal value As String)
            _PowerModel = value
        End Set
    End Property

    Public Property NormalBFmagnetic() As Single?
        Get
            Return _NormalBFmagnetic
        End Get
        Set(ByVal value As Single?)
            _NormalBFmagnetic = value
        End Set
    End Property

    Public Property NormalBFelectronic() As Single?
        Get
            Return _NormalBFelectronic
        End Get
        Set(ByVal value As Single?)
            _NormalBFelectronic = value
        End Set
    End Property

    Public Property HasLowAndHiBFballasts() As Boolean
        Get
            Return _HasLowAndHiBFballasts
        End Get
        Set(ByVal value As Boolean)
            _HasLowAndHiBFballasts = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

End Class

''' <summary>
''' Fixture entry. FracHeatToReturnAir is nullable and is neither range-checked nor defaulted here.
''' </summary>
<Serializable()> _
Public Class LightFixture
    Inherits EnergyLibraryObject

    Private _Active As Boolean
    Private _Order As Short?
    Private _FixtureCategory As String
    Private _FracHeatToReturnAir As Single?
    Private _Notes As String

    Public Property Active() As Boolean
        Get
            Return _Active
        End Get
        Set(ByVal value As Boolean)
            _Active = value
        End Set
    End Property

    Public Property Order() As Short?
        Get
            Return _Order
        End Get
        Set(ByVal value As Short?)
            _Order = value
        End Set
    End Property

    Public Property FixtureCategory() As String
        Get
            Return _FixtureCategory
        End Get
        Set(ByVal value As String)
            _FixtureCategory = value
        End Set
    End Property

    Public Property FracHeatToReturnAir() As Single?
        Get
            Return _FracHeatToReturnAir
        End Get
        Set(ByVal value As Single?)
            _FracHeatToReturnAir = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

End Class

''' <summary>
''' Appliance or lighting usage entry. Unlike most of the classes here, its Order is a non-nullable
''' Short, so an unset order reads as 0.
''' </summary>
Public Class LightsAndAppliances
    Inherits EnergyLibraryObject

    Private _ApplianceName As String
    Private _Active As Boolean
    Private _Order As Short
    Private _CategoryID As Integer
    Private _CombustionSafetyCategory As String
    Private _ConsumptionEntryMethod As String
    Private _TimePeriod As String
    Private _UsesPerTimePeriod As Single
    Private _HoursOnPerTimePeriod As Single
    Private _GainFraction As Single
    Private _Notes As String

    ''' <summary>
    ''' Starts every new entry with the category "None", so CombustionSafetyCategory is never
    ''' Nothing until a caller sets it so.
    ''' </summary>
    Public Sub New()
        Me.CombustionSafetyCategory = "None"
    End Sub

    Public Property ApplianceName() As String
        Get
            Return _ApplianceName
        End Get
        Set(ByVal value As String)
            _ApplianceName = value
        End Set
    End Property

    Public Property Active() As Boolean
        Get
            Return _Active
        End Get
        Set(ByVal value As Boolean)
            _Active = value
        End Set
    End Property

    Public Property Order() As Short
        Get
            Return _Order
        End Get
        Set(ByVal value As Short)
            _Order = value
        End Set
    End Property

    Public Property CategoryID() As Integer
        Get
            Return _CategoryID
        End Get
        Set(ByVal value As Integer)
            _CategoryID = value
        End Set
    End Property

    Public Property CombustionSafetyCategory() As String
        Get
            Return _CombustionSafetyCategory
        End Get
        Set(ByVal value As String)
            _CombustionSafetyCategory = value
        End Set
    End Property

    Public Property ConsumptionEntryMethod() As String
        Get
            Return _ConsumptionEntryMethod
        End Get
        Set(ByVal value As String)
            _ConsumptionEntryMethod = value
        End Set
    End Property

    Public Property TimePeriod() As String
        Get
            Return _TimePeriod
        End Get
        Set(ByVal value As String)
            _TimePeriod = value
        End Set
    End Property

    Public Property UsesPerTimePeriod() As Single
        Get
            Return _UsesPerTimePeriod
        End Get
        Set(ByVal value As Single)
            _UsesPerTimePeriod = value
        End Set
    End Property

    Public Property HoursOnPerTimePeriod() As Single
        Get
            Return _HoursOnPerTimePeriod
        End Get
        Set(ByVal value As Single)
            _HoursOnPerTimePeriod = value
        End Set
    End Property

    Public Property GainFraction() As Single
        Get
            Return _GainFraction
        End Get
        Set(ByVal value As Single)
            _GainFraction = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

End Class

''' <summary>
''' Category entry with a numeric SeasonalityWeight. Like LightsAndAppliances, it uses a
''' non-nullable Order.
''' </summary>
Public Class LightsAndAppliancesCategories
    Inherits EnergyLibraryObject

    Private _CategoryName As String
    Private _Active As Boolean
    Private _Order As Short
    Private _SeasonalityWeight As Single

    Public Property CategoryName() As String
        Get
            Return _CategoryName
        End Get
        Set(ByVal value As String)
            _CategoryName = value
        End Set
    End Property

    Public Property Active() As Boolean
        Get
            Return _Active
        End Get
        Set(ByVal value As Boolean)
            _Active = value
        End Set
    End Property

    Public Property Order() As Short
        Get
            Return _Order
        End Get
        Set(ByVal value As Short)
            _Order = value
        End Set
    End Property

    Public Property SeasonalityWeight() As Single
        Get
            Return _SeasonalityWeight
        End Get
        Set(ByVal value As Single)
            _SeasonalityWeight = value
        End Set
    End Property

End Class

''' <summary>
''' Per-commodity consumption figures keyed by ApplianceID. All three numeric values are
''' non-nullable and default to 0.
''' </summary>
Public Class LightsAndAppliancesConsumption
    Inherits EnergyLibraryObject

    Private _ApplianceID As Integer
    Private _Commodity As String
    Private _Consumption As Single
    Private _ConsumptionRateOn As Single
    Private _ConsumptionRateOff As Single
    Private _Notes As String

    Public Property ApplianceID() As Integer
        Get
            Return _ApplianceID
        End Get
        Set(ByVal value As Integer)
            _ApplianceID = value
        End Set
    End Property

    Public Property Commodity() As String
        Get
            Return _Commodity
        End Get
        Set(ByVal value As String)
            _Commodity = value
        End Set
    End Property

    Public Property Consumption() As Single
        Get
            Return _Consumption
        End Get
        Set(ByVal value As Single)
            _Consumption = value
        End Set
    End Property

    Public Property ConsumptionRateOn() As Single
        Get
            Return _ConsumptionRateOn
        End Get
        Set(ByVal value As Single)
            _ConsumptionRateOn = value
        End Set
    End Property

    Public Property ConsumptionRateOff() As Single
        Get
            Return _ConsumptionRateOff
        End Get
        Set(ByVal value As Single)
            _ConsumptionRateOff = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

End Class

Partial Public Class Password
    Inherits EnergyLibraryObject

    Private _password As String
    Private _officialRating As Boolean
    Private _editCosts As Boolean

    ''' <summary>
    ''' Reads and writes _id rather than a field declared in this class, so it shares storage with
    ''' every other use of _id on the object.
    ''' </summary>
    Public Property PasswordId() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the stored text exactly as assigned, with no transformation or checking here.
    ''' </summary>
    Public Property PasswordText() As String
        Get
            Return _password
        End Get
        Set(ByVal value As String)
            _password = value
        End Set
    End Property

    Public Property OfficialRating() As Boolean
        Get
            Return _officialRating
        End Get
        Set(ByVal value As Boolean)
            _officialRating = value
        End Set
    End Property

    Public Property EditCosts() As Boolean
        Get
            Return _editCosts
        End Get
        Set(ByVal value As Boolean)
            _editCosts = value
        End Set
    End Property

End Class

#Region "EnergyLibraryObject"

''' <summary>
''' Enum wrapper. Members are numbered implicitly from 0 in declaration order, and the blank lines
''' have no effect on that numbering. Inserting, removing or reordering a member shifts the numeric
''' value of every member after it, which changes the meaning of any numbers already stored or
''' compared.
''' </summary>
Public Class EntityEnumerations
    Public Enum EnergyLibraryObjectType
        DHWReplacement
        FuelEscalation

        HeaterReplacement
        HeaterReplacementLevel
        MiscellaneousImprovement
        MiscellaneousInformation
        ShellImprovement
        ShellImprovementLevel

        City
        CityUtilityLink
        DHWEquipment
        Door
        ERHRegion
        Framing
        FuelInformation
        HeaterUpgradeDevice
        Insulation
        Lamp
        LightFixture

        Masonry
        MonthlyWeatherItem
        OtherAboveWall
        Password
        RatingInfo
        RatingInfoByRegion
        ShellType

        SpaceHeatingEquipment
        Utility
        WAPRegion
        Weather
        WindowCombination
        WindowFrame
        WindowGlass
        ZipCode
    End Enum
End Class

#End Region
