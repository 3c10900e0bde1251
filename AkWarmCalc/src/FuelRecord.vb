' Holds one fuel or utility billing record as twelve monthly slots, each with a quantity, a year,
' a kW demand and a cost, plus a list type that groups and totals those records. Each monthly
' value sits in its own private field behind a numbered property, where suffix 1 is January and 12
' is December. The annual properties re-add the twelve monthly values on every read. GetProp and
' GetQuantityPropertyBasedOnMonth let callers reach a month by number instead of by property name.
' FuelRecordList builds per-fuel-type totals by first filtering itself with GetFuelRecordsByType
' and then summing each month's quantity into a new record.
Imports AkWarmCalc.EnergyUtil
Imports System.Net.Mail
Imports AkWarmCalc.Validator
Imports DataAttributes
Imports System.Linq
Imports System.Text.Json

''' <summary>
''' The validation attributes on the properties below carry the messages shown for a missing fuel
''' type, a negative quantity, demand or cost, and a year outside 2000 to 2100. Serializable lets
''' whole records, with all twelve months of every series, be written and read back as one object.
''' </summary>
<Serializable()> Public Class FuelRecord
    Inherits SmartObject


#Region "Variables"
    ''' <summary>
    ''' Starts as Missing, the value the FuelType attribute treats as invalid, so a new record fails
    ''' that check until a real fuel type is chosen.
    ''' </summary>
    Private mFuelType As MeasuredUtility = MeasuredUtility.Missing
    Private mID As String = ""
    Private mNotes As String = ""
    Private mRateScheduleType As String = ""


    ''' <summary>
    ''' Each monthly field backs the property with the matching suffix: January is Quantity1,
    ''' Febuary is Quantity2, through December as Quantity12. The Year, kWDemand and Cost series
    ''' below use the same 1 to 12 order.
    ''' </summary>
    Private mJanuaryQuantity As Single = 0.0
    Private mFebuaryQuantity As Single = 0.0
    Private mMarchQuantity As Single = 0.0
    Private mAprilQuantity As Single = 0.0
    Private mMayQuantity As Single = 0.0
    Private mJuneQuantity As Single = 0.0
    Private mJulyQuantity As Single = 0.0
    Private mAugustQuantity As Single = 0.0
    Private mSeptemberQuantity As Single = 0.0
    Private mOctoberQuantity As Single = 0.0
    Private mNovemberQuantity As Single = 0.0
    Private mDecemberQuantity As Single = 0.0
    ''' <summary>
    ''' Holds only the result of the last AnnualQuantity read; nothing else writes or reads it, so
    ''' it is stale between reads.
    ''' </summary>
    Private mAnnualQuantity As Single = 0.0

    ''' <summary>
    ''' A year of 0 means unset, and 0 lies outside the 2000 to 2100 range given to the Year
    ''' properties' attribute, so an unfilled month does not pass that check.
    ''' </summary>
    Private mJanuaryYear As Integer = 0
    Private mFebuaryYear As Integer = 0
    Private mMarchYear As Integer = 0
    Private mAprilYear As Integer = 0
    Private mMayYear As Integer = 0
    Private mJuneYear As Integer = 0
    Private mJulyYear As Integer = 0
    Private mAugustYear As Integer = 0
    Private mSeptemberYear As Integer = 0
    Private mOctoberYear As Integer = 0
    Private mNovemberYear As Integer = 0
    Private mDecemberYear As Integer = 0

    ''' <summary>
    ''' Stays 0 unless a caller assigns it; records built by CalculateFuelTypeTotals keep 0.
    ''' </summary>
    Private mUniqueID As Integer = 0

    ''' <summary>
    ''' Monthly kW demand values, in the same January to December order as the quantity fields.
    ''' </summary>
    Private mJanuarykWDemand As Single = 0.0
    Private mFebuarykWDemand As Single = 0.0
    Private mMarchkWDemand As Single = 0.0
    Private mAprilkWDemand As Single = 0.0
    Private mMaykWDemand As Single = 0.0
    Private mJunekWDemand As Single = 0.0
    Private mJulykWDemand As Single = 0.0
    Private mAugustkWDemand As Single = 0.0
    Private mSeptemberkWDemand As Single = 0.0
    Private mOctoberkWDemand As Single = 0.0
    Private mNovemberkWDemand As Single = 0.0
    Private mDecemberkWDemand As Single = 0.0
    Private mAnnualkWDemand As Single = 0.0


    ''' <summary>
    ''' Monthly cost values, in the same January to December order; CalculateFuelTypeTotals does not
    ''' carry these into its totals.
    ''' </summary>
    Private mJanuaryCost As Single = 0.0
    Private mFebuaryCost As Single = 0.0
    Private mMarchCost As Single = 0.0
    Private mAprilCost As Single = 0.0
    Private mMayCost As Single = 0.0
    Private mJuneCost As Single = 0.0
    Private mJulyCost As Single = 0.0
    Private mAugustCost As Single = 0.0
    Private mSeptemberCost As Single = 0.0
    Private mOctoberCost As Single = 0.0
    Private mNovemberCost As Single = 0.0
    Private mDecemberCost As Single = 0.0
    Private mAnnualCost As Single = 0.0

