Imports AkWarmEnergyLibraryEntities
Imports DataAttributes
Imports System.ComponentModel

<Serializable>
Public Class LightOrAppliance
    Inherits SmartObject

#Region "Library Item"
    ''' <summary>
    ''' -99 is the "nothing selected" value; the InvalidValue attribute reports it, and
    ''' NoneOrMissing treats it as no library item.
    ''' </summary>
    Private _LibraryItem As Short = -99

    <InvalidValue(-99, Message:="Please select or describe an item for this load.")>
    Public Property LibraryItem As Short
        Get
            Return _LibraryItem
        End Get
        Set(value As Short)
            ' This runs before _LibraryItem changes. If no user list exists yet, the
            ' UseLibraryConsumption setter seeds one from the previously selected library item.
            ' Assigning _LibraryItem first would leave that seed list empty.
            If Constants.NoneOrMissing(value) Then
                UseLibraryConsumption = False
            Else
                ' Description() reads the library name whenever an item is selected. Clearing this
                ' keeps stale text from reappearing if the selection is later removed.
                UserDescription = ""
            End If
            _LibraryItem = value
            _ConsumptionNeedsRecalculation = True
        End Set
    End Property

    Public ReadOnly Property LibraryItemObject As LightsAndAppliances
        Get
            ' With no item selected, skip the library lookup. Callers must handle Nothing here and
            ' on any lookup failure below.
            If Constants.NoneOrMissing(_LibraryItem) Then
                Return Nothing
            End If
            Try
                Return EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of LightsAndAppliances)(CInt(_LibraryItem))
            Catch
                Return Nothing
            End Try
        End Get
    End Property

#End Region

#Region "User Description"
    Private _UserDescription As String = ""

    ''' <summary>
    ''' description of this item entered by the user, if it is not in the library
    ''' </summary>
    Public Property UserDescription As String
        Get
            Return _UserDescription
        End Get
        Set(value As String)
            _UserDescription = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the description from the library if a library item is selected, otherwise the user description
    ''' </summary>
    ''' <returns>
    ''' Returns the description associated with this item - the name of the library entry, if a library item 
    ''' is selected, otherwise the user-entered description.
    ''' </returns>
    Public Function Description() As String
        If Not Constants.NoneOrMissing(_LibraryItem) Then
            Try
                ' LibraryItemObject can be Nothing even with an item number set, for example when
                ' the lookup fails. The resulting exception falls through to the numbered
                ' placeholder.
                Return LibraryItemObject.ApplianceName
            Catch ex As Exception
                Return "[Library Item #" & CInt(_LibraryItem) & "]"
            End Try
        End If
        Return _UserDescription
    End Function

#End Region

#Region "Combustion Safety Category"
    ''' <summary>
    ''' Returns the 'enum' version of the combustion safety category
    ''' </summary>
    ''' <returns>CombustionSafety enum object</returns>
    Public Function CombustionSafetyCategory() As HealthSafetyAppliance.ApplianceDescription
        ' Any failure, including a Nothing library object or a name that does not parse, ends in
        ' Missing.
        Dim CS As String = "No Library Object"
        Try
            CS = Me.LibraryItemObject.CombustionSafetyCategory
            ' The library spellings "None" and "Oven" are mapped to enum names. Every other
            ' category string must match an ApplianceDescription name exactly, because Enum.Parse
            ' is case-sensitive here.
            If CS = "None" Then
                CS = "Missing"
            ElseIf CS = "Oven" Then
                CS = "Stove"
            End If
            Return CType([Enum].Parse(GetType(HealthSafetyAppliance.ApplianceDescription), CS),
                             HealthSafetyAppliance.ApplianceDescription)
        Catch ex As Exception
            Return HealthSafetyAppliance.ApplianceDescription.Missing
        End Try
    End Function

#End Region

