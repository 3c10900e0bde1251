' Collects hourly typical-week fuel use from fuel users, then turns it into monthly Btu totals by
' end use and fuel, prices each month and sums annual costs. Callers merge each user in with
' AddToFuel, run Calculate with a FuelPrices set, and then read costs, fuel use in several units,
' present values and CO2 pounds. Every cost, use and CO2 query reads dictionaries that Calculate
' fills, so Calculate must run after the last AddToFuel. ClearFuel empties only the accumulated
' detail and leaves the last results in place. Dictionary2KeyOfMonthArrayOfTypicalWeek holds that
' detail by end use, then fuel, and can merge, total and print it.
Imports AkWarmCalc.BaseLineMods
Imports AkWarmEnergyLibrary
Imports System.Math

''' <summary>
''' Maintains detailed building results as they relate to Fuels and Fuel Costs
''' </summary>
<Serializable()>
Public Class BuildingEnergyUse

#Region "Instance Vars"

    ''' <summary>
    ''' Accumulated hourly detail keyed by end use, then fuel; Calculate treats its values as Btu
    ''' per hour rates.
    ''' </summary>
    Private _FuelUseDetail As New Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
    ''' <summary>
    ''' Running sum of the electric peak loads of every added fuel user that burns electricity, kept
    ''' hour by hour so simultaneous peaks add up before the monthly maximum is taken.
    ''' </summary>
    Private _ElectricPeakDetail As New MonthArrayOfTypicalWeek()

    ''' <summary>
    ''' Filled by Calculate: monthly Btu for each fuel within each end use.
    ''' </summary>
    Private _BtusByEndUseByFuelByMonth As New Dictionary(Of EnergyCalcComm.EndUses, MonthArrayDictionary(Of EnergyUtil.FuelType))
    ''' <summary>
    ''' The same monthly Btu summed over all end uses; its keys decide which fuels Calculate prices.
    ''' </summary>
    Private _BtusByFuelByMonth As New MonthArrayDictionary(Of EnergyUtil.FuelType)(True)

    ''' <summary>
    ''' Stays Nothing until Calculate runs.
    ''' </summary>
    Private _ElectricPeakDemandKWbyMonth As MonthArray

    ''' <summary>
    ''' Monthly price per Btu with the service fee taken out, so that Btu times this price plus the
    ''' fee rebuilds the month's bill.
    ''' </summary>
    Private _FuelPricesByFuelByMonth As New MonthArrayDictionary(Of EnergyUtil.FuelType)(True)
    ''' <summary>
    ''' Fixed monthly charge for each fuel, read from a zero-use, zero-demand price lookup.
    ''' </summary>
    Private _MonthlyServiceFeesByFuel As New SingleDictionary(Of EnergyUtil.FuelType)(True)

    ''' <summary>
    ''' Annual bill per fuel, including fees, but only for months with use.
    ''' </summary>
    Private _AnnualCostByFuelType As New SingleDictionary(Of EnergyUtil.FuelType)(True)
    Private _FuelPrices As FuelPrices