#End Region

#Region "Properties"
    ''' <summary>
    ''' Missing is named as the invalid value, matching the field default, so the user must pick a
    ''' fuel type before the record passes validation.
    ''' </summary>
    <InvalidValueAttribute(EnergyUtil.MeasuredUtility.Missing, Message:="Please Select a Fuel/Utility Type.")> _
    Public Property FuelType() As MeasuredUtility
        Get
            Return mFuelType
        End Get
        Set(ByVal value As MeasuredUtility)
            mFuelType = value
        End Set
    End Property
    ''' <summary>
    ''' The key that FuelRecordList.GetFromID matches on; nothing here keeps it unique, so
    ''' duplicates resolve to the first record in list order.
    ''' </summary>
    Public Property ID() As String
        Get
            Return mID
        End Get
        Set(ByVal value As String)
            mID = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return mNotes
        End Get
        Set(ByVal value As String)
            mNotes = value
        End Set
    End Property
    Public Property RateScheduleType() As String
        Get
            Return mRateScheduleType
        End Get
        Set(ByVal value As String)
            mRateScheduleType = value
        End Set
    End Property


    'Quantity or Usage
    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity1() As Single
        Get
            Return mJanuaryQuantity
        End Get
        Set(ByVal value As Single)
            mJanuaryQuantity = value
        End Set
    End Property

    ''' <summary>
    ''' Quantity2 through Quantity12 repeat Quantity1's pattern: a plain getter and setter over one
    ''' monthly field, with the non-negative rule declared only as an attribute, so the setter
    ''' itself accepts negative values.
    ''' </summary>
    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity2() As Single
        Get
            Return mFebuaryQuantity
        End Get
        Set(ByVal value As Single)
            mFebuaryQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity3() As Single
        Get
            Return mMarchQuantity
        End Get
        Set(ByVal value As Single)
            mMarchQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity4() As Single
        Get
            Return mAprilQuantity
        End Get
        Set(ByVal value As Single)
            mAprilQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity5() As Single
        Get
            Return mMayQuantity
        End Get
        Set(ByVal value As Single)
            mMayQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity6() As Single
        Get
            Return mJuneQuantity
        End Get
        Set(ByVal value As Single)
            mJuneQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity7() As Single
        Get
            Return mJulyQuantity
        End Get
        Set(ByVal value As Single)
            mJulyQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity8() As Single
        Get
            Return mAugustQuantity
        End Get
        Set(ByVal value As Single)
            mAugustQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity9() As Single
        Get
            Return mSeptemberQuantity
        End Get
        Set(ByVal value As Single)
            mSeptemberQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity10() As Single
        Get
            Return mOctoberQuantity
        End Get
        Set(ByVal value As Single)
            mOctoberQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity11() As Single
        Get
            Return mNovemberQuantity
        End Get
        Set(ByVal value As Single)
            mNovemberQuantity = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Quantity.")> _
    Public Property Quantity12() As Single
        Get
            Return mDecemberQuantity
        End Get
        Set(ByVal value As Single)
            mDecemberQuantity = value
        End Set
    End Property
    ''' <summary>
    ''' Sums the twelve monthly quantities through their properties, e.g. 10 in each month gives
    ''' 120. The sum is Single, so very large or many fractional values can lose precision.
    ''' </summary>
    Public ReadOnly Property AnnualQuantity() As Single
        Get
            ' Resetting first is what keeps reads independent; without it each read would add the
            ' twelve months on top of the previous read's total, doubling the result.
            mAnnualQuantity = 0
            mAnnualQuantity += Quantity1
            mAnnualQuantity += Quantity2
            mAnnualQuantity += Quantity3
            mAnnualQuantity += Quantity4
            mAnnualQuantity += Quantity5
            mAnnualQuantity += Quantity6
            mAnnualQuantity += Quantity7
            mAnnualQuantity += Quantity8
            mAnnualQuantity += Quantity9
            mAnnualQuantity += Quantity10
            mAnnualQuantity += Quantity11
            mAnnualQuantity += Quantity12
            Return mAnnualQuantity
        End Get
    End Property



#Region "Years"
    ''' <summary>
    ''' The year series records which calendar year each monthly slot belongs to, so a twelve-month
    ''' span can cross a year boundary, for example months 1 to 6 in one year and 7 to 12 in the
    ''' previous one.
    ''' </summary>
    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year1() As Integer
        Get
            Return mJanuaryYear
        End Get
        Set(ByVal value As Integer)
            mJanuaryYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year2() As Integer
        Get
            Return mFebuaryYear
        End Get
        Set(ByVal value As Integer)
            mFebuaryYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year3() As Integer
        Get
            Return mMarchYear
        End Get
        Set(ByVal value As Integer)
            mMarchYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year4() As Integer
        Get
            Return mAprilYear
        End Get
        Set(ByVal value As Integer)
            mAprilYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year5() As Integer
        Get
            Return mMayYear
        End Get
        Set(ByVal value As Integer)
            mMayYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year6() As Integer
        Get
            Return mJuneYear
        End Get
        Set(ByVal value As Integer)
            mJuneYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year7() As Integer
        Get
            Return mJulyYear
        End Get
        Set(ByVal value As Integer)
            mJulyYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year8() As Integer
        Get
            Return mAugustYear
        End Get
        Set(ByVal value As Integer)
            mAugustYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year9() As Integer
        Get
            Return mSeptemberYear
        End Get
        Set(ByVal value As Integer)
            mSeptemberYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year10() As Integer
        Get
            Return mOctoberYear
        End Get
        Set(ByVal value As Integer)
            mOctoberYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year11() As Integer
        Get
            Return mNovemberYear
        End Get
        Set(ByVal value As Integer)
            mNovemberYear = value
        End Set
    End Property

    <ValidNumberRangeAttribute(2000, 2100, Message:="Please Enter a Valid year for the Billing Record.")> _
    Public Property Year12() As Integer
        Get
            Return mDecemberYear
        End Get
        Set(ByVal value As Integer)
            mDecemberYear = value
        End Set
    End Property