#Region "Quantity"

    ''' <summary>
    ''' Multiplies every month of every consumption entry in RecalculateConsumption. For example, 2
    ''' units of an item using 600 per year give 1200.
    ''' </summary>
    Private _Quantity As Integer = 1

    ''' <summary>
    ''' The number of this item
    ''' </summary>
    <PositiveAttribute(Message:="Please enter a Quantity greater than 0.")>
    Public Property Quantity As Integer
        Get
            Return _Quantity
        End Get
        Set(value As Integer)
            _Quantity = value
            _ConsumptionNeedsRecalculation = True
        End Set
    End Property

#End Region

    ''' <summary>
    ''' This array contains the data that the user enters for appliances that are not in the library.
    ''' Nothing indicates the library defaults should be used.
    ''' </summary>
    Private WithEvents _UserEnteredConsumption As System.ComponentModel.BindingList(Of LightOrApplianceConsumption) = Nothing

    ''' <summary>
    ''' This array contains the data that the user enters for appliances that are not in the library.
    ''' Nothing indicates the library defaults should be used.
    ''' </summary>
    Public Property UserEnteredConsumption As BindingList(Of LightOrApplianceConsumption)
        Get
            Return _UserEnteredConsumption
        End Get
        Set
            ' Assigning the WithEvents field moves the ListChanged handler to the new list, so
            ' edits to the old list are no longer tracked.
            _UserEnteredConsumption = Value
            _ConsumptionNeedsRecalculation = True
        End Set
    End Property

    ''' <summary>
    ''' list changed event for the _UserEnteredConsumption list
    ''' </summary>
    Private Sub _UserEnteredConsumption_ListChanged(sender As Object, e As ListChangedEventArgs) Handles _UserEnteredConsumption.ListChanged
        ' BindingList also raises ListChanged when an item raises PropertyChanged. That is how
        ' edits inside a single entry reach this flag.
        _ConsumptionNeedsRecalculation = True
    End Sub