#End Region

    ''' <summary>
    ''' Detail of Fuel use by End Use, Fuel, Month and Typical Week Day
    ''' </summary>
    Public ReadOnly Property FuelUseDetail() As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType)
        Get
            Return _FuelUseDetail
        End Get
    End Property

    Public ReadOnly Property ElectricPeakDetail() As MonthArrayOfTypicalWeek
        Get
            Return _ElectricPeakDetail
        End Get
    End Property

    ''' <summary>
    ''' Merges one fuel user's hourly detail. Its electric peak load is added once only if any of
    ''' its end uses include electric, and Exit For stops a user with several electric end uses from
    ''' being counted twice.
    ''' </summary>
    Public Sub AddToFuel(fuelUser As IFuelUserComm)

        Dim detail As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of EnergyCalcComm.EndUses, EnergyUtil.FuelType) = fuelUser.HourlyFuelUse()
        _FuelUseDetail.AddDictionary(detail)

        For Each fuelDic In detail.Values
            If fuelDic.ContainsKey(EnergyUtil.FuelType.Electric) Then
                _ElectricPeakDetail.Add(fuelUser.ElectricPeakLoad)
                Exit For
            End If
        Next

    End Sub

    Public Sub ClearFuel()
        _FuelUseDetail.Clear()
        ' The peak detail is replaced with a fresh instance rather than cleared.
        _ElectricPeakDetail = New MonthArrayOfTypicalWeek()
    End Sub

    ''' <summary>
    ''' Calculates dependent values after all FuelUse has been added to this instance
    ''' </summary>
    ''' <param name="fuelPrices">Timeframe and prices that will be used on the calculation</param>
    Public Sub Calculate(fuelPrices As FuelPrices)

        _FuelPrices = fuelPrices

        ' Takes, for each month, the highest hour of the combined typical-week peak load.
        _ElectricPeakDemandKWbyMonth = _ElectricPeakDetail.MaxToMonthArray()
        'Convert from Btu to kW
        _ElectricPeakDemandKWbyMonth.MultiplyScalar(1 / EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit)

        _BtusByEndUseByFuelByMonth.Clear()
        _BtusByFuelByMonth.Clear()

        For Each endUse In _FuelUseDetail.Keys

            ' Averages each fuel's hourly rates into one Btu per hour figure per month. For
            ' example, an average of 10,000 Btu/h in a 744-hour month becomes 7,440,000 Btu after
            ' the next loop.
            Dim btuDic As MonthArrayDictionary(Of EnergyUtil.FuelType) = _FuelUseDetail(endUse).AverageToMonthArrayDictionary(True)

            'Convert Btu/Hour to Btu/Month
            For Each moArray As MonthArray In btuDic.Values
                moArray.MultiplyByHoursInMonth()
            Next

            _BtusByEndUseByFuelByMonth(endUse) = btuDic
            ' Adds this end use into the all-end-use fuel totals.
            _BtusByFuelByMonth.AddOther(btuDic)

        Next

        _FuelPricesByFuelByMonth.Clear()
        _AnnualCostByFuelType.Clear()
        _MonthlyServiceFeesByFuel.Clear()

        For Each fuel In _BtusByFuelByMonth.Keys

            Dim fuelBtus As Single
            Dim fuelUnits As Single
            Dim fuelUnitCost As Single
            Dim fuelCostTotal As Single

            _FuelPricesByFuelByMonth(fuel) = New MonthArray(True)

            'Calculate prices by month
            fuelCostTotal = 0

            'Get service fees
            _MonthlyServiceFeesByFuel(fuel) = fuelPrices.Cost(fuel, 0, 0)

            For mo As Integer = 1 To 12

                fuelBtus = _BtusByFuelByMonth(fuel)(mo)

                ' A month with no use gets price 0 and adds nothing, not even the fee, to the
                ' annual total.
                If fuelBtus > 0 Then
                    fuelUnits = fuelBtus / EnergyUtil.FuelData(fuel).BtuPerUnit

                    'Electric is a special case since it has demand charges
                    If fuel = EnergyUtil.FuelType.Electric Then
                        ' Electric is priced with that month's peak kW, so demand charges enter
                        ' the bill.
                        fuelUnitCost = fuelPrices.Cost(fuel, fuelUnits, _ElectricPeakDemandKWbyMonth(mo))
                    Else
                        fuelUnitCost = fuelPrices.Cost(fuel, fuelUnits, 0)
                    End If

                    fuelCostTotal += fuelUnitCost

                    'Store cost per Btu
                    _FuelPricesByFuelByMonth(fuel)(mo) = (fuelUnitCost - _MonthlyServiceFeesByFuel(fuel)) / fuelBtus  'note: Service feed subtracted but may have been added by fuelPrices.Cost(fule, fuelUnits)
                Else
                    _FuelPricesByFuelByMonth(fuel)(mo) = 0
                End If
            Next

            _AnnualCostByFuelType(fuel) = fuelCostTotal
        Next

    End Sub

    ''' <summary>
    ''' End uses for which fuel use data is available, sorted in "standard" order, Service_Fees added at end
    ''' </summary>
    Public Function EndUsesPresent() As List(Of EnergyCalcComm.EndUses)
        ' Orders by the enum's numeric value. Service_Fees is always appended, even when no fuel
        ' was added.
        EndUsesPresent = _BtusByEndUseByFuelByMonth.OrderBy(Function(pair As KeyValuePair(Of EnergyCalcComm.EndUses, MonthArrayDictionary(Of EnergyUtil.FuelType))) pair.Key).Select(Function(pair As KeyValuePair(Of EnergyCalcComm.EndUses, MonthArrayDictionary(Of EnergyUtil.FuelType))) pair.Key).ToList
        EndUsesPresent.Add(EnergyCalcComm.EndUses.Service_Fees)
    End Function

    ''' <summary>
    ''' Fuels for which there is use data
    ''' </summary>
    Public Function FuelsPresent() As List(Of EnergyUtil.FuelType)

        Dim rVal As New List(Of EnergyUtil.FuelType)

        ' After Calculate these keys match the fuels in _BtusByFuelByMonth.
        For Each fuel In _AnnualCostByFuelType.Keys
            rVal.Add(fuel)
        Next

        Return rVal

    End Function

    ''' <summary>
    ''' Fuels for which there is use data for an enduse
    ''' </summary>
    Public Function FuelsForAnEndUse(endUse As EnergyCalcComm.EndUses) As List(Of EnergyUtil.FuelType)

        Dim rVal As New List(Of EnergyUtil.FuelType)

        If _BtusByEndUseByFuelByMonth.ContainsKey(endUse) Then
            For Each fuel In _BtusByEndUseByFuelByMonth(endUse).Keys
                rVal.Add(fuel)
            Next
        End If

        Return rVal

    End Function

    Public Function AnnualEnergyCost() As Single
        Return _AnnualCostByFuelType.Sum
    End Function

    Public Function AnnualEnergyCost(fuel As EnergyUtil.FuelType) As Single

        If _AnnualCostByFuelType.ContainsKey(fuel) Then
            Return _AnnualCostByFuelType(fuel)
        End If

        Return 0!

    End Function

    Public Function AnnualEnergyCost(endUse As EnergyCalcComm.EndUses) As Single
        ' For Service_Fees this gives twelve months of all fuels' fees.
        Return MonthlyEnergyCost(endUse).Sum
    End Function

    Public Function AnnualEnergyCost(endUse As EnergyCalcComm.EndUses, fuel As EnergyUtil.FuelType) As Single
        Return MonthlyEnergyCost(endUse, fuel).Sum
    End Function

    Public Function MonthlyEnergyCost() As MonthArray

        Dim rVal As New MonthArray(True)

        For Each fuel In _BtusByFuelByMonth.Keys
            For mo As Integer = 1 To 12
                ' Adds the fee for all 12 months, even months without use, so the total can exceed
                ' AnnualEnergyCost(), which skips fees in zero-use months.
                rVal(mo) += (_BtusByFuelByMonth(fuel)(mo) * _FuelPricesByFuelByMonth(fuel)(mo)) + _MonthlyServiceFeesByFuel(fuel)
            Next
        Next

        Return rVal

    End Function

    Public Function MonthlyEnergyCost(fuel As EnergyUtil.FuelType) As MonthArray

        Dim rVal As New MonthArray(True)

        If _BtusByFuelByMonth.ContainsKey(fuel) Then
            For mo As Integer = 1 To 12
                rVal(mo) = (_BtusByFuelByMonth(fuel)(mo) * _FuelPricesByFuelByMonth(fuel)(mo)) + _MonthlyServiceFeesByFuel(fuel)
            Next
        End If

        Return rVal

    End Function

    Public Function MonthlyEnergyCost(endUse As EnergyCalcComm.EndUses) As MonthArray

        Dim rVal As New MonthArray(True)

        ' Service_Fees always passes this test, because EndUsesPresent appends it.
        If EndUsesPresent.Contains(endUse) Then
            For mo As Integer = 1 To 12
                If endUse <> EnergyCalcComm.EndUses.Service_Fees Then
                    For Each fuel In _BtusByEndUseByFuelByMonth(endUse).Keys
                        rVal(mo) += _BtusByEndUseByFuelByMonth(endUse)(fuel)(mo) * _FuelPricesByFuelByMonth(fuel)(mo)
                    Next
                Else
                    ' The fee row carries the combined fees of every priced fuel.
                    rVal(mo) = _MonthlyServiceFeesByFuel.Sum
                End If
            Next
        End If

        Return rVal

    End Function

    Public Function MonthlyEnergyCost(endUse As EnergyCalcComm.EndUses, fuel As EnergyUtil.FuelType) As MonthArray

        Dim rVal As New MonthArray(True)

        If EndUsesPresent.Contains(endUse) Then
            For mo As Integer = 1 To 12
                If endUse <> EnergyCalcComm.EndUses.Service_Fees Then
                    If _BtusByEndUseByFuelByMonth(endUse).ContainsKey(fuel) Then
                        ' Only usage cost is counted here, because fees are reported under
                        ' Service_Fees.
                        rVal(mo) = _BtusByEndUseByFuelByMonth(endUse)(fuel)(mo) * _FuelPricesByFuelByMonth(fuel)(mo)
                    End If
                Else
                    rVal(mo) = _MonthlyServiceFeesByFuel(fuel)
                End If
            Next
        End If

        Return rVal

    End Function

    Public Function PV(life As Integer) As Single

        ' Sums, for each fuel, PresentValueCalc's present value of that fuel's annual cost over
        ' the given life.
        Dim pvHelper As New PresentValueCalc(EnergyUtil.EnergyLibrary, 0)

        Dim rVal As Single = 0

        For Each fuel In _AnnualCostByFuelType.Keys
            rVal += pvHelper.FuelCost(fuel, _AnnualCostByFuelType(fuel), life)
        Next

        Return rVal

    End Function

    Public Function PVallLives() As Single()

        ' Size 51 so each index equals the life in years from 1 to 50; index 0 is zero.
        Dim rVal(50) As Single

        For yr As Integer = 1 To 50
            rVal(yr) = PV(yr)
        Next

        rVal(0) = 0

        Return rVal

    End Function

    Public Enum FuelUsageUnit
        MMBtu
        PurchasedUnits
        BtuPerHour
    End Enum

    ''' <summary>
    ''' BtuPerHour divides by the hours of month mo, which only the monthly queries pass. For
    ''' example, 7,440,000 Btu in a 744-hour month gives 10,000 Btu/h, or 7.44 in MMBtu.
    ''' </summary>
    Private Function BtusToUnit(btus As Single, unit As FuelUsageUnit, fuel As EnergyUtil.FuelType, Optional mo As Integer = 0) As Single

        Select Case unit
            Case FuelUsageUnit.BtuPerHour
                Return btus / MonthArray.HoursInMonth(mo)
            Case FuelUsageUnit.MMBtu
                Return btus / 1000000
            Case FuelUsageUnit.PurchasedUnits
                Dim fuelData As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(fuel)
                Return btus / fuelData.BtuPerUnit
            Case Else
                Return 0
        End Select

    End Function

    Public Function AnnualFuelUse(fuel As EnergyUtil.FuelType, Optional units As FuelUsageUnit = FuelUsageUnit.MMBtu) As Single

        If _BtusByFuelByMonth.ContainsKey(fuel) Then
            Dim fuelUseBtus As Single = 0
            For mo As Integer = 1 To 12
                fuelUseBtus += _BtusByFuelByMonth(fuel)(mo)
            Next
            ' Called without a month, so the BtuPerHour unit here uses HoursInMonth(0).
            Return BtusToUnit(fuelUseBtus, units, fuel)
        End If

        Return 0

    End Function

    Public Function AnnualFuelUse(endUse As EnergyCalcComm.EndUses, fuel As EnergyUtil.FuelType, units As FuelUsageUnit) As Single

        If _BtusByEndUseByFuelByMonth.ContainsKey(endUse) AndAlso _BtusByEndUseByFuelByMonth(endUse).ContainsKey(fuel) Then
            Dim fuelUseBtus As Single = 0
            For mo As Integer = 1 To 12
                fuelUseBtus += _BtusByEndUseByFuelByMonth(endUse)(fuel)(mo)
            Next
            Return BtusToUnit(fuelUseBtus, units, fuel)
        End If

        Return 0

    End Function

    Public Function AnnualSiteFuelUseMMBtu(endUse As EnergyCalcComm.EndUses) As Single

        Dim rVal As Single = 0

        ' Fuels this end use does not burn return 0 from AnnualFuelUse, so looping over every fuel
        ' is harmless.
        For Each fuel In FuelsPresent()
            rVal += AnnualFuelUse(endUse, fuel, FuelUsageUnit.MMBtu)
        Next

        Return rVal

    End Function

    Public Function AnnualSiteFuelUseMMBtu() As Single

        Dim rVal As Single = 0

        ' Loops over every EndUses value; values missing from the results add 0.
        For Each endUse In [Enum].GetValues(GetType(EnergyCalcComm.EndUses))
            rVal += AnnualSiteFuelUseMMBtu(endUse)
        Next

        Return rVal

    End Function

    Public Function AnnualFuelUseDictionary(endUse As EnergyCalcComm.EndUses, Optional sparse As Boolean = False) As SingleDictionary(Of EnergyUtil.FuelType)

        Dim rVal As New SingleDictionary(Of EnergyUtil.FuelType)(sparse)

        ' Only the fuels this end use actually burns get entries.
        For Each fuel In FuelsForAnEndUse(endUse)
            rVal(fuel) = AnnualFuelUse(endUse, fuel, FuelUsageUnit.MMBtu)
        Next

        Return rVal

    End Function

    Public Function AnnualFuelUseDictionary(Optional sparse As Boolean = False) As SingleDictionary(Of EnergyUtil.FuelType)

        Dim rVal As New SingleDictionary(Of EnergyUtil.FuelType)(sparse)

        For Each fuel In FuelsPresent()
            rVal(fuel) = AnnualFuelUse(fuel, FuelUsageUnit.MMBtu)
        Next

        Return rVal

    End Function

    Public Function MonthlyFuelUse(fuel As EnergyUtil.FuelType, units As FuelUsageUnit) As MonthArray

        Dim rVal As New MonthArray(True)

        If _BtusByFuelByMonth.ContainsKey(fuel) Then
            For mo As Integer = 1 To 12
                rVal(mo) = BtusToUnit(_BtusByFuelByMonth(fuel)(mo), units, fuel, mo)
            Next
        End If

        Return rVal

    End Function

    Public Function MonthlyFuelUse(endUse As EnergyCalcComm.EndUses, fuel As EnergyUtil.FuelType, units As FuelUsageUnit) As MonthArray

        Dim rVal As New MonthArray(True)

        If _BtusByEndUseByFuelByMonth.ContainsKey(endUse) AndAlso _BtusByEndUseByFuelByMonth(endUse).ContainsKey(fuel) Then
            For mo As Integer = 1 To 12
                rVal(mo) = BtusToUnit(_BtusByEndUseByFuelByMonth(endUse)(fuel)(mo), units, fuel, mo)
            Next
        End If

        Return rVal

    End Function

    Public Function ElectricPeakDemandKWbyMonth() As MonthArray
        ' Returns the stored array itself, so callers who change it change the results; it is
        ' Nothing before Calculate.
        Return _ElectricPeakDemandKWbyMonth
    End Function

    Public Function CO2lbs() As Single

        Dim rVal As Single = 0

        For Each fuel In FuelsPresent()
            If fuel = EnergyUtil.FuelType.Electric Then
                'Special case for electric - have to use utility data
                Dim prices As FuelPrices = _FuelPrices
                ' Uses the first electric entry in the prices saved by Calculate to find the
                ' utility's CO2 factor.
                Dim earliestElectric As FuelPriceEntry = prices.Find(Function(x) x.FuelType = EnergyUtil.FuelType.Electric)
                ' Falls back to 2.8 pounds per purchased unit when there is no electric entry or
                ' its utility CO2 value is null.
                Dim electricCO2perKWcoal As Single = CSng(If(earliestElectric IsNot Nothing, EnergyUtil.ChgNull(earliestElectric.Utility.CO2, 2.8), 2.8))
                rVal += AnnualFuelUse(fuel, FuelUsageUnit.PurchasedUnits) * electricCO2perKWcoal
            Else
                Dim fuelData As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(fuel)
                ' Non-electric fuels use each fuel's fixed pounds of CO2 per MMBtu.
                rVal += AnnualFuelUse(fuel, FuelUsageUnit.MMBtu) * fuelData.CO2perMMBtu
            End If
        Next

        Return rVal

    End Function

End Class

''' <summary>
''' Two-level dictionary: an outer key, such as end use, maps to an inner dictionary keyed by a
''' second key, such as fuel, of monthly typical-week arrays.
''' </summary>
<Serializable()>
Public Class Dictionary2KeyOfMonthArrayOfTypicalWeek(Of K1type, K2type)
    Inherits Dictionary(Of K1type, DictionaryOfMonthArrayOfTypicalWeek(Of K2type))

    ''' <summary>
    ''' Dictionary deserializes through this constructor, so the Serializable subclass must pass it
    ''' through to the base.
    ''' </summary>
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The empty dictionary returned for a missing key is not stored, so anything added to it is
    ''' lost.
    ''' </summary>
    Public Function SafeGet(theKey As K1type) As DictionaryOfMonthArrayOfTypicalWeek(Of K2type)

        If Me.ContainsKey(theKey) Then
            Return Me(theKey)
        End If

        Return New DictionaryOfMonthArrayOfTypicalWeek(Of K2type)

    End Function

    ''' <summary>
    ''' Creates missing outer entries, then lets the inner AddDictionary combine the values for each
    ''' second key. Returns Me so calls can be chained.
    ''' </summary>
    Public Function AddDictionary(other As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of K1type, K2type)) As Dictionary2KeyOfMonthArrayOfTypicalWeek(Of K1type, K2type)

        'Add any data from Other
        For Each key In other.Keys
            If Not Me.ContainsKey(key) Then
                Me(key) = New DictionaryOfMonthArrayOfTypicalWeek(Of K2type)
            End If
            Me(key).AddDictionary(other(key))
        Next

        Return Me

    End Function

    ''' <summary>
    ''' Merges every inner dictionary into one keyed by the second key, for example fuel totals
    ''' across all end uses.
    ''' </summary>
    Public Function TotalAcrossKey1() As DictionaryOfMonthArrayOfTypicalWeek(Of K2type)

        Dim rVal As New DictionaryOfMonthArrayOfTypicalWeek(Of K2type)

        For Each key In Me.Keys
            rVal.AddDictionary(Me(key))
        Next

        Return rVal

    End Function

    Public ReadOnly Property Debug() As String
        Get
            Dim sb As New System.Text.StringBuilder

            For Each key1 In Keys
                sb.Append(key1.ToString + vbCrLf)
                sb.Append(Me(key1).Debug)
            Next

            Return sb.ToString
        End Get
    End Property

    Public ReadOnly Property DebugShort() As String
        Get
            Dim sb As New System.Text.StringBuilder

            For Each key1 In Keys
                sb.Append(key1.ToString + vbCrLf)
                sb.Append(Me(key1).DebugShort)
            Next

            Return sb.ToString
        End Get
    End Property

    Public ReadOnly Property DebugSuperShort() As String
        Get
            Dim sb As New System.Text.StringBuilder

            For Each key1 In Keys
                sb.Append(key1.ToString + vbCrLf)
                For Each key2 In Me(key1).Keys
                    ' Prints each inner entry's yearly average hourly value with one decimal.
                    sb.AppendFormat("   {0}: {1:#,##0.0}" + vbCrLf, key2, Me(key1)(key2).AverageToMonthArray.AverageHourly)
                Next
            Next

            Return sb.ToString
        End Get
    End Property

End Class
