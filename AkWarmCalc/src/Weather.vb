' Loads a city's monthly climate from the energy library and derives the values the heat-loss
' model reads: temperatures and their spread, wind, humidity, solar gain by wall orientation,
' hourly temperature bins, design conditions, ground temperature, air heat capacity and two
' weighted winds. The constructor picks one of two load paths by library version. Both paths fill
' the same monthly fields and then apply the same formulas for the derived values. Heating and
' cooling degree days for any base temperature are computed on first request from the bins and
' cached per base.
Imports System.Web.UI.WebControls
Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities
Imports AkWarmCalc.Sh_Window

<Serializable()> _
Public Class Weather

    ''' <summary>
    ''' Indexed by month 1 to 12; in the newer load path each month already includes the city's
    ''' temperature offset.
    ''' </summary>
    Private mDBTemp As New MonthArray(True)
    ''' <summary>
    ''' Monthly ambient temperature (F) - average temp used by the model
    ''' </summary>
    Public ReadOnly Property DBTemp() As MonthArray
        Get
            Return mDBTemp
        End Get
    End Property
    ''' <summary>
    ''' Not read from the library; the constructor estimates each month from that month's mean and
    ''' the spread of the twelve monthly means.
    ''' </summary>
    Private mDBTempStd As New MonthArray(True)
    ''' <summary>
    ''' Monthly standard deviation for ambient temperature (F)
    ''' </summary>
    Public ReadOnly Property DBTempStd() As MonthArray
        Get
            Return mDBTempStd
        End Get
    End Property
    ''' <summary>
    ''' The station ID with "_temp" appended, or empty when the station has no ID.
    ''' </summary>
    Private mDBTempStationName As String
    Public ReadOnly Property DBTempStationName As String
        Get
            Return mDBTempStationName
        End Get
    End Property
    ''' <summary>
    ''' Bins hold station temperatures, so Update_DegreeDays adds these offsets back to each bin
    ''' before comparing it with the base. Only the newer load path writes them.
    ''' </summary>
    Private mDBTempStationOffsets As New MonthArray(True)
    Public ReadOnly Property DBTempStationOffsets As MonthArray
        Get
            Return mDBTempStationOffsets
        End Get
    End Property
    Private mWind As New MonthArray(True)
    ''' <summary>
    ''' Monthly average wind speed (MPH)
    ''' </summary>
    Public ReadOnly Property Wind() As MonthArray
        Get
            Return mWind
        End Get
    End Property
    ''' <summary>
    ''' A month with no humidity in the library holds -99.
    ''' </summary>
    Private _RH As New MonthArray(True)
    Public Property RH() As MonthArray
        Get
            Return _RH
        End Get
        Set(ByVal Value As MonthArray)
            _RH = Value
        End Set
    End Property
    ''' <summary>
    ''' Daily insolation divided by 24, so each value is an hourly average, keyed by orientation and
    ''' then month.
    ''' </summary>
    Private mSolar As New MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)(False)
    ''' <summary>
    ''' Daily average solar insolation (BTUH/Ft^2)
    ''' </summary>
    Public ReadOnly Property Solar() As MonthArrayDictionary(Of Sh_Window.SurfaceOrientation)
        Get
            Return mSolar
        End Get
    End Property
    ''' <summary>
    ''' Adds only South, East, West and North; Horizontal and Not_South are left out.
    ''' </summary>
    Public ReadOnly Property SolarCombined() As MonthArray
        Get
            Dim msa As New MonthArray(True)
            Return msa.AddArray(Solar(Sh_Window.SurfaceOrientation.South)) _
                .AddArray(Solar(Sh_Window.SurfaceOrientation.East)) _
                .AddArray(Solar(Sh_Window.SurfaceOrientation.West)) _
                .AddArray(Solar(Sh_Window.SurfaceOrientation.North))
        End Get
    End Property
    ''' <summary>
    ''' Chooses the direct-beam fraction that AdjustedSolar applies to the city multiplier.
    ''' </summary>
    Private Enum SolarParameter
        South_Vertical
        North_Vertical
        East_Vertical
        West_Vertical
        Horizontal
    End Enum


    ''' <summary>
    ''' Slots 0 to 12 exist, but only 1 to 12 are filled, so BinData(0) returns Nothing.
    ''' </summary>
    Private mBinData(12) As List(Of WeatherBin)
    <Serializable()> _
    Public Structure WeatherBin
        Public Temperature As Single
        Public HourCount As Integer
        Public SolarRatio As Single
    End Structure
    ''' <summary>
    ''' Returns the stored list itself, not a copy.
    ''' </summary>
    Public Function BinData(ByVal month As Integer) As List(Of WeatherBin)
        Return mBinData(month)
    End Function

    Private mHtDesignTemp As Single
    Public ReadOnly Property HtDesignTemp() As Single
        Get
            Return mHtDesignTemp
        End Get
    End Property
    Private mHtDesignWind As Single
    Public ReadOnly Property HtDesignWind() As Single
        Get
            Return mHtDesignWind
        End Get
    End Property

    Private mGroundTemperature As Single
    Public ReadOnly Property GroundTemperature() As Single
        Get
            Return mGroundTemperature
        End Get
    End Property

    ''' <summary>
    ''' Annual degree days at base 65; both load paths assign it.
    ''' </summary>
    Private mHeatingDegreeDays As Nullable(Of Single)
    Public ReadOnly Property HeatingDegreeDays() As Nullable(Of Single)
        Get
            Return mHeatingDegreeDays
        End Get
    End Property

    ''' <summary>
    ''' Keyed by base temperature; Item1 holds the monthly HDD array and Item2 the CDD array, built
    ''' together by Update_DegreeDays.
    ''' </summary>
    Private mDegreeDays As New Dictionary(Of Single, (MonthArray, MonthArray))
    ''' <summary>
    ''' The first call for a base computes both arrays, and later HDD or CDD calls with that base
    ''' reuse the cache.
    ''' </summary>
    Public Function HDD(BaseT) As MonthArray
        If Not mDegreeDays.ContainsKey(BaseT) Then
            Update_DegreeDays(BaseT)
        End If
        Return mDegreeDays(BaseT).Item1
    End Function
    Public Function CDD(BaseT) As MonthArray
        If Not mDegreeDays.ContainsKey(BaseT) Then
            Update_DegreeDays(BaseT)
        End If
        Return mDegreeDays(BaseT).Item2
    End Function

    ''' <summary>
    ''' Bins at or above the base count as cooling hours. All other hours are heating hours, and
    ''' their temperature sum is the monthly mean times the month's hours minus the cooling bins'
    ''' sum. Example: 720 hours, mean 40, base 65, one bin of 100 hours at 70 gives CDD 500/24 ≈
    ''' 20.8 and HDD (65·620 − 40·720 + 7000)/24 ≈ 770.8.
    ''' </summary>
    Private Sub Update_DegreeDays(ByVal BaseT As Single)
        Dim HDD As New MonthArray(True)
        Dim CDD As New MonthArray(True)

        For mth = 1 To 12
            Dim HoursInCurrentMonth = MonthArray.HoursInMonth(mth)
            Dim HourCount As Single = 0
            Dim SumOpTemp As Single = 0
            Dim OpTempOffset = mDBTempStationOffsets(mth)
            For Each Bin In mBinData(mth)
                ' The station offset moves the bin to the city's temperature before it is compared
                ' with the base.
                If Bin.Temperature + OpTempOffset >= BaseT Then
                    HourCount += Bin.HourCount
                    SumOpTemp += (Bin.Temperature + OpTempOffset) * Bin.HourCount
                End If
            Next
            Dim CDDHolder As Single = 0
            Dim HDDHolder As Single = 0

            If HourCount > 0 Then
                ' Equal to SumOpTemp minus BaseT times HourCount: the degree-hours above the base.
                CDDHolder = ((SumOpTemp / HourCount - BaseT) * HourCount)
                HDDHolder = ((BaseT * (HoursInCurrentMonth - HourCount)) - (DBTemp(mth) * HoursInCurrentMonth) + SumOpTemp)
            Else
                'Winter, room temp under base
                CDDHolder = 0
                ' No bin reaches the base, so every hour is a heating hour. For example, base 65,
                ' mean 20 and 744 hours give 33480 degree-hours, which is 1395 degree-days.
                HDDHolder = (BaseT - mDBTemp(mth)) * HoursInCurrentMonth
            End If

            ' Dividing by 24 turns degree-hours into degree-days.
            HDD(mth) = HDDHolder / 24
            CDD(mth) = CDDHolder / 24
        Next
        mDegreeDays(BaseT) = (HDD, CDD)

    End Sub

    ''' <summary>
    ''' Computed from city elevation; see the formula in the constructor.
    ''' </summary>
    Private mAirHtCap As Single
    ''' <summary>
    ''' Rate of infiltration cooling when house and outdoors are at same temperature (BTUH/cubic ft/degree F)
    ''' </summary>
    Public ReadOnly Property AirHtCap() As Single
        Get
            Return mAirHtCap
        End Get
    End Property

    Private mLossWind As Single
    ''' <summary>
    ''' Wind speed used to calculate losses (MPH)
    ''' </summary>
    Public ReadOnly Property LossWind() As Single
        Get
            Return mLossWind
        End Get
    End Property

    Private mSolarWind As Single
    ''' <summary>
    ''' Wind speed used to calculate solar gains (MPH)
    ''' </summary>
    Public ReadOnly Property SolarWind() As Single
        Get
            Return mSolarWind
        End Get
    End Property

    Public Sub New(ByVal CityID As Integer)

        Dim city As AkWarmEnergyLibraryEntities.City
        ' Libraries dated on or before this date go through WeatherConstruct_Old, and the rest of
        ' this constructor is skipped.
        If EnergyUtil.EnergyLibraryVersion <= #8/9/2016# Then
            WeatherConstruct_Old(CityID)
            Return
        End If

        Dim energyLib = EnergyUtil.EnergyLibrary
        city = energyLib.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.City)(CityID)

        Dim WxStation = energyLib.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Weather)(city.WeatherID)
        ' Every month 1 to 12 must have a record for this station, because each month's Find
        ' result is used without a check.
        Dim monthlyTemps = energyLib.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.MonthlyWeatherItem)().FindAll(Function(it) it.WeatherID = city.WeatherID)
        Dim ctAdjustCol = energyLib.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.CityMonthlyWxAdjust).FindAll(Function(it) it.CityID = CityID)

        If WxStation.StationID <> "" Then
            mDBTempStationName = WxStation.StationID & "_temp"
        Else
            mDBTempStationName = ""
        End If

        ' TempOffset sums the monthly offsets and becomes their average after the loop; the
        ' January offset alone shifts the design temperature.
        Dim TempOffset As Single = 0
        Dim OffsetJan As Single = 0 'Used to Update Design Temp
        Dim ThisOffset As Single = 0
        ' A missing multiplier becomes 1.0, which leaves wind and solar unchanged.
        Dim WindMultiplier As Single = EnergyUtil.ChgNull(city.WindMult, 1.0)
        Dim SolarMultiplier As Single = EnergyUtil.ChgNull(city.SolarMult, 1.0)
        Dim ThisMonth As Integer
        For ThisMonth = 1 To 12

            Dim ThisMonthWx = monthlyTemps.Find(Function(it) it.Month = ThisMonth)
            Dim ThisCityMonthlyAdjust = ctAdjustCol.Find(Function(it) it.Month = ThisMonth)

            ' A month with no adjustment row, or a null offset, uses zero.
            If ThisCityMonthlyAdjust IsNot Nothing Then
                ThisOffset = EnergyUtil.ChgNull(ThisCityMonthlyAdjust.DBTempOffset, 0.0)
            Else
                ThisOffset = 0
            End If

            TempOffset += ThisOffset
            mDBTemp(ThisMonth) = ThisMonthWx.DBTempAvg + ThisOffset
            mDBTempStationOffsets(ThisMonth) = ThisOffset
            If ThisMonth = 1 Then OffsetJan = ThisOffset
            mWind(ThisMonth) = ThisMonthWx.Wind * WindMultiplier

            _RH(ThisMonth) = EnergyUtil.ChgNull(ThisMonthWx.RH, -99S)
            ' AdjustedSolar scales the direct-beam share of the station value, and dividing by 24
            ' turns the daily total into an hourly average.
            mSolar(SurfaceOrientation.South)(ThisMonth) = AdjustedSolar(ThisMonthWx.SouthSol, SolarMultiplier, SolarParameter.South_Vertical) / 24.0
            mSolar(SurfaceOrientation.East)(ThisMonth) = AdjustedSolar(ThisMonthWx.EastSol, SolarMultiplier, SolarParameter.East_Vertical) / 24.0
            mSolar(SurfaceOrientation.West)(ThisMonth) = AdjustedSolar(ThisMonthWx.WestSol, SolarMultiplier, SolarParameter.West_Vertical) / 24.0
            mSolar(SurfaceOrientation.North)(ThisMonth) = AdjustedSolar(ThisMonthWx.NorthSol, SolarMultiplier, SolarParameter.North_Vertical) / 24.0
            ' Not_South is the mean of the adjusted East, West and North values.
            mSolar(SurfaceOrientation.Not_South)(ThisMonth) = ((AdjustedSolar(ThisMonthWx.EastSol, SolarMultiplier, SolarParameter.East_Vertical) + _
                        AdjustedSolar(ThisMonthWx.WestSol, SolarMultiplier, SolarParameter.West_Vertical) + _
                        AdjustedSolar(ThisMonthWx.NorthSol, SolarMultiplier, SolarParameter.North_Vertical)) / 3.0) / 24.0
            mSolar(SurfaceOrientation.Horizontal)(ThisMonth) = AdjustedSolar(ThisMonthWx.HorizSol, SolarMultiplier, SolarParameter.Horizontal) / 24.0

            mBinData(ThisMonth) = New List(Of WeatherBin)
            ' Len is 0 for an empty or missing string, so such a month gets an empty bin list.
            ' Each whitespace-separated token must hold three comma-separated fields: temperature,
            ' hours and solar ratio.
            If Len(ThisMonthWx.BinData) Then
                For Each bLine As String In ThisMonthWx.BinData.Split()
                    Dim bParts As String() = bLine.Split(","c)
                    mBinData(ThisMonth).Add(New WeatherBin With {.Temperature = bParts(0), .HourCount = bParts(1), .SolarRatio = bParts(2)})
                Next
            End If
        Next
        ' This average offset later shifts the station ground temperature.
        TempOffset /= 12.0
        '** Climate data
        Dim AnnualTemp As Single = mDBTemp.TotalHourly / MonthArray.HoursInMonth(0)
        ' Sums the squared deviations of the monthly means from the hour-weighted annual mean;
        ' dividing by 11 gives the sample standard deviation over the twelve months.
        Dim TempVar As Single = 0
        For ThisMonth = 1 To 12
            TempVar += ((mDBTemp(ThisMonth) - AnnualTemp) * (mDBTemp(ThisMonth) - AnnualTemp))
        Next
        Dim TempStd As Single = CSng(System.Math.Sqrt(TempVar / 11))
        For ThisMonth = 1 To 12
            ' For example, a month at 20 F with a yearly spread of 15 gives 3.54 − 0.58 + 0.996 ≈
            ' 3.96 F.
            mDBTempStd(ThisMonth) = 3.54F - 0.029F * mDBTemp(ThisMonth) + 0.0664F * TempStd
        Next
        'Estimate design day heating load using revised temperature (max 65 degree fraction)
        Dim SumDF As Single = 0
        For ThisMonth = 1 To 12
            ' Each month contributes 65 minus EnergyCalc.RevisedTemp's value for its mean and
            ' spread, times the month's days. The sum is the annual degree days.
            Dim DegreeFraction As Double = 65.0 - EnergyCalc.RevisedTemp(mDBTemp(ThisMonth), 65, mDBTempStd(ThisMonth), ThisMonth)
            Dim ThisMonthDF As Single = DegreeFraction * MonthArray.HoursInMonth(ThisMonth) / 24.0
            SumDF += ThisMonthDF
        Next
        mHeatingDegreeDays = SumDF

        If WxStation.GroundTemp Is Nothing Then
            ' With no station ground temperature, it is estimated from annual air temperature; an
            ' annual mean of 30 F gives about 33.4 F.
            mGroundTemperature = 9.355 + 0.8014 * AnnualTemp
        Else
            ' The station's ground temperature is shifted by 0.8014 times the average monthly
            ' offset.
            mGroundTemperature = WxStation.GroundTemp + 0.8014 * TempOffset
        End If
        ' Only the January offset moves the design temperature, scaled by 1.2913.
        mHtDesignTemp = WxStation.HtgDesignTemp + 1.2913F * OffsetJan

        ' Uses the same city multiplier as the monthly winds.
        mHtDesignWind = WxStation.HtgDesignWind * EnergyUtil.ChgNull(city.WindMult, 1.0)

        Dim City_Elev As Single = city.Elevation
        ' 0.018 at sea level, decaying with elevation; at 1000 ft it is about 0.0174.
        mAirHtCap = 0.018F * Math.Exp(-0.000037003F * City_Elev)


        Dim SumWind As Single = 0
        Dim SumTempDiff As Single = 0
        Dim ThisTemp As Single
        For ThisMonth = 1 To 12
            ThisTemp = mDBTemp(ThisMonth)
            ' Loss wind is the mean wind of months at or below 55 F, weighted by 70 minus
            ' temperature. Months at 20 F with 10 mph and 50 F with 5 mph give (500+100)/70 ≈ 8.6
            ' mph.
            If ThisTemp <= 55 Then
                SumTempDiff += (70 - ThisTemp)
                SumWind += (70 - ThisTemp) * mWind(ThisMonth)
            End If
        Next
        ' When no month is at or below 55 F, both weighted winds fall back to 8 mph.
        If SumTempDiff > 0 Then
            mLossWind = SumWind / SumTempDiff
        Else
            'No winter in Hawaii
            mLossWind = 8
        End If

        Dim SumHDDSolar As Single = 0
        SumWind = 0
        Dim ThisMonthSolar As Single
        For ThisMonth = 1 To 12
            If mDBTemp(ThisMonth) <= 55 Then
                ' Solar wind weights each cold month's wind by that month's blend of one part
                ' South and three parts Not_South insolation.
                ThisMonthSolar = (mSolar(SurfaceOrientation.South)(ThisMonth) + _
                    (3.0 * mSolar(SurfaceOrientation.Not_South)(ThisMonth))) / 4.0
                SumHDDSolar += ThisMonthSolar
                SumWind += ThisMonthSolar * mWind(ThisMonth)
            End If
        Next
        If SumHDDSolar > 0 Then
            mSolarWind = SumWind / SumHDDSolar
        Else
            'No winter in Hawaii
            mSolarWind = 8
        End If

    End Sub

    'P15 Implementation
    Private Sub WeatherConstruct_Old(ByVal CityID As Integer)
        ' Applies one year-round temperature offset from the city's average temperature or degree
        ' days instead of monthly adjustments, and never writes the station offsets.
        Dim energyLib = EnergyUtil.EnergyLibrary
        Dim city = energyLib.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.City)(CityID)
        Dim WxStation = energyLib.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Weather)(city.WeatherID)
        Dim monthlyTemps = energyLib.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.MonthlyWeatherItem)().FindAll(Function(it) it.WeatherID = city.WeatherID)
        For ThisMonth = 1 To 12
            Dim ThisMonthWx = monthlyTemps.Find(Function(it) it.Month = ThisMonth)
            mDBTemp(ThisMonth) = ThisMonthWx.DBTempAvg
            mWind(ThisMonth) = ThisMonthWx.Wind
            _RH(ThisMonth) = EnergyUtil.ChgNull(ThisMonthWx.RH, -99S)
            mSolar(SurfaceOrientation.South)(ThisMonth) = ThisMonthWx.SouthSol / 24
            ' East and West share one station value, so Not_South is (2·EW + North)/3.
            mSolar(SurfaceOrientation.Not_South)(ThisMonth) = ((ThisMonthWx.EWSol * 2 + ThisMonthWx.NorthSol) / 3) / 24
            'Not_South = (Vertical_East + Vertical_West + Vertical_North) / 3
            mSolar(SurfaceOrientation.East)(ThisMonth) = ThisMonthWx.EWSol / 24
            mSolar(SurfaceOrientation.West)(ThisMonth) = ThisMonthWx.EWSol / 24
            mSolar(SurfaceOrientation.North)(ThisMonth) = ThisMonthWx.NorthSol / 24
            mSolar(SurfaceOrientation.Horizontal)(ThisMonth) = ThisMonthWx.HorizSol / 24
            mBinData(ThisMonth) = New List(Of WeatherBin)
            If Len(ThisMonthWx.BinData) Then
                For Each bLine As String In ThisMonthWx.BinData.Split()
                    Dim bParts As String() = bLine.Split(","c)
                    mBinData(ThisMonth).Add(New WeatherBin With {.Temperature = bParts(0), .HourCount = bParts(1), .SolarRatio = bParts(2)})
                Next
            End If
        Next

        Dim averageTemperature As Single? = city.AverageTemperature
        Dim degreeDays As Single? = city.DegreeDays
        Dim TempOffset As Single
        If averageTemperature.HasValue Then
            ' The city's average temperature, when present, sets the offset directly.
            TempOffset = averageTemperature - WxStation.DBTemp
        ElseIf degreeDays.HasValue Then
            ' Otherwise, degree days give the offset; a station at 10000 and a city at 9270 yield
            ' a 2 F warmer city.
            TempOffset = (WxStation.DegreeDays - degreeDays) / 365
        Else
            TempOffset = 0
        End If
        ' The city's own degree days win; otherwise the station value is shifted by the offset
        ' times 365.
        If degreeDays.HasValue Then
            mHeatingDegreeDays = degreeDays
        Else
            mHeatingDegreeDays = WxStation.DegreeDays - TempOffset * 365
        End If


        For ThisMonth = 1 To 12
            ' The same offset is added to every month before the spread, ground and wind values
            ' use them.
            mDBTemp(ThisMonth) = mDBTemp(ThisMonth) + TempOffset
        Next

        '** Climate data
        Dim AnnualTemp As Single = mDBTemp.TotalHourly / MonthArray.HoursInMonth(0)
        Dim TempVar As Single = 0
        For ThisMonth = 1 To 12
            TempVar += ((mDBTemp(ThisMonth) - AnnualTemp) * (mDBTemp(ThisMonth) - AnnualTemp))
        Next
        Dim TempStd As Single = CSng(System.Math.Sqrt(TempVar / 11))
        For ThisMonth = 1 To 12
            mDBTempStd(ThisMonth) = 3.54F - 0.029F * mDBTemp(ThisMonth) + 0.0664F * TempStd
        Next

        'if we are using interpolated temperatures, then mgroundtemperature will not match up with WxStation.GroundTemp
        mGroundTemperature = AnnualTemp + 4.0
        ' The city's design temperature is used when present; otherwise the station's is shifted
        ' by 2.1 times the offset.
        mHtDesignTemp = If(city.DesignTemperature, WxStation.HtgDesignTemp + 2.1F * TempOffset)
        'P15 
        If city.WindSpeed.HasValue Then
            ' A nonzero station annual wind scales every month by the city/station ratio; a zero
            ' one sets every month to the city wind.
            If WxStation.Wind Then
                Dim WindRatio As Single = city.WindSpeed / WxStation.Wind
                For ThisMonth = 1 To 12
                    mWind(ThisMonth) = mWind(ThisMonth) * WindRatio
                Next
            Else
                For ThisMonth = 1 To 12
                    mWind(ThisMonth) = city.WindSpeed
                Next
            End If
        End If

        ' Without a station design wind, January's monthly wind is used instead.
        If WxStation.HtgDesignWind.HasValue Then
            If city.WindSpeed.HasValue And Not WxStation.Wind = 0 Then
                mHtDesignWind = (city.WindSpeed / WxStation.Wind) * WxStation.HtgDesignWind
            Else
                mHtDesignWind = WxStation.HtgDesignWind
            End If
        Else
            mHtDesignWind = mWind(1)
        End If
        'New (for P15)
        Dim CityElevation As Single? = city.Elevation
        ' Falls back to the station elevation when the city has none.
        If Not CityElevation.HasValue Then CityElevation = WxStation.Elevation
        mAirHtCap = 0.018F * Math.Exp(-0.000037003F * CityElevation)

        '** Loss wind for use in Infiltration calculations
        Dim SumWind As Single = 0
        Dim SumTempDiff As Single = 0
        Dim ThisTemp As Single
        For ThisMonth = 1 To 12
            ThisTemp = mDBTemp(ThisMonth)
            If ThisTemp <= 55 Then
                SumTempDiff += (70 - ThisTemp)
                SumWind += (70 - ThisTemp) * mWind(ThisMonth)
            End If
        Next
        If SumTempDiff > 0 Then
            mLossWind = SumWind / SumTempDiff
        Else
            'No winter in Hawaii
            mLossWind = 8
        End If
        'Solar wind
        Dim SumHDDSolar As Single = 0
        SumWind = 0
        Dim ThisMonthSolar As Single
        For ThisMonth = 1 To 12
            If mDBTemp(ThisMonth) <= 55 Then
                ThisMonthSolar = (mSolar(SurfaceOrientation.South)(ThisMonth) + _
                    (3.0 * mSolar(SurfaceOrientation.Not_South)(ThisMonth))) / 4.0
                SumHDDSolar += ThisMonthSolar
                SumWind += ThisMonthSolar * mWind(ThisMonth)
            End If
        Next
        If SumHDDSolar > 0 Then
            mSolarWind = SumWind / SumHDDSolar
        Else
            'No winter in Hawaii
            mSolarWind = 8
        End If

    End Sub

    ''' <summary>
    ''' Only the direct-beam fraction of the station value follows the city multiplier. A South
    ''' value of 1000 with multiplier 1.2 becomes 1000 + 1000·0.2·0.36 = 1072. Negative results
    ''' become 0, and an orientation not listed keeps a fraction of 1.
    ''' </summary>
    Private Shared Function AdjustedSolar(ByVal StationSolar As Double, ByVal CityDirectNormalMultiplier As Double, ByVal SolarOrientation As SolarParameter) As Double
        Dim SolarDirectFrac As Double = 1
        Select Case SolarOrientation
            Case SolarParameter.South_Vertical : SolarDirectFrac = 0.36
            Case SolarParameter.North_Vertical : SolarDirectFrac = 0.1
            Case SolarParameter.East_Vertical : SolarDirectFrac = 0.42
            Case SolarParameter.West_Vertical : SolarDirectFrac = 0.42
            Case SolarParameter.Horizontal : SolarDirectFrac = 0.28
        End Select
        Dim CitySolar = StationSolar + StationSolar * (CityDirectNormalMultiplier - 1.0) * SolarDirectFrac
        Return If(CitySolar > 0, CitySolar, 0)
    End Function

End Class