#Region "Use Library Consumption"

    Private _UseLibraryConsumption As Boolean = True
    ''' <summary>
    ''' If True (default) use the data from the library.  If false use the data the user has entered
    ''' </summary>
    Public Property UseLibraryConsumption As Boolean
        Get
            Return _UseLibraryConsumption
        End Get
        Set(value As Boolean)
            _UseLibraryConsumption = value
            ' The user list is seeded from the library only when none exists. Switching back and
            ' forth later keeps the user's edits.
            If _UserEnteredConsumption Is Nothing And Not _UseLibraryConsumption Then
                _UserEnteredConsumption = GetLibraryConsumption()
            End If
            _ConsumptionNeedsRecalculation = True
        End Set
    End Property

#End Region

#Region "Get Consumption"
    ''' <summary>
    ''' Returns the consumption (via a array of LightOrApplianceConsumption objects) from the library object
    ''' </summary>
    ''' <returns>An array of LightOrApplianceConsumption objects generated from the library</returns>
    Public Function GetLibraryConsumption() As System.ComponentModel.BindingList(Of LightOrApplianceConsumption)
        ' This always returns a list, never Nothing; it is empty when there is no library item.
        GetLibraryConsumption = New System.ComponentModel.BindingList(Of LightOrApplianceConsumption)
        If LibraryItemObject Is Nothing Then Exit Function 'just to be sure

        ' The entry method, time period, uses and hours come from the appliance record and are
        ' shared by every row. Only the commodity and amounts vary per row.
        Dim LibraryConsumptionEntryType = LightOrApplianceConsumption.GetConsumptionType(LibraryItemObject.ConsumptionEntryMethod)
        ' One entry is built for each consumption row of this appliance, so one item can consume
        ' several commodities, such as electricity plus hot water.
        Dim LibraryConsumptionDatas = CType(EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("LightsAndAppliancesConsumption",
                                                                                      "ApplianceID = " & CInt(_LibraryItem), ""), List(Of LightsAndAppliancesConsumption))
        For Each LibraryConsumptionData In LibraryConsumptionDatas
            'so for each consumption entry for the item, add a new entry to the consumption data 
            Select Case LibraryConsumptionEntryType
                Case LightOrApplianceConsumption.ConsumptionType.Per_TimePeriod
                    Dim NewConsumptionPerPeriod As New LightOrApplianceConsumptionPerTimePeriod
                    NewConsumptionPerPeriod.CommodityType = LibraryConsumptionData.Commodity 
                    NewConsumptionPerPeriod.TimePeriod = LightOrApplianceConsumption.GetTimePeriod(LibraryItemObject.TimePeriod)
                    NewConsumptionPerPeriod.ConsumptionPerTimePeriod = LibraryConsumptionData.Consumption
                    GetLibraryConsumption.Add(NewConsumptionPerPeriod)

                Case LightOrApplianceConsumption.ConsumptionType.Per_Use
                    Dim NewPerUseConsumption As New LightOrApplianceConsumptionPerUse
                    NewPerUseConsumption.CommodityType = LibraryConsumptionData.Commodity
                    NewPerUseConsumption.TimePeriod = LightOrApplianceConsumption.GetTimePeriod(LibraryItemObject.TimePeriod)
                    NewPerUseConsumption.UsesPerTimePeriod = LibraryItemObject.UsesPerTimePeriod
                    NewPerUseConsumption.ConsumptionPerUse = LibraryConsumptionData.Consumption
                    GetLibraryConsumption.Add(NewPerUseConsumption)

                Case LightOrApplianceConsumption.ConsumptionType.Rate_and_HoursOn
                    Dim PerRateConsumption As New LightOrApplianceConsumptionByRate
                    PerRateConsumption.CommodityType = LibraryConsumptionData.Commodity
                    PerRateConsumption.TimePeriod = LightOrApplianceConsumption.GetTimePeriod(LibraryItemObject.TimePeriod)
                    PerRateConsumption.HoursOnPerTimePeriod = LibraryItemObject.HoursOnPerTimePeriod
                    PerRateConsumption.ConsumptionWhenOn = LibraryConsumptionData.ConsumptionRateOn
                    PerRateConsumption.ConsumptionWhenOff = LibraryConsumptionData.ConsumptionRateOff
                    GetLibraryConsumption.Add(PerRateConsumption)

                ' Unknown or unparseable entry methods add nothing, so the item shows no
                ' consumption.
                Case LightOrApplianceConsumption.ConsumptionType.Unknown
                    ' end case
            End Select
        Next
    End Function

    ''' <summary>
    ''' Returns the consumption object - either based on library defaults or the user's entry
    ''' </summary>
    ''' <returns>Array of LightOrApplianceConsumption</returns>
    Public Function Consumption() As BindingList(Of LightOrApplianceConsumption)
        If _UseLibraryConsumption Then
            ' The library path rebuilds a new list on every call. Nothing edited in a returned
            ' list is kept.
            Return GetLibraryConsumption()
        Else
            Return UserEnteredConsumption
        End If
    End Function

#End Region

#Region "Seasonality"
    ''' <summary>
    ''' returns the seasonality weighting factor from the library
    ''' </summary>
    Public ReadOnly Property SeasonalityWeightingFactor As Single
        Get
            ' No category means a factor of 1.0 is passed on. A failed lookup also gives 1.0.
            If Constants.NoneOrMissing(_SeasonalityCategoryID) Then Return 1.0
            Try
                Return EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of LightsAndAppliancesCategories)(_SeasonalityCategoryID).SeasonalityWeight
            Catch ex As Exception
                Return 1.0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' set manually, based on the category of the object - no ui for this - just a hidden field when necessary
    ''' </summary>
    Private _SeasonalityCategoryID As Integer = -99

    ''' <summary>
    ''' The backing field is an Integer but the property is a Short. Values must fit in a Short.
    ''' </summary>
    Public Property SeasonalityCategoryID As Short
        Get
            Return _SeasonalityCategoryID
        End Get
        Set(value As Short)
            _SeasonalityCategoryID = value
            _ConsumptionNeedsRecalculation = True
        End Set
    End Property

#End Region

#Region "Notes"

    Private _Notes As String = ""

    Public Property Notes As String
        Get
            Return _Notes
        End Get
        Set(value As String)
            _Notes = value
        End Set
    End Property

#End Region