#End Region

    'I need to add a UniqueID so I can match up Cost and Usage Data when they are stored
    'seperately.  Because They are in different files.  FuelRecord and BillingRecord
    Public Property UniqueID() As Integer
        Get
            Return mUniqueID
        End Get
        Set(ByVal value As Integer)
            mUniqueID = value
        End Set
    End Property

    'KW Demand
    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand1() As Single
        Get
            Return mJanuarykWDemand
        End Get
        Set(ByVal value As Single)
            mJanuarykWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand2() As Single
        Get
            Return mFebuarykWDemand
        End Get
        Set(ByVal value As Single)
            mFebuarykWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand3() As Single
        Get
            Return mMarchkWDemand
        End Get
        Set(ByVal value As Single)
            mMarchkWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand4() As Single
        Get
            Return mAprilkWDemand
        End Get
        Set(ByVal value As Single)
            mAprilkWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand5() As Single
        Get
            Return mMaykWDemand
        End Get
        Set(ByVal value As Single)
            mMaykWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand6() As Single
        Get
            Return mJunekWDemand
        End Get
        Set(ByVal value As Single)
            mJunekWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand7() As Single
        Get
            Return mJulykWDemand
        End Get
        Set(ByVal value As Single)
            mJulykWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand8() As Single
        Get
            Return mAugustkWDemand
        End Get
        Set(ByVal value As Single)
            mAugustkWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand9() As Single
        Get
            Return mSeptemberkWDemand
        End Get
        Set(ByVal value As Single)
            mSeptemberkWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand10() As Single
        Get
            Return mOctoberkWDemand
        End Get
        Set(ByVal value As Single)
            mOctoberkWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand11() As Single
        Get
            Return mNovemberkWDemand
        End Get
        Set(ByVal value As Single)
            mNovemberkWDemand = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive kW Demand.")> _
    Public Property kWDemand12() As Single
        Get
            Return mDecemberkWDemand
        End Get
        Set(ByVal value As Single)
            mDecemberkWDemand = value
        End Set
    End Property

    ''' <summary>
    ''' Adds the twelve monthly kW demand values in the same way as AnnualQuantity, e.g. 5 kW in
    ''' each month gives 60; the result is a sum, not the largest month.
    ''' </summary>
    Public ReadOnly Property AnnualkWDemand() As Single
        Get
            ' Reset is needed for the same reason as in AnnualQuantity, so repeated reads do not
            ' pile up.
            mAnnualkWDemand = 0
            mAnnualkWDemand += kWDemand1
            mAnnualkWDemand += kWDemand2
            mAnnualkWDemand += kWDemand3
            mAnnualkWDemand += kWDemand4
            mAnnualkWDemand += kWDemand5
            mAnnualkWDemand += kWDemand6
            mAnnualkWDemand += kWDemand7
            mAnnualkWDemand += kWDemand8
            mAnnualkWDemand += kWDemand9
            mAnnualkWDemand += kWDemand10
            mAnnualkWDemand += kWDemand11
            mAnnualkWDemand += kWDemand12
            Return mAnnualkWDemand
        End Get
    End Property

    'Cost
    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost1() As Single
        Get
            Return mJanuaryCost
        End Get
        Set(ByVal value As Single)
            mJanuaryCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost2() As Single
        Get
            Return mFebuaryCost
        End Get
        Set(ByVal value As Single)
            mFebuaryCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost3() As Single
        Get
            Return mMarchCost
        End Get
        Set(ByVal value As Single)
            mMarchCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost4() As Single
        Get
            Return mAprilCost
        End Get
        Set(ByVal value As Single)
            mAprilCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost5() As Single
        Get
            Return mMayCost
        End Get
        Set(ByVal value As Single)
            mMayCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost6() As Single
        Get
            Return mJuneCost
        End Get
        Set(ByVal value As Single)
            mJuneCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost7() As Single
        Get
            Return mJulyCost
        End Get
        Set(ByVal value As Single)
            mJulyCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost8() As Single
        Get
            Return mAugustCost
        End Get
        Set(ByVal value As Single)
            mAugustCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost9() As Single
        Get
            Return mSeptemberCost
        End Get
        Set(ByVal value As Single)
            mSeptemberCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost10() As Single
        Get
            Return mOctoberCost
        End Get
        Set(ByVal value As Single)
            mOctoberCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost11() As Single
        Get
            Return mNovemberCost
        End Get
        Set(ByVal value As Single)
            mNovemberCost = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a Positive Cost.")> _
    Public Property Cost12() As Single
        Get
            Return mDecemberCost
        End Get
        Set(ByVal value As Single)
            mDecemberCost = value
        End Set
    End Property

    ''' <summary>
    ''' Adds the twelve monthly costs, e.g. 100 in each of six months and 0 in the rest gives 600.
    ''' </summary>
    Public ReadOnly Property AnnualCost() As Single
        Get
            ' Cleared each time so the value reflects only the current monthly costs.
            mAnnualCost = 0
            mAnnualCost += Cost1
            mAnnualCost += Cost2
            mAnnualCost += Cost3
            mAnnualCost += Cost4
            mAnnualCost += Cost5
            mAnnualCost += Cost6
            mAnnualCost += Cost7
            mAnnualCost += Cost8
            mAnnualCost += Cost9
            mAnnualCost += Cost10
            mAnnualCost += Cost11
            mAnnualCost += Cost12
            Return mAnnualCost
        End Get
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Maps a month number to its quantity property, so 3 returns Quantity3, the March value.
    ''' </summary>
    Public Function GetQuantityPropertyBasedOnMonth(ByVal pMonth As Integer) As Single
        Dim ann As Single = 0.0
        ' Any month outside 1 to 12, including 0 or 13, matches no case and falls through with ann
        ' still 0, so the caller cannot tell a bad month from a month with zero usage.
        Select Case pMonth
            Case 1
                ann = Me.Quantity1
            Case 2
                ann = Me.Quantity2
            Case 3
                ann = Me.Quantity3
            Case 4
                ann = Me.Quantity4
            Case 5
                ann = Me.Quantity5
            Case 6
                ann = Me.Quantity6
            Case 7
                ann = Me.Quantity7
            Case 8
                ann = Me.Quantity8
            Case 9
                ann = Me.Quantity9
            Case 10
                ann = Me.Quantity10
            Case 11
                ann = Me.Quantity11
            Case 12
                ann = Me.Quantity12
        End Select
        ' Returns the matched month's quantity, or the 0 set at the start when nothing matched.
        Return ann
    End Function
    ''' <summary>
    ''' Reads any monthly series by building the property name from a prefix and a month, e.g.
    ''' GetProp("Cost", 3) reads Cost3 and GetProp("Year", 12) reads Year12. The value comes back
    ''' boxed as Object, Single or Integer depending on the series, so callers must convert it.
    ''' </summary>
    Public Function GetProp(ByVal pPropName As String, ByVal pIndexMonth As Integer) As Object
        ' The name is matched case-sensitively against public properties; a prefix or month that
        ' names no property makes GetProperty return Nothing, and the GetValue call on it then
        ' throws a NullReferenceException.
        Return Me.GetType().GetProperty(pPropName & pIndexMonth.ToString).GetValue(Me, Nothing)
    End Function


#End Region

End Class
''' <summary>
''' A List of FuelRecord with helpers that look records up by ID, filter them by fuel type and build
''' per-type monthly quantity totals.
''' </summary>
<Serializable()> Public Class FuelRecordList
    Inherits List(Of FuelRecord)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Find returns the first record whose ID equals the argument, or Nothing when none does, so
    ''' callers must check for Nothing.
    ''' </summary>
    Public Function GetFromID(ByVal id As String) As FuelRecord
        Return Me.Find(Function(fr) fr.ID = id)
    End Function
    ''' <summary>
    ''' Builds a new list with one record per fuel type present, each holding the month-by-month sum
    ''' of the quantities of every record of that type. The result records carry only FuelType and
    ''' Quantity1 to Quantity12; ID, years, demand and cost keep their defaults.
    ''' </summary>
    Public Function CalculateFuelTypeTotals() As FuelRecordList
        Dim fuels As EnergyUtil.MeasuredUtility
        Dim frList As FuelRecordList
        Dim Totals As New FuelRecordList
        Dim frNew As FuelRecord
        ' Walks every value of the enum in the order Enum.GetValues gives, so the totals list
        ' follows enum order, not the order records were added; Missing is included, so records
        ' without a chosen type get their own totals entry.
        For Each fuels In System.Enum.GetValues(GetType(EnergyUtil.MeasuredUtility))
            frList = New FuelRecordList
            frList = Me.GetFuelRecordsByType(fuels)
            ' Fuel types with no records are skipped, so an empty list yields an empty totals list
            ' rather than all-zero entries.
            If frList.Count > 0 Then
                frNew = New FuelRecord
                frNew.FuelType = fuels
                ' Each month is added separately; e.g. two records of one type with Quantity1 of
                ' 100 and 50 give a totals Quantity1 of 150.
                For Each fr As FuelRecord In frList
                    frNew.Quantity1 += fr.Quantity1
                    frNew.Quantity2 += fr.Quantity2
                    frNew.Quantity3 += fr.Quantity3
                    frNew.Quantity4 += fr.Quantity4
                    frNew.Quantity5 += fr.Quantity5
                    frNew.Quantity6 += fr.Quantity6
                    frNew.Quantity7 += fr.Quantity7
                    frNew.Quantity8 += fr.Quantity8
                    frNew.Quantity9 += fr.Quantity9
                    frNew.Quantity10 += fr.Quantity10
                    frNew.Quantity11 += fr.Quantity11
                    frNew.Quantity12 += fr.Quantity12
                Next
                ' The new record is added only after all records of its type have been summed into
                ' it.
                Totals.Add(frNew)
            End If
        Next
        Return Totals
    End Function
    ''' <summary>
    ''' Returns a new FuelRecordList holding the same record objects as this list, in list order, so
    ''' changing one through the result also changes it here.
    ''' </summary>
    Public Function GetFuelRecordsByType(ByVal pFuelType As MeasuredUtility) As FuelRecordList
        Dim FuelList As New FuelRecordList
        For Each fr As FuelRecord In Me
            ' Enum values compare by value, so only records whose FuelType exactly matches are
            ' taken; an unmatched type gives an empty list.
            If fr.FuelType = pFuelType Then
                FuelList.Add(fr)
            End If
        Next
        Return FuelList
    End Function

End Class
