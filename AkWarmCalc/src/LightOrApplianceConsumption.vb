Imports AkWarmEnergyLibraryEntities
Imports DataAttributes
Imports System.ComponentModel

''' <summary>
''' Represents a piece of data from a library entry in the LightsAndAppliances Table
''' </summary>
<Serializable(),
 System.Xml.Serialization.XmlInclude(GetType(LightOrApplianceConsumptionPerTimePeriod)),
 System.Xml.Serialization.XmlInclude(GetType(LightOrApplianceConsumptionByRate)),
 System.Xml.Serialization.XmlInclude(GetType(LightOrApplianceConsumptionPerUse))>
Public MustInherit Class LightOrApplianceConsumption
    Inherits SmartObject
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' This event drives the owner's BindingList ListChanged, which marks the owner for
    ''' recalculation. Every property setter must call it.
    ''' </summary>
    Protected Sub RaisePropertyChangedEvent(ChangedPropertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(ChangedPropertyName))
    End Sub

    ''' <summary>
    ''' The names must match the library's ConsumptionEntryMethod strings exactly, because
    ''' GetConsumptionType parses them by name.
    ''' </summary>
    Public Enum ConsumptionType
        Per_Use ' consumed 100 kwh each time a TV was turned on whether it was on for 1 hour or 4 hours so many times per week etc
        Per_TimePeriod  ' Consumed 50 therms per year.  period of time for calculation based on the class
        Rate_and_HoursOn ' user enters usage while active, and usage when not active
        Unknown ' Just incase someone or something tries to tell me this is an unknown type terribly wrong - Will be set this is off state so causing no consumption.
    End Enum

    ''' <summary>
    ''' The names must match the library's TimePeriod strings, which GetTimePeriod parses by name.
    ''' </summary>
    Public Enum TimePeriods
        Year
        Month
        Week
        Day
        Hour
        <EnumDescription("[Unknown Time Period]")> Unknown
    End Enum

    ''' <summary>
    ''' The Key is display text. The Value is the CommodityType stored on entries, and it is
    ''' compared directly in RecalculateConsumption and in LightOrApplianceConsumptionByRate.
    ''' </summary>
    Public Const HotWaterCommodityTypeKey As String = "Hot Water"
    Public Const HotWaterCommodityTypeValue As String = "Hot_Water"
    ''' <summary>
    ''' Returns a list containing the name and value of all valid commodity types.  
    ''' key = the name e.g. "Hot Water";  value = the enum to be used.  
    ''' </summary>
    ''' <remarks>
    ''' Note, the keys come from the EnumDescription attribute, but since the aren't accesible to any class 
    ''' without access to the enum, they are hard coded at this time, which is not ideal from a software engineering
    ''' standpoint.
    ''' </remarks>
    Public Shared Function ValidCommodityTypes() As List(Of KeyValuePair(Of String, String))
        Dim ct As New List(Of KeyValuePair(Of String, String))
        ' The Value is the FuelType name, so it parses back to the enum in RecalculateConsumption.
        For Each ce In [Enum].GetValues(GetType(EnergyUtil.FuelType))
            If DataAttributes.Utilities.IsEnumDeprecated(DirectCast(ce, [Enum])) Then Continue For
            Dim val As String = DataAttributes.Utilities.GetEnumDescription(DirectCast(ce, [Enum]))
            ' This skips descriptions written as "[...]", that is, starting with "[" and ending
            ' with "]".
            If val Like "[[]*[]]" Then Continue For
            If val = "Missing" Then Continue For 'big fat hack to not show missing values but not show Missing on the list
            ct.Add(New KeyValuePair(Of String, String)(val, [Enum].GetName(GetType(EnergyUtil.FuelType), ce)))
        Next
        ' Hot water is appended after the fuels.
        ct.Add(New KeyValuePair(Of String, String)(HotWaterCommodityTypeKey, HotWaterCommodityTypeValue))
        Return ct

    End Function

    Private _CommodityType As String
    Public Property CommodityType As String
        Get
            Return _CommodityType
        End Get
        Set(value As String)
            _CommodityType = value
            RaisePropertyChangedEvent("CommodityType")
        End Set
    End Property


    ''' <summary>
    ''' A Nothing or unmatched string gives Unknown, which GetLibraryConsumption skips.
    ''' </summary>
    Public Shared Function GetConsumptionType(ConsumptionTypeString As String) As ConsumptionType
        Try
            Return DirectCast([Enum].Parse(GetType(ConsumptionType), ConsumptionTypeString), ConsumptionType)
        Catch ex As Exception
            Return ConsumptionType.Unknown
        End Try
    End Function

    ''' <summary>
    ''' Returns the consumption type (so you don't have to test this yourself)
    ''' </summary>
    Public Function GetConsumptionType() As ConsumptionType
        If TypeOf Me Is LightOrApplianceConsumptionByRate Then
            Return ConsumptionType.Rate_and_HoursOn
        ElseIf TypeOf Me Is LightOrApplianceConsumptionPerTimePeriod Then
            Return ConsumptionType.Per_TimePeriod
        ElseIf TypeOf Me Is LightOrApplianceConsumptionPerUse Then
            Return ConsumptionType.Per_Use
        Else
            Return ConsumptionType.Unknown
        End If
    End Function

    Public Shared Function GetTimePeriod(TimePeriodString As String) As TimePeriods
        Try
            ' Unmatched strings give Unknown, which makes TimePeriodsPerYear return 0 and zeroes
            ' the consumption.
            Return DirectCast([Enum].Parse(GetType(TimePeriods), TimePeriodString), TimePeriods)
        Catch ex As Exception
            Return TimePeriods.Unknown
        End Try
    End Function


    ''' <summary>
    ''' Returns the multiplication factor for how consumption times should be converted to total consumption
    ''' AKA, number of time periods per year, e.g. Year = 1, month = 12
    ''' </summary>
    ''' <param name="TimePeriod"></param>
    ''' <returns>The multiplier for the time periods per year based on the string of a time period</returns>
    Public Shared Function TimePeriodsPerYear(ByVal TimePeriod As TimePeriods) As Single
        ' Slot 0 of HoursInMonth holds the hours in a year, so Hour returns hours per year. Day
        ' uses 365.25 to average in leap years, while Week uses a flat 52. For example, 2 uses a
        ' day gives 730.5 a year.
        Select Case TimePeriod
            Case LightOrApplianceConsumption.TimePeriods.Year
                Return 1
            Case LightOrApplianceConsumption.TimePeriods.Month
                Return 12
            Case LightOrApplianceConsumption.TimePeriods.Week
                Return 52
            Case LightOrApplianceConsumption.TimePeriods.Day
                Return 365.25F
            Case LightOrApplianceConsumption.TimePeriods.Hour
                Return MonthArray.HoursInMonth(0)
            Case LightOrApplianceConsumption.TimePeriods.Unknown
                Return 0
            ' Reached only when an integer outside the enum is cast to TimePeriods.
            Case Else
                MsgBox("Unhandled Consumption Time Period: " & TimePeriod.ToString)
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Returns monthly values starting with january through december, adjusted to balance any weighting, and based on the 
    ''' weighting factor provided 
    ''' </summary>
    ''' <param name="WeightingFactor">Seasonality factor to be used for the appliance or lights</param>
    ''' <returns>An array of values for each month of the year multiplied by the weighting factor passed in</returns>
    ''' <remarks>Will be used to spread the energy use across the year based on the weighting factor of the appliance</remarks>
    ''' <history>
    ''' 2/19/10 now adjusts all maximum +% to (1+...*.002) to account for the the couunt of days being off for each month.  2% seems backwards, but seems accurate
    ''' </history>
    Public Shared Function MonthlyWeightings(Optional ByVal WeightingFactor As Single = 0.15F) As MonthArray
        Dim weights As New MonthArray(True)
        ' Only an exact 0 gives flat weights of 1.0 in every slot.
        If WeightingFactor = 0.0F Then
            weights.SetAllValues(1.0R)
        Else
            ' Slots 1 to 12 follow a cosine with amplitude WeightingFactor, peaking at slot 12 and
            ' lowest at slot 6. The cosine terms cancel over the 12 slots, so the weights average
            ' 1 + 0.002 × W. For W = 0.15, slot 12 is about 1.1504 and slot 6 about 0.8503.
            For I = 1 To weights.Count - 1
                weights(I) = (1 + (Math.Cos((2 * Math.PI) * I / 12.0R) * WeightingFactor)) * (1.0R + (0.002R * WeightingFactor))
            Next
            'BAD!!  BAD!!  BAD!!  Flat out lie about consumption for . . . who knows why
            weights(0) = 1.0R
        End If
        Return weights
    End Function

    ''' <summary>
    ''' Returns the total units of consumption for the commodity type of this consumption.  
    ''' This is the sum of all Time Periods represented by this class for a year.
    ''' In all cases though events must either occur throughout the year or multiply together to some value each year that represents the number per year.
    ''' </summary>
    Public Function AnnualConsumption() As Single
        ' The default weighting factor of 0 gives flat weights, and slot 0 is the yearly total.
        Return MonthlyConsumption()(0)
    End Function

    ''' <summary>
    ''' Returns the monthly consumption based on the number of times or the rate turned on or other variables based on the class
    ''' </summary>
    ''' <param name="SeasonalWeightingFactor">Seasonaligty factor to be used for the appliance or </param>
    Public MustOverride Function MonthlyConsumption(Optional ByVal SeasonalWeightingFactor As Single = 0) As MonthArray

End Class