#Region "Validate Data"

    <CheckData>
    Public Sub ValidateData(ByVal msgs As MessageList)
        ' These checks apply only when LibraryItem is -9. The -99 case is reported by the
        ' InvalidValue attribute instead.
        If Me.LibraryItem = -9 Then
            If CStr(Me.UserDescription) = "" Then
                msgs.AddMessage("UserDescription", "Please enter a description of the item.", True)
            End If
            ' OrElse short-circuits before Max, which would throw on a Nothing or empty list. A
            ' Max of 0 means no entry has any annual consumption.
            If (Me.UserEnteredConsumption Is Nothing OrElse
                Me.UserEnteredConsumption.Count = 0 OrElse
                Me.UserEnteredConsumption.Max(Function(x) x.AnnualConsumption) = 0) Then
                msgs.AddMessage("UserEnteredConsumption", "Please enter the item's consumption.", True)
            End If
        End If
    End Sub

#End Region

#Region "Consumption Calculated Properties"
    ''' <summary>
    ''' set by any set property of something that will change the monthly consumption calculation 
    ''' </summary>
    Protected _ConsumptionNeedsRecalculation As Boolean = True

    ''' <summary>
    ''' Use this for changes the setters cannot see, such as edited library data or seasonality
    ''' weights.
    ''' </summary>
    Public Sub ForceRecalculation()
        _ConsumptionNeedsRecalculation = True
    End Sub

    ''' <summary>
    ''' Recalculate the class level variables _CommodityConsumption, _FuelUse, _HotWaterConsumption, _HeatGains when called,
    ''' if _ConsumptionNeedsRecalculation is True.
    ''' </summary>
    ''' <remarks>
    ''' This is Not public just in case the user of this class forgets to call it when they should.  This routine should 
    ''' be called whenever any of the public data of the class changes that is used in this calculation.  All public 
    ''' fieldts that are used in the calculation should set the _ConsumptionNeedsRecalculation variable to True when changed.  
    ''' </remarks>
    Private Sub RecalculateConsumption()
        'need to start by creating the "_CommodityConsumption" variable - since that is the basis of everything else
        Dim NewCommodityConsumption As New Dictionary(Of String, MonthArray)
        ' On the library path this queries the library again on each recalculation.
        For Each ConsumptionEntry In Consumption()
            ' For example, an entry of 600 per year with Quantity 3 adds 1800 to its commodity.
            Dim ConsumptionEntryConsumption = ConsumptionEntry.MonthlyConsumption(SeasonalityWeightingFactor).MultiplyScalar(Quantity)
            ' Entries with the same CommodityType are summed into a single array per commodity.
            If NewCommodityConsumption.ContainsKey(ConsumptionEntry.CommodityType) Then
                NewCommodityConsumption(ConsumptionEntry.CommodityType).AddArray(ConsumptionEntryConsumption)
            Else
                NewCommodityConsumption.Add(ConsumptionEntry.CommodityType, ConsumptionEntryConsumption)
            End If
        Next

        '_CommodityConsumption is just the _CommodityConsumption values for the time being - this might change in the future if some custom
        ' consumption entries are entered in per capita or something.  Who knows.
        _CommodityConsumption = NewCommodityConsumption

        'calculate _FuelUse - convert all data from the consumption entries into fuel use from the conversion table
        Dim NewFuelUse As New MonthArrayDictionary(Of EnergyUtil.FuelType)(False)
        For Each FuelConsumptionEntry In NewCommodityConsumption
            Try
                ' Keys must be FuelType names, such as "Electric". Hot_Water and any other
                ' non-fuel key throw here and are skipped, so they never enter fuel use or heat
                ' gains.
                Dim FuelTypeEntry = DirectCast([Enum].Parse(GetType(EnergyUtil.FuelType), FuelConsumptionEntry.Key),
                                      EnergyUtil.FuelType)
                Dim NewFuelEntry As New MonthArray(True)
                ' Slot 0 divided by the annual hours gives the average Btu/h for the year. For
                ' example, if BtuPerUnit is 3412, then 744 kWh over a 744-hour month gives 3412
                ' Btu/h.
                If FuelTypeEntry = EnergyUtil.FuelType.Electric Then
                    For i = 0 To NewFuelEntry.Count - 1
                        'Convert from kwh to btuh - note, Consumption AND FuelData are BOTH btu / (unit of consumption, i.e. kwh, therm, etc)
                        'so the number of "unit" cancels out.
                        NewFuelEntry(i) = FuelConsumptionEntry.Value(i) * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit / MonthArray.HoursInMonth(i)
                    Next
                Else
                    ' Non-electric commodities are taken as MMBtu. For example, 0.744 MMBtu over
                    ' 744 hours gives 1000 Btu/h.
                    For i = 0 To NewFuelEntry.Count - 1
                        'Convert to units of btuh - MMBtu per hour = 1,000,000 Btu / 1 hour x (consumption in MMBtu)/hr
                        NewFuelEntry(i) = FuelConsumptionEntry.Value(i) * 1000000.0F / MonthArray.HoursInMonth(i)
                    Next
                End If
                NewFuelUse(FuelTypeEntry).AddArray(NewFuelEntry)
            Catch ex As Exception
                'Nothing - Hot water at this time - entries that are not fuel - just skip over and no conversion to fuel is necessary.
            End Try
        Next
        _FuelUse = NewFuelUse

        'now, hot water (which happens to already be in btuh)
        If NewCommodityConsumption.ContainsKey(LightOrApplianceConsumption.HotWaterCommodityTypeValue) Then
            _HotWaterConsumption = NewCommodityConsumption(LightOrApplianceConsumption.HotWaterCommodityTypeValue)
        Else
            ' Callers always get an array, even when the item has no hot water entry.
            _HotWaterConsumption = New MonthArray(True)
        End If

        'calculate heat gains - total fuel use - adjusted for the fraction of the heat that goes into the building
        Dim GainFraction As Single = 1.0
        ' Items with no library object count all of their fuel use as gains inside the building.
        ' Hot water never counts, because it is absent from NewFuelUse.
        If Not (Me.LibraryItemObject Is Nothing) Then GainFraction = Me.LibraryItemObject.GainFraction
        'now, calculate a new total fuels use and multiply it by the gain fraction
        Dim totalfuel As New MonthArray(True)
        For Each CurFuel In NewFuelUse.Keys
            totalfuel = totalfuel.AddArray(NewFuelUse(CurFuel))
        Next
        ' For example, 1000 Btu/h of total fuel with a GainFraction of 0.8 gives 800 Btu/h of
        ' gains.
        _HeatGains = totalfuel.MultiplyScalar(GainFraction)

        'all done!
        _ConsumptionNeedsRecalculation = False
    End Sub

    ''' <summary>
    ''' Commodity consumption - contains the consumption of each type of commodity by entry and hot water -  from the 
    ''' object based on all the data in the object.  The keyed MonthArray contains the consumption in the same units as the 
    ''' consumption entries entered.
    ''' </summary>
    ''' <returns>The various monthly data from the object based on all the data in the object</returns>
    Protected _CommodityConsumption As Dictionary(Of String, MonthArray)
    Public Function CommodityConsumption() As Dictionary(Of String, MonthArray)
        ' The flag starts True, so the first read computes. The flag is cleared only at the end of
        ' RecalculateConsumption, so an exception leaves it set and the next read retries.
        If _ConsumptionNeedsRecalculation Then RecalculateConsumption()
        Return _CommodityConsumption
    End Function

    ''' <summary>
    ''' FuelUse from data in the object based on all the data in the object
    ''' </summary>
    Protected _FuelUse As MonthArrayDictionary(Of EnergyUtil.FuelType)
    Public Function FuelUse() As MonthArrayDictionary(Of EnergyUtil.FuelType)
        If _ConsumptionNeedsRecalculation Then RecalculateConsumption()
        Return _FuelUse
    End Function

    ''' <summary>
    ''' HotWaterConsumption from the object based on all the data in the object
    ''' </summary>
    ''' <returns>The HotWaterConsumption from the object based on all the data in the object</returns>
    Protected _HotWaterConsumption As MonthArray
    Public Function HotWaterConsumption() As MonthArray
        If _ConsumptionNeedsRecalculation Then RecalculateConsumption()
        Return _HotWaterConsumption
    End Function

    ''' <summary>
    ''' Gains from data input from the object based on all the data in the object
    ''' </summary>
    ''' <returns>Gains for data input</returns>
    Protected _HeatGains As MonthArray
    Public Function HeatGains() As MonthArray
        If _ConsumptionNeedsRecalculation Then RecalculateConsumption()
        Return _HeatGains
    End Function

#End Region

End Class
