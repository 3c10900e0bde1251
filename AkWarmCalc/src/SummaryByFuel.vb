Imports AkWarmEnergyLibrary
Imports AkWarmCalc.EnergyUtil

''' <summary>
''' Holds eleven per-fuel quantities as public fields, which FuelUseDescription and
''' TotalEquivalentEnergyUse read as MMBtu. The three copy methods each map every field to one
''' FuelType key, so adding a fuel means changing all three.
''' </summary>
<Serializable()> Public Class SummaryByFuel

    Public Sub New()

    End Sub

#Region "Data - as Fields"
    Public Electric As Single = 0
    Public Gas As Single = 0
    Public Propane As Single = 0
    Public Oil1 As Single = 0
    Public Oil2 As Single = 0
    Public Birch As Single = 0
    Public Spruce As Single = 0
    Public WoodPellets As Single = 0
    Public Coal As Single = 0
    Public SteamDistrict As Single = 0
    Public HWdistrict As Single = 0
#End Region

#Region "Data - Copy Methods"
    ''' <summary>
    ''' Reads all eleven keys through the indexer, so a sparse dictionary missing any of them throws
    ''' KeyNotFoundException; other keys are ignored.
    ''' </summary>
    Public Sub LoadFromDictionary(ByVal d As SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType))
        Electric = d(FuelType.Electric)
        Gas = d(FuelType.Natural_Gas)
        Propane = d(FuelType.Propane)
        Oil1 = d(FuelType.Oil_No_1)
        Oil2 = d(FuelType.Oil_No_2)
        Birch = d(FuelType.Birch)
        Spruce = d(FuelType.Spruce)
        WoodPellets = d(FuelType.Wood_Pellets)
        Coal = d(FuelType.Coal)
        SteamDistrict = d(FuelType.Steam_District)
        HWdistrict = d(FuelType.HW_District)
    End Sub

    ''' <summary>
    ''' The dictionary starts dense at zero, so any FuelType value outside these eleven is present
    ''' with 0.
    ''' </summary>
    Public Function GetSingleDictionary() As SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType)
        Dim d As New SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType)
        d(FuelType.Electric) = Electric
        d(FuelType.Natural_Gas) = Gas
        d(FuelType.Propane) = Propane
        d(FuelType.Oil_No_1) = Oil1
        d(FuelType.Oil_No_2) = Oil2
        d(FuelType.Birch) = Birch
        d(FuelType.Spruce) = Spruce
        d(FuelType.Wood_Pellets) = WoodPellets
        d(FuelType.Coal) = Coal
        d(FuelType.Steam_District) = SteamDistrict
        d(FuelType.HW_District) = HWdistrict
        Return d
    End Function

    ''' <summary>
    ''' LoadFromFunction calls it once per fuel, in the order below.
    ''' </summary>
    Public Delegate Function GetEndUseData(ByVal fuel As FuelType) As Single

    Public Sub LoadFromFunction(ByVal func As GetEndUseData)
        Electric = func(FuelType.Electric)
        Gas = func(FuelType.Natural_Gas)
        Propane = func(FuelType.Propane)
        Oil1 = func(FuelType.Oil_No_1)
        Oil2 = func(FuelType.Oil_No_2)
        Birch = func(FuelType.Birch)
        Spruce = func(FuelType.Spruce)
        WoodPellets = func(FuelType.Wood_Pellets)
        Coal = func(FuelType.Coal)
        SteamDistrict = func(FuelType.Steam_District)
        HWdistrict = func(FuelType.HW_District)
    End Sub

    ''' <summary>
    ''' Walks the fuels in enum order, skips zero amounts, and converts MMBtu to each fuel's own
    ''' unit. For example, 0.5 with a BtuPerUnit of 100,000 gives 0.5 × 1,000,000 / 100,000 = 5
    ''' units, formatted to UnitsDecDigits with digit grouping. Returns an empty string when every
    ''' amount is 0.
    ''' </summary>
    Public Function FuelUseDescription() As String
        Dim sb As New Text.StringBuilder()
        Dim d As SingleDictionary(Of AkWarmCalc.EnergyUtil.FuelType) = Me.GetSingleDictionary
        For Each ft As AkWarmCalc.EnergyUtil.FuelType In d.KeyArray
            If d(ft) <> 0 Then
                Dim fd As EnergyUtil.FuelDataStruct = EnergyUtil.FuelData(ft)

                ' A nonzero length counts as True, so the separator goes before every item except
                ' the first.
                If sb.Length Then sb.Append(", ")
                sb.AppendFormat("{0} {1} of {2}", _
                FormatNumber(d(ft) * 1000000.0 / fd.BtuPerUnit, fd.UnitsDecDigits, , , TriState.True), _
                fd.Unit, fd.Name)
            End If
        Next

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Category 1 fuels count in full and all others at 0.4, then MMBtu is converted to kWh by ×
    ''' 1,000,000 / 3412. So 2.0 of a category 1 fuel gives about 586.2 kWh, while 2.0 of any other
    ''' gives 0.8 × 1,000,000 / 3412 ≈ 234.5 kWh.
    ''' </summary>
    Public Function TotalEquivalentEnergyUse() As Single
        'to achieve energy equivalence between site electricity
        'and natural gas (high-Btu), electricity must be counted 
        'as its energy equivalent in natural gas.  Other fuels
        'are counted as their pure energy equivalence in mmBtu..
        Dim Total As Single = 0.0

        For Each ft As KeyValuePair(Of FuelType, Single) In Me.GetSingleDictionary
            Select Case EnergyUtil.FuelData(ft.Key).Category
                Case 1 'high Btu  -- count 100% of  
                    Total += ft.Value
                Case Else
                    Total += ft.Value * 0.4
            End Select
        Next

        'return as kWh
        Return Total * 1000000 / 3412.0
    End Function

#End Region

End Class
