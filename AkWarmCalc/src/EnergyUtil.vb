Imports Ahfc.Lib.CheckDigit
Imports AkWarmCalc.HomeInputs
Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities

Public Class EnergyUtil
#Region "Constants"
    Public Const R_LOG As Single = 1.25
    Public Const R_SHEETROCK As Single = 0.9
    Public Const R_FRAME As Single = 1.25
    Public Const R_PLYWOOD As Single = 1.25
    Public Const R_SIDING As Single = 0.7
    Public Const R_CARPET_AND_PAD As Single = 1.23
    Public Const R_SHINGLES As Single = 0.44
    Public Const R_ROLL_ROOFING As Single = 0.15
    Public Const GARAGE_BLANKET_R As Single = 3.5
    Public Const STORM_DOOR_R As Single = 1.25
    Public Const R_FIBERGLASS As Single = 3.14

    Public Const R_SLAB As Double = 0.3
    Public Const TJI_THICKNESS As Double = 0.4
    Public Const LOG_THICK_TO_DIA_RATIO As Single = 0.9

    Public Const WALL_SHEETROCK_THICK As Single = 0.5
    Public Const WALL_PLYWOOD_THICK As Single = 0.5

    Public Const HEADER_THICK As Single = 3.0
    Public Const HEADER_FRAC As Single = 0.03

    Public Const ASSUMED_WIND As Single = 15

    Private Const SHGC_SC_RATIO As Single = 0.87F
    Private Const OFF_NORMAL As Single = 0.99F
    Private Const COVERING_MOD As Single = 0.75F
    Private Const FRAME_FRAC As Single = 0.219F
    Private Const FRAME_SHGC As Single = 0.058F
    ''' <summary>
    ''' Must equal 1 - FRAME_FRAC, so that glass and frame shares sum to the whole window.
    ''' </summary>
    Private Const GLASS_FRAC As Single = 0.781F
    Private Const GLASS_SC_MULT As Single = 0.50450647F
    Private Const WTD_FRAME_SHGC As Single = 0.012701999F

#End Region

#Region "Mod Variables"

    Private Shared mEnergyLib As EnergyLibrary
    Private mAshraeTbl(3, 1) As Single
    Private Shared mAssumptionSet As EnergyCalcAssumptionSet = EnergyCalcAssumptionSet.OriginalAkWarm
    ''' <summary>
    ''' Shared by all calculations in the process; changing it changes every later SHGC result.
    ''' </summary>
    Public Shared Property AssumptionSet() As EnergyCalcAssumptionSet
        Get
            Return mAssumptionSet
        End Get
        Set(value As EnergyCalcAssumptionSet)
            mAssumptionSet = value
        End Set
    End Property

    Private Shared mSolarAbsorptance As Single = 0.4
    Public Shared Property SolarAbsorptance() As Single
        Get
            Return mSolarAbsorptance
        End Get
        Set(value As Single)
            mSolarAbsorptance = value
        End Set
    End Property

    'TJI joists are an engineered wood product with a web (separating usually 2X4s) thinner than
    '2X4s.  To be conservative, we assume the web is just a 2X4, which has an R-value of 1.25 (see
    '2X4 wall in the library), and that the R of the webbing is about 1/3 of that of the overall
    'joist, which is about 0.4 inches thick.
    Public Shared StillAirFilmR As New SingleDictionary(Of FlowDir)(New FlowDir() {FlowDir.Horizontal, FlowDir.Up, FlowDir.Down, FlowDir.Up45, FlowDir.Down45},
                                                                            New Single() {0.68, 0.61, 0.92, 0.62, 0.76})

    'Mult of unshaded heat loss Value
    'Source:  1991 ASHRAE Fundamentals, p. 26.9, table 22
    Public Shared ExternalShadeMult As New SingleDictionary(Of Sh_Window.ExternalShading)(New Sh_Window.ExternalShading() {Sh_Window.ExternalShading.Little, Sh_Window.ExternalShading.Moderate, Sh_Window.ExternalShading.Heavy},
                                                                  New Single() {0.9, 0.7, 0.5})


    ''' <summary>
    ''' Multiplies the insulation R; very damaged insulation keeps 67% of its value.
    ''' </summary>
    Public Shared InsulQualityMult As New SingleDictionary(Of InsulationQuality)(New InsulationQuality() {InsulationQuality.OK, InsulationQuality.Damaged, InsulationQuality.Very_Damaged},
                                                                                    New Single() {1.0, 0.95, 0.67})

#End Region


    ''' <summary>
    ''' Must be called before any lookup; every calculation in the process shares this one
    ''' library.
    ''' </summary>
    Public Shared Sub SetEnergyLibrary(ELib As EnergyLibrary)
        mEnergyLib = ELib
    End Sub

    Public Shared Function EnergyLibrary() As EnergyLibrary
        Return mEnergyLib
    End Function

    Public Shared Function EnergyLibraryVersion() As Date
        If EnergyLibrary() IsNot Nothing Then
            Return (New LibraryUtil.EnergyLibraryInfo(EnergyLibrary.FileName)).LibDate
        Else
            ' With no library set, the date is the minimum Date, so UsingNewestLibrary is
            ' false.
            Return New Date(0)
        End If
    End Function

    Public Shared Function UsingNewestLibrary() As Boolean
        Return Date.Compare(LibraryUtil.NewestEnergyLibrary.LibDate, EnergyLibraryVersion()) = 0
    End Function
    Public Shared Function GetUtilitiesInCity(CityID As Integer) As List(Of Utility)
        Dim utilities = EnergyLibrary.GetEnergyLibraryObjectAll(Of Utility)()
        Dim cityUtilityLinks = EnergyLibrary.GetEnergyLibraryObjectAll(Of CityUtilityLink)()

        ' Each utility linked to the city is kept once per link, so duplicate links repeat it.
        Dim linkedUtilities As IEnumerable(Of Utility) = (From x In utilities, y In cityUtilityLinks Where x.ID = y.UtilityId And y.CityId = CityID Select x)

        Dim gatheredUtilities = New List(Of Utility)(linkedUtilities)
        Try
            ' The self-generated electric utility is added for every city. If it cannot be
            ' loaded, a message box is shown and only the city's own utilities are returned.
            gatheredUtilities.Add(EnergyLibrary.GetEnergyLibraryObject(Of Utility)(SelfGeneratedElectricUtilityID))
        Catch ex As Exception
            MsgBox("Failed to add a self-generated electric utility option.")
        End Try

        Return gatheredUtilities
    End Function

    Public Shared Function LibraryHasLightingObjects() As Boolean
        ' Any failure, including no library set, is reported as having no lighting objects.
        Try
            If mEnergyLib.GetEnergyLibraryObjectAll(Of Lamp)().Count = 0 Then Return False
            If mEnergyLib.GetEnergyLibraryObjectAll(Of LightFixture)().Count = 0 Then Return False

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Shared mLocation As IHasLocation
    Public Shared Property Location As IHasLocation
        Get
            Return mLocation
        End Get
        Set(value As IHasLocation)
            mLocation = value
        End Set
    End Property

    Public Shared Function NullAndZeroToMissing(val As Single?) As Single
        ' Zero counts as missing, so a true zero price is also reported as -99.
        If Val Is Nothing OrElse val.Value = 0 Then Return -99

        Return val.Value
    End Function

    Public Shared Function ChgNull(val, chgVal)
        If val Is Nothing Then Return chgVal
        Return val
    End Function

    Public Shared Function MovingAirFilmR(Optional AirSpeed As Single = ASSUMED_WIND) As Single
        ' At 15 mph: 1 / (1.5 + 5.28 - 0.835) = 0.168; at 0 mph: 0.667. The quadratic peaks
        ' near 47 mph, and its denominator reaches zero near 99 mph, so inputs must stay well
        ' below that.
        Return (1 / (1.5F + 0.352F * AirSpeed - 0.00371F * AirSpeed * AirSpeed))
    End Function

    Public Shared Function AirGapR(Thick As Single, FlowDirection As FlowDir) As Single
        Dim AirThickTbl(3, 1) As Single
        Dim R, RG As Single

        If Thick <= 0 Then
            AirGapR = 0
        Else
            AirThickTbl(0, 0) = 0.5
            AirThickTbl(1, 0) = 0.75
            AirThickTbl(2, 0) = 1.5
            AirThickTbl(3, 0) = GARAGE_BLANKET_R

            'Ratio of true R_gap to 0.746*TableR_gap
            'Source:  1985 ASHRAE Fundamentals p. 21.4
            Select Case FlowDirection
                Case FlowDir.Horizontal
                    AirThickTbl(0, 1) = 0.91
                    AirThickTbl(1, 1) = 1.01
                    AirThickTbl(2, 1) = 1.02
                    AirThickTbl(3, 1) = 1.01

                Case FlowDir.Up
                    AirThickTbl(0, 1) = 0.84
                    AirThickTbl(1, 1) = 0.87
                    AirThickTbl(2, 1) = 0.89
                    AirThickTbl(3, 1) = 0.93

                Case FlowDir.Down
                    AirThickTbl(0, 1) = 0.92
                    AirThickTbl(1, 1) = 1.02
                    AirThickTbl(2, 1) = 1.15
                    AirThickTbl(3, 1) = 1.24

                Case FlowDir.Up45
                    AirThickTbl(0, 1) = 0.9
                    AirThickTbl(1, 1) = 0.94
                    AirThickTbl(2, 1) = 0.94
                    AirThickTbl(3, 1) = 0.96

                Case FlowDir.Down45
                    AirThickTbl(0, 1) = 0.92
                    AirThickTbl(1, 1) = 1.02
                    AirThickTbl(2, 1) = 1.09
                    AirThickTbl(3, 1) = 1.08
            End Select

            'Convective heat transfer from one air surface to another (blankets btw will be handled in WallShellRSI).
            If Thick >= AirThickTbl(0, 0) Then
                ' Gaps thicker than the last row (3.5 in) get the last row's value unchanged.
                AirGapR = CType(Interpolate(Thick, AirThickTbl), Single)
            Else
                ' Below the smallest tabulated gap, the first-row R is split into a gap part
                ' plus a fixed 0.746. Only the gap part scales with 1/Thick, so the result
                ' meets the table exactly at 0.5 in and falls toward 0 as Thick goes to 0.
                RG = AirThickTbl(0, 0) * (1 / AirThickTbl(0, 1) - 0.746F)
                ' Horizontal at 0.25 in: RG = 0.5 * (1/0.91 - 0.746) = 0.1764, so R = 0.1764 /
                ' 0.25 + 0.746 = 1.452, giving an air-gap R of 0.689.
                R = RG / Thick + 0.746F
                AirGapR = 1 / R
            End If
        End If
    End Function

    'In Microsoft excel, interpolates the value of Y from a value X.
    'TheTable must be sorted ascending by Value.
    Public Shared Function Interpolate(TheValue As Single, TheTable As Single(,))
        Dim Val As Single
        Dim i As Integer

        ' Values below the first row return the first Y, values above the last row return the
        ' last Y, and values in between are linear. Column 0 must ascend. The result is
        ' untyped, so callers convert it.
        If TheValue <= TheTable(0, 0) Then
            Interpolate = TheTable(0, 1)
        Else
            For i = 1 To UBound(TheTable)
                If TheValue <= TheTable(i, 0) Then
                    Val = (TheValue - TheTable(i - 1, 0)) / (TheTable(i, 0) - TheTable(i - 1, 0))
                    Interpolate = TheTable(i - 1, 1) + Val * (TheTable(i, 1) - TheTable(i - 1, 1))
                    Return Interpolate 'we found the value
                End If
            Next

            'If we reached the end of the table, return the last value.
            Interpolate = TheTable(UBound(TheTable), 1)
        End If
    End Function

    Public Shared Function InsulationR(InsulID As Int16, InsulThick As Single) As Single
        If InsulID = -99 Or InsulID = -9 Then
            ' -99 and -9 mean no insulation, so the cavity is treated as an air gap of that
            ' thickness. The 0 passed here is FlowDir.Horizontal.
            InsulationR = AirGapR(InsulThick, 0) 'horizontal...doesn't matter
        Else
            InsulationR = mEnergyLib.GetEnergyLibraryObject(Of Insulation)(InsulID).RvalueAtThickness(InsulThick)
        End If
    End Function

    Public Shared Function InsulRvaluePerInch(insulID As Int16) As Single
        Return mEnergyLib.GetEnergyLibraryObject(Of Insulation)(insulID).RvaluePerInch
    End Function

    Public Shared Function OpaqueSHGC(RValue As Single, Wind As Single) As Single
        'Taken from:  ASHRAE 1977 and 1985 Fundamentals books (not 1993!)
        '"it is assumed that half the solar radiation absorbed by the wall is
        'transfered to the outdoor air by convection and re-radiation, and the
        'remaining half is transfered to the room by conduction through the wall"
        '           -- ASHRAE 1977 p. 24.20, Section "Wall with Greater Heat Storing Capacity"
        Dim tempSolarAbsorptance As Single
        ' Under OriginalAkWarm the settable SolarAbsorptance (default 0.4) is used; under any
        ' other set the absorptance is fixed at 0.75.
        tempSolarAbsorptance = CType(IIf(AssumptionSet = EnergyCalcAssumptionSet.OriginalAkWarm, SolarAbsorptance, 0.75), Single)


        Dim RMWind As Single = MovingAirFilmR(Wind)
        Dim RMAssume As Single = MovingAirFilmR(ASSUMED_WIND)
        ' RValue is taken to include the film at ASSUMED_WIND. That film is swapped for the
        ' site-wind film, and the share reaching indoors is the outer film over the total.
        ' With RValue 10 and wind 15 this gives 0.4 * 0.1682 / 10 = 0.0067.
        Return tempSolarAbsorptance * RMWind / (RValue - RMAssume + RMWind)
    End Function

    Public Shared Function OtherAboveWallR(WallID As Int16) As Single
        Return mEnergyLib.GetEnergyLibraryObject(Of OtherAboveWall)(WallID).RValue
    End Function

    Public Shared Function MasonryR(MasonryID As Int16) As Single
        Return mEnergyLib.GetEnergyLibraryObject(Of Masonry)(MasonryID).RValue
    End Function

    Public Shared Function BattThickness(InsulID As Short) As Single
        Return mEnergyLib.GetEnergyLibraryObject(Of Insulation)(InsulID).BattThickness
    End Function

    Public Shared Function DoorR(DoorID As Int16) As Single
        Try
            Return 1 / mEnergyLib.GetEnergyLibraryObject(Of Door)(DoorID).UValue
        Catch ex As Exception
            ' Any lookup failure gives R 0, which is used for no door.
            Return 0 'put in door
        End Try
    End Function

    'Value for x in ISU double-glazing
    'Source:  1981 ASHRAE Fundamentals, p. 30.14
    'Source:  1985 ASHRAE Fundamentals, p. 26.17
    'Source:  Page Shading on Sh_Window Sheet
    'SHGC_i = (SCADD * (SHGC_init - WTD_FRAME_SHGC)/(GLASS_SC_MULT * SHGC_SC_RATIO) + WTD_FRAME_SHGC
    Public Shared Function WindowSHGCfromGlassID(GlassID As Int16) As Single
        Try
            Return WindowSHGCfromGlassSC(mEnergyLib.GetEnergyLibraryObject(Of WindowGlass)(GlassID).ShadeCoeff)
        Catch ex As Exception
            ' Any lookup failure gives SHGC 0.
            Return 0
        End Try
    End Function

    Public Shared Function WindowSHGCfromGlassSC(sc As Single)
        ' WTD_FRAME_SHGC equals FRAME_FRAC * FRAME_SHGC (0.219 * 0.058 = 0.012702), so only
        ' the glass share scales with sc. With sc 1 this gives 0.5045 + 0.0127 = 0.5172.
        Return sc * GLASS_SC_MULT + WTD_FRAME_SHGC
    End Function

    'We use the shade coeff additions (SCADD), from the ASHRAE 1981 book window table (p 30.14), but
    'We need to convert SHGC = 0.87 X shade coeff, because old windows didn't have low-e coatings
    'and therefore do not reflect heat as well.
    'Window already has SHGC falsely doubled (87% too high) to eliminate the need to double the
    'solar gains for the existing home, so this multiplying and subtracting of the frame
    'components still works.
    'This constant was all derived from the 2004 window sheet (column AB, row 67) and source AKWAP
    '78.86% = (sheet2!C88 +20% - SHGC_frame*SC_frame) / (SHGC_glass * SC_glass)
    'Worst case...should double this 78.86% to be twice as conservative
    '156.6% = 78.86%*2 -20% + SHGC_frame*SC_frame
    '156.6% = 78.86%*2 -20% + 5.8% * 1.06
    'This number was then adjusted to 1.5 based on a few test cases but closer inspection
    'is probably warranted.  Good test case was WindowShading.  There is a spreadsheet called
    'WindowShading.xls in the MyDocuments\EnergyTest directory that shows this.
    'Left of SCADD because it was used to modify SHGC that was BEFORE COVERING MOD or GLASS LAYER REMOVAL,
    'whereas we are going just after the original AkWarm SHGC at this point
    'SHGC_i = SCADD * (SHGC_init-frame) / (glass * 0.87) + frame
    Public Shared Function ModifiedSHGC(SHGCinit As Single, SCadd As Single) As Single
        ' Undoes WindowSHGCfromGlassSC to recover the shade coefficient, scales it by SCadd
        ' and by 0.87, then converts back. With SHGCinit 0.5172 (sc 1) and SCadd 1, the new sc
        ' is 0.87, giving 0.87 * 0.5045 + 0.0127 = 0.4516.
        Return WindowSHGCfromGlassSC((SHGCinit - WTD_FRAME_SHGC) / GLASS_SC_MULT * SCadd * SHGC_SC_RATIO)
    End Function
    Public Shared Function ModifyWindowSHGCforCovering(WindowSHGC As Single) As Single
        '59 = 67*0.75 + 0.2*0.25
        Return (WindowSHGC - WTD_FRAME_SHGC) * COVERING_MOD + WTD_FRAME_SHGC
    End Function
    Public Shared Function WindowSHGCfromModifiedSHGC(modifiedSHGC As Single) As Single
        ' Exact inverse of ModifyWindowSHGCforCovering. That function returns 0.75 * W + 0.25
        ' * frame, so W = (m - 0.25 * frame) / 0.75. Change both together or round trips
        ' drift.
        Return (modifiedSHGC - WTD_FRAME_SHGC * (1 - COVERING_MOD)) / COVERING_MOD
    End Function


    Public Shared Function GlazingLayers(GlassID As Short) As Integer
        Try
            Return mEnergyLib.GetEnergyLibraryObject(Of WindowGlass)(glassID).Layers
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Calculates the U-value of a window given frame, glass, gas between the
    'glass layers, and gap between the layers
    Public Shared Function WindowComboUvalue(FrameID As Short, IsSkylight As Boolean, GlassID As Short, Gas As Sh_Window.GasType, Gap As Sh_Window.GasGap) As Single
        Dim GasTemp As Sh_Window.GasType
        Dim GapTemp As Sh_Window.GasGap

        ' Single glazing is forced to Air with a quarter-inch gap, so the lookup matches the
        ' library row whatever gas and gap the caller passed. A failed glass lookup reports 0
        ' layers and so returns 0.
        If GlazingLayers(GlassID) = 1 Then
            'Not double glazing, put in default
            GasTemp = Sh_Window.GasType.Air
            GapTemp = Sh_Window.GasGap.Quarter_Inch
        ElseIf GlazingLayers(GlassID) = 0 Then
            Return 0  'no window
        Else
            'Double-glazing
            GasTemp = Gas
            GapTemp = Gap
        End If

        ' If no combination matches all five keys, Find returns Nothing and this line throws;
        ' it does not return 0.
        Return mEnergyLib.GetEnergyLibraryObjectAll(Of WindowCombination).Find(Function(c) c.FrameID = FrameID AndAlso c.IsSkylight = IsSkylight AndAlso c.GlassID = GlassID AndAlso c.GasID = GasTemp AndAlso c.GapID = GapTemp).UValue.Value
    End Function
    Public Shared Function FramingWidth(FrameID As Int16) As Single
        ' -99 (missing frame) is passed through rather than looked up.
        If FrameID <> -99 Then
            Return mEnergyLib.GetEnergyLibraryObject(Of Framing)(FrameID).Width
        Else
            Return -99
        End If
    End Function

    Public Shared Function FramingThickness(FrameID As Int16) As Single
        If FrameID <> -99 Then
            Return mEnergyLib.GetEnergyLibraryObject(Of Framing)(FrameID).Thickness
        Else
            Return -99
        End If
    End Function

    '===========================================================================
    'Fuels follow the same pricing structure.
    Public Shared Function FuelPrices(CityID As Integer) As SingleDictionary(Of FuelType)

        Dim PTR As City
        Dim FuelPriceList As New SingleDictionary(Of FuelType)(-99)
        Dim CityLevel As Integer

        CityLevel = CityID
        ' Follows FuelRefer links to the city that holds prices, at most 10 hops. A missing
        ' city returns the list as built so far. If no priced city is reached within 10 hops,
        ' no price is set.
        For i As Integer = 1 To 10
            PTR = mEnergyLib.GetEnergyLibraryObject(Of City)(CityLevel)

            If PTR Is Nothing Then Return FuelPriceList
            'If nothing has zero, may not have the right cities
            'most recent library file have 10 levels, but with
            'future updates the negative may not be present so
            'we'll just try to get at least 10 in the list. then
            'exit from the function so we don't try to call a null
            If PTR.FuelRefer = False Then
                ' Null or zero prices become -99. Electric and Natural_Gas are never set here.
                FuelPriceList(FuelType.Birch) = NullAndZeroToMissing(PTR.BirchPrice)
                FuelPriceList(FuelType.Coal) = NullAndZeroToMissing(PTR.CoalPrice)
                FuelPriceList(FuelType.HW_District) = NullAndZeroToMissing(PTR.HotWaterPrice)
                FuelPriceList(FuelType.Oil_No_1) = NullAndZeroToMissing(PTR.Oil1Price)
                FuelPriceList(FuelType.Oil_No_2) = NullAndZeroToMissing(PTR.Oil2Price)
                FuelPriceList(FuelType.Propane) = NullAndZeroToMissing(PTR.PropanePrice)
                FuelPriceList(FuelType.Spruce) = NullAndZeroToMissing(PTR.SprucePrice)
                FuelPriceList(FuelType.Steam_District) = NullAndZeroToMissing(PTR.SteamPrice)
                FuelPriceList(FuelType.Wood_Pellets) = NullAndZeroToMissing(PTR.WoodPelletsPrice)

                Return FuelPriceList
            Else
                'all these values have the same value so we just keep going to the
                'reference city until we reach it
                CityLevel = PTR.FuelCityID
            End If
        Next

        'shouldn't get down here
        Return FuelPriceList
    End Function

    'this is used by the utility class in the calcs,
    'and will populate the right values if pulled missing or none from PP5
    Public Shared Function UtilityCalced(UtilityID As Integer) As Utility
        Dim calcUtily As Utility
        If UtilityID = -99 Or UtilityID = -9 Then
            ' Placeholder utility for missing (-99) or none (-9). The library is still
            ' required, because the block setup below reads MiscellaneousInformation 1.
            calcUtily = New Utility
            calcUtily.Type = 2
            calcUtily.CustomerChg = 9
            calcUtily.Rate1 = 1
        Else
            calcUtily = mEnergyLib.GetEnergyLibraryObject(Of Utility)(UtilityID)
        End If

        'set up the electric blocks with the required values
        Dim misc As MiscellaneousInformation
        misc = mEnergyLib.GetEnergyLibraryObject(Of MiscellaneousInformation)(1)
        'Will need to determine if block values should be added or not
        'if < 2010_3_24 needs adders, > needs straight rate, no adders
        Dim HasAdders As Boolean = IIf(EnergyLibraryVersion() <= New Date(2010, 3, 24), True, False)
        calcUtily.CalculateBlocks(misc, HasAdders)

        Return calcUtily
    End Function
    Public Shared Function FuelData(fuel As FuelType) As FuelDataStruct
        Dim data = New FuelDataStruct()
        Select Case fuel
            Case FuelType.Electric
                data.Name = "Electricity"
                data.Category = 1
                data.Unit = "kWh"
                data.BtuPerUnit = 3413
                ' Electric has no CO2 factor; -99 marks it as missing.
                data.CO2perMMBtu = -99
                data.PriceDecDigits = 4
                data.UnitsDecDigits = 0
                data.EUIsourceMult = 3.34
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.electricity}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.kWh}

            Case FuelType.Natural_Gas
                data.Name = "Natural Gas"
                data.Category = 2
                data.Unit = "ccf"
                data.BtuPerUnit = 100000
                data.CO2perMMBtu = 116.65
                data.PriceDecDigits = 2
                data.UnitsDecDigits = 0
                data.EUIsourceMult = 1.047
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.naturalgas}
                ' BtuPerUnit is 100000 per ccf, which is one therm, so therms remain the
                ' matching HPXML unit.
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.therms}
            Case FuelType.Propane
                data.Name = "Propane"
                data.Category = 2
                data.Unit = "gallons"
                data.BtuPerUnit = 91800
                data.CO2perMMBtu = 138.63
                data.PriceDecDigits = 2
                data.UnitsDecDigits = 0
                data.EUIsourceMult = 1.01
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.propane}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.gal}
            Case FuelType.Oil_No_1
                data.Name = "#1 Oil"
                data.Category = 3
                data.Unit = "gallons"
                data.BtuPerUnit = 132000
                data.CO2perMMBtu = 161.35
                data.PriceDecDigits = 2
                data.UnitsDecDigits = 0
                data.EUIsourceMult = 1.01
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.fueloil1}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.gal}

            Case FuelType.Oil_No_2
                data.Name = "#2 Oil"
                data.Category = 3
                data.Unit = "gallons"
                data.BtuPerUnit = 138000
                data.CO2perMMBtu = 163.45
                data.PriceDecDigits = 2
                data.UnitsDecDigits = 0
                data.EUIsourceMult = 1.01
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.fueloil2}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.gal}

            Case FuelType.Birch
                data.Name = "Birch Wood"
                data.Category = 4
                data.Unit = "cords"
                data.BtuPerUnit = 26200000.0
                data.CO2perMMBtu = 0
                data.PriceDecDigits = 0
                data.UnitsDecDigits = 2
                data.EUIsourceMult = 1.0
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.wood}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.cords}

            Case FuelType.Spruce
                data.Name = "Spruce Wood"
                data.Category = 4
                data.Unit = "cords"
                data.BtuPerUnit = 18100000.0
                data.CO2perMMBtu = 0
                data.PriceDecDigits = 0
                data.UnitsDecDigits = 2
                data.EUIsourceMult = 1.0
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.wood}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.cords}

            Case FuelType.Wood_Pellets
                data.Name = "Wood Pellets"
                data.Category = 4
                data.Unit = "tons"
                data.BtuPerUnit = 16400000.0
                data.CO2perMMBtu = 0
                data.PriceDecDigits = 0
                data.UnitsDecDigits = 2
                data.EUIsourceMult = 1.0
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.woodpellets}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.tonnes}

            Case FuelType.Coal
                data.Name = "Coal"
                data.Category = 4
                data.Unit = "tons"
                data.BtuPerUnit = 15600000.0
                data.CO2perMMBtu = 214
                data.PriceDecDigits = 0
                data.UnitsDecDigits = 2
                data.EUIsourceMult = 1.0
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.coal}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.tonnes}
            Case FuelType.Steam_District
                data.Name = "Steam District Ht"
                data.Category = 5
                data.Unit = "thousand pounds"
                data.BtuPerUnit = 960000
                data.CO2perMMBtu = 58
                data.PriceDecDigits = 2
                data.UnitsDecDigits = 2
                data.EUIsourceMult = 1.21
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.districtsteam}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.kLbs}

            Case FuelType.HW_District
                data.Name = "Hot Wtr District Ht"
                data.Category = 5
                data.Unit = "million Btu"
                data.BtuPerUnit = 1000000
                data.CO2perMMBtu = 58
                data.PriceDecDigits = 2
                data.UnitsDecDigits = 2
                data.EUIsourceMult = 1.28
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.districthotwater}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.MBtu}

            Case FuelType.None
                data.Name = "None"
                data.Category = 0
                data.Unit = ""
                data.BtuPerUnit = 0
                data.CO2perMMBtu = 0
                data.PriceDecDigits = 0
                data.UnitsDecDigits = 0
                data.EUIsourceMult = 0
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.other}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.MBtu}

        End Select
        Return data
    End Function


    Public Shared Function FuelDataMeasuredUtility(fuel As MeasuredUtility) As FuelDataStruct
        'just add a couple fuel types to the fuel struct
        'then map the measured utility to the real fuel types
        'in the switch statement


        Dim data = New FuelDataStruct
        ' Fuel members of MeasuredUtility share their numeric values with FuelType. Keep the
        ' two enums aligned.
        Select Case fuel
            Case MeasuredUtility.Electric
                Return FuelData(FuelType.Electric)
            Case MeasuredUtility.Natural_Gas
                Return FuelData(FuelType.Natural_Gas)
            Case MeasuredUtility.Propane
                Return FuelData(FuelType.Propane)
            Case MeasuredUtility.Oil_No_1
                Return FuelData(FuelType.Oil_No_1)
            Case MeasuredUtility.Oil_No_2
                Return FuelData(FuelType.Oil_No_2)
            Case MeasuredUtility.Birch
                Return FuelData(FuelType.Birch)
            Case MeasuredUtility.Spruce
                Return FuelData(FuelType.Spruce)
            Case MeasuredUtility.Wood_Pellets
                Return FuelData(FuelType.Wood_Pellets)
            Case MeasuredUtility.Coal
                Return FuelData(FuelType.Coal)
            Case MeasuredUtility.Steam_District
                Return FuelData(FuelType.Steam_District)
            Case MeasuredUtility.HW_District
                Return FuelData(FuelType.HW_District)
            Case MeasuredUtility.Water
                data.Name = "Water"
                data.Category = 0
                data.Unit = "thousand gallons"
                data.BtuPerUnit = 0
                data.CO2perMMBtu = 0
                data.PriceDecDigits = 2
                data.UnitsDecDigits = 2
                ' EUIsourceMult is not set for Water and stays 0. Missing also returns the
                ' default struct.
                data.FuelTypeHPXML = New HPXML.FuelType With {.Value = HPXML.FuelType_simple.other}
                data.UnitTypeHPXML = New HPXML.energyUnitType With {.Value = HPXML.energyUnitType_simple.kgal}
        End Select
        Return data

    End Function
    'Future present-value of round-number years of maintenance costs based on $1
    'Source:  AkWAP Manual, Economics volume, p. 23
    '$1 = PV($1, 5)
    '$1 = PV($1, 10) + PV($1, 5)
    '  etc.
    Public Shared Function MaintenancePVfactor(life As Integer, starting_year As Int16) As Single
        ' Unit cost of 1 over life years, so the result is a multiplier for the real yearly
        ' cost.
        Dim PrVal As New PresentValueCalc(EnergyLibrary(), starting_year)
        Return PrVal.MaintenanceCost(1, life)
    End Function

    'CostLevel is 1 through 10, correspond to 1992 life cycle cost matrix.
    'Equation based on LOTUS file 'marktlvl.wks'
    'Exponentiation is used to make linear equation into exponential equation
    'the provide consistent ratios between different cities.
    'Does not apply for All-Electric
    Public Shared Function InterpolatedCost(LowCost As Single, HighCost As Single, CityCostLevel As Integer) As Single
        Dim BaseChange As Single
        ' Level 1 returns LowCost and level 5 returns HighCost, with a constant ratio per
        ' level. With Low 100 and High 200, level 3 gives 141.4 and level 10 gives 475.7.
        ' LowCost 0 gives NaN above level 1.
        BaseChange = (HighCost / LowCost) ^ (1 / 4.0!)
        InterpolatedCost = LowCost * CSng(BaseChange ^ (CityCostLevel - 1))
    End Function

    Public Shared Function GroundRvalue() As Single
        ' The ground R-value depends on the library date: 1.25 for libraries after the cutoff,
        ' 4/3 (1.333) otherwise.
        If EnergyLibraryVersion() > New Date(2011, 8, 25) Then
            Return 1.25
        End If

        Return 4 / 3
    End Function

    Public Shared Function SiteWindMult(WindShieldID As WindShield, HouseHt As Single) As Single
        Const TENMetersInFeet As Single = 32.8
        Select Case WindShieldID
            Case WindShield.Shielded
                'Correct for windshield - similar to Chicago Shielded (multiply by 0.33 )
                'Also multiplies by 0.8 for height (which is 0 for ground floors)
                'and incoming wind speed is only 5.5 m/s instead of 7 m/s
                '         0.516 =   0.33 *         0.8 *            5.5 /            7
                '         0.412 =                  0.8 *            5.5 /            7
                'For 32.8 ft is 1 (10 y conditions from AWS codes)
                Return 0.412F * (HouseHt / TENMetersInFeet) ^ 0.25 'instead of 0.8z^1/4

            Case WindShield.Average
                'Correct for windshield - similar to Chicago Open (multiply by 0.67)
                'Also multiplies by 0.8 for height (which is 0 for ground floors)
                'and incoming wind speed is only 5.5 m/s instead of 7 m/s
                '         1.046 =   0.67 *         0.8 *            5.5 /            7
                '         0.678 =                  0.8 *            5.5 /            7
                'For 32.8 ft is 1 (10 y conditions from AWS codes)
                Return 0.678F * (HouseHt / TENMetersInFeet) ^ 0.2F 'instead of 0.8z^1/4

            Case WindShield.Exposed
                'Correct for windshield - similar to Juneau Open (multiply by 1.5)
                'Also multiplies by 0.8 for height (which is 0 for ground floors)
                'and incoming wind speed is only 5.5 m/s instead of 7 m/s
                '         1.886 =   1.17 *         0.8 *            5.5 /            7
                '         0.805 =                  0.8 *            5.5 /            7
                'For 32.8 ft is 1 (10 y conditions from AWS codes)
                Return 0.805F * (HouseHt / TENMetersInFeet) ^ 0.2F 'instead of 0.8z^1/4
        End Select

    End Function

    Public Shared Function NaturalInfil(cfm50 As Single, StackHt As Single, IndoorTemp As Single, OutdoorTemp As Single, Wind As Single) As Single
        Dim Stack As Single, WindPeter As Single

        'Peter wind equation
        'cfm50 given
        Stack = 0.00000497899F * StackHt * (Math.Abs(IndoorTemp - OutdoorTemp))
        WindPeter = 0.000067228F * Wind * Wind
        ' The same as cfm50 * Sqrt(Stack + WindPeter). With cfm50 1000, height 16, dT 50 and
        ' wind 10: 1000 * Sqrt(0.003983 + 0.006723) = 103.5.
        Return Math.Sqrt(cfm50 * cfm50 * (Stack + WindPeter))
    End Function

    Public Shared Function MonthlyNaturalInfil(cfm50 As Single, StackHt As Single, IndoorT As Single, Wx As Weather, WindMult As Single) As MonthArray
        Dim Infil As New MonthArray(True)

        For i = 1 To 12
            'site in/out
            Infil(i) = NaturalInfil(cfm50, StackHt, IndoorT,
                                        Wx.DBTemp(i), (Wx.Wind(i) * WindMult))
        Next

        Return Infil
    End Function

    Public Structure FuelDataStruct
        Dim Name As String
        Dim Category As Short
        Dim Unit As String
        Dim BtuPerUnit As Single
        Dim CO2perMMBtu As Single
        Dim PriceDecDigits As Integer
        Dim UnitsDecDigits As Integer
        Dim EUIsourceMult As Single
        Dim FuelTypeHPXML As HPXML.FuelType
        Dim UnitTypeHPXML As HPXML.energyUnitType
    End Structure

    Public Enum FlowDir
        Horizontal
        Up
        Down
        Up45
        Down45
    End Enum

    Public Enum EnergyCalcAssumptionSet
        OriginalAkWarm
        IECC_2004
    End Enum

    Public Enum InsulationQuality
        OK
        Damaged
        Very_Damaged
    End Enum
    Public Enum MeasuredUtility
        <DataAttributes.EnumDescription("[Missing]")>
        Missing = -99

        <DataAttributes.EnumDescription("Electric")>
        Electric = 1

        <DataAttributes.EnumDescription("Natural Gas")>
        Natural_Gas = 2

        <DataAttributes.EnumDescription("Propane")>
        Propane = 3

        <DataAttributes.EnumDescription("#1 Fuel Oil")>
        Oil_No_1 = 4

        <DataAttributes.EnumDescription("#2 Fuel Oil")>
        Oil_No_2 = 5

        <DataAttributes.EnumDescription("Birch Wood")>
        Birch = 6

        <DataAttributes.EnumDescription("Spruce Wood")>
        Spruce = 7

        ''' <summary>
        ''' The value is 11 although it is listed before Coal (8), so code must go by value, not
        ''' position.
        ''' </summary>
        <DataAttributes.EnumDescription("Wood Pellets")>
        Wood_Pellets = 11

        <DataAttributes.EnumDescription("Coal")>
        Coal = 8

        <DataAttributes.EnumDescription("Steam District Ht")>
        Steam_District = 9

        <DataAttributes.EnumDescription("Hot Wtr District Ht")>
        HW_District = 10

        <DataAttributes.EnumDescription("Water")>
        Water = 110
    End Enum

    Public Enum FuelType
        <DataAttributes.EnumDescription("[Missing]")>
        Missing = -99

        <DataAttributes.EnumDescription("[None]")>
        None = -9

        <DataAttributes.EnumDescription("Electricity")>
        Electric = 1

        <DataAttributes.EnumDescription("Natural Gas")>
        Natural_Gas = 2

        <DataAttributes.EnumDescription("Propane")>
        Propane = 3

        <DataAttributes.EnumDescription("#1 Fuel Oil")>
        Oil_No_1 = 4

        <DataAttributes.EnumDescription("#2 Fuel Oil")>
        Oil_No_2 = 5

        <DataAttributes.EnumDescription("Birch Wood")>
        Birch = 6

        <DataAttributes.EnumDescription("Spruce Wood")>
        Spruce = 7

        <DataAttributes.EnumDescription("Wood Pellets")>
        Wood_Pellets = 11

        <DataAttributes.EnumDescription("Coal")>
        Coal = 8

        <DataAttributes.EnumDescription("Steam District Ht")>
        Steam_District = 9

        <DataAttributes.EnumDescription("Hot Wtr District Ht")>
        HW_District = 10

        <DataAttributes.EnumDescription("[Special Hydro]")>
        Special_Hydro = 101
    End Enum
    Public Enum EquipmentLocationEnum
        Outdoors
        Indoors_Perimeter_Zone
        Indoors_Core_Zone
    End Enum
    Public Const SelfGeneratedElectricUtilityID = 131
End Class
