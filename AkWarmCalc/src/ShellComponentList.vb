' Holds a building's shell components and rolls their per-component results into area, UA,
' R-value, SHGC and solar summaries. Calculate builds a net-to-gross factor for each indoor
' temperature and category from the detailed area summary and the wall openings, then passes each
' component its factor. Many summaries rebuild DetailedAreaSummary and read it by IndoorTemp and
' AreaCategory, so their totals depend on each component's own AddToAreaSummary. The R-value and
' SHGC averages count components outside the living space at 0.57 of their weight.
Imports Solnoria.Lib.DataAttributes

''' <summary>
''' A list of ShellComponent items; the methods below read each item's CompTypeID and cast to the
''' matching subclass (Sh_AboveWall, Sh_BelowWall, Sh_Window) to reach type-specific members.
''' </summary>
<Serializable()> Public Class ShellComponentList
    Inherits List(Of ShellComponent)

#Region "Enums"
    Public Enum ShellCategory
        Wall
        Door
        Window
        Ceiling
        Floor
    End Enum

    Public Enum NetToGrossCategory
        Wall
        Ceiling
        None
    End Enum

    Public Enum AreaCategory
        AbWall
        BlwWall
        Door
        WinWall
        WinCeiling
        Ceiling
        Floor
        AbBlwWall
        ExtDoor
        GarageDoor
        AbFloor
    End Enum

    Public Enum UAcategory
        WallDoor
        Window
        Ceiling
        Floor
    End Enum

    Public Enum SolarSource
        Window
        WallDoor
    End Enum

    Public Enum Season
        Heating
        Cooling
    End Enum
#End Region

    ''' <summary>
    ''' Area-weighted R-values per envelope group, filled by RvalueSummary; a group with no UA holds
    ''' -99. The two flags show whether floor or wall components are below grade.
    ''' </summary>
    <Serializable()> Public Structure ShellRsummary
        Public FloorR As Single
        Public FloorHasGroundR As Boolean
        Public WallDoorR As Single
        Public WallHasGroundR As Boolean
        Public WindowR As Single
        Public CeilingR As Single
    End Structure

    ''' <summary>
    ''' List.Find returns the first component with this ID, or Nothing if no component matches.
    ''' </summary>
    Public Function GetFromID(id As Short) As ShellComponent
        Return Me.Find(Function(sh) sh.ID = id)
    End Function

    ''' <summary>
    ''' Must run before reading component results that depend on net-to-gross, since each component
    ''' gets its factor only through shell.Calculate here.
    ''' </summary>
    Public Sub Calculate()
        'set up the net-to-gross factors for the different component types
        Dim ntgFactor As New SingleDictionary2Key(Of ShellComponent.IndoorTemp, NetToGrossCategory)
        Dim areacateg As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory) = Me.DetailedAreaSummary
        ' Fills one factor per temperature key and NetToGrossCategory, so that the lookup in the
        ' second loop finds a value for each component's Temp.
        For Each temp As ShellComponent.IndoorTemp In ntgFactor.Keys
            ' The wall factor comes from WallNetToGrossMult, which can be -1 when a zone has
            ' openings but no wall that carries windows or doors.
            ntgFactor(temp)(NetToGrossCategory.Wall) = WallNetToGrossMult(temp)
            Dim grossarea As Single = areacateg(temp)(ShellComponentList.AreaCategory.AbWall)
            If grossarea > 0 Then
                Dim winarea As Single = areacateg(temp)(ShellComponentList.AreaCategory.WinWall)
                Dim dooarea As Single = areacateg(temp)(ShellComponentList.AreaCategory.Door)
                Dim netToGross As Single = (grossarea - winarea - dooarea) / grossarea
            End If
            ' Ceiling factor: the share of ceiling area not taken by ceiling windows, e.g. 500
            ' ceiling and 25 window gives (500-25)/500 = 0.95.
            grossarea = areacateg(temp)(ShellComponentList.AreaCategory.Ceiling)
            If grossarea > 0 Then
                Dim winarea As Single = areacateg(temp)(ShellComponentList.AreaCategory.WinCeiling)
                ntgFactor(temp)(NetToGrossCategory.Ceiling) = (grossarea - winarea) / grossarea
            Else
                ' With no ceiling area in the zone the factor is 1, which also avoids dividing by
                ' zero.
                ntgFactor(temp)(NetToGrossCategory.Ceiling) = 1
            End If
            'define other category
            ntgFactor(temp)(NetToGrossCategory.None) = 1
        Next

        'now classify each shell component as to net-to-gross, and do the calculations
        For Each shell As ShellComponent In Me
            ' Each component picks its factor by its own zone and net-to-gross category;
            ' components in category None always get 1.
            Dim ntgfact As Single = ntgFactor(shell.Temp)(shell.NetToGrossCateg)
            shell.Calculate(ntgfact)
        Next
    End Sub

    ''' <summary>
    ''' Net share of wall for one zone. Only walls flagged HasWindowsDoors count as gross area,
    ''' while all doors and non-horizontal windows count as openings. Example: 400 gross and 80
    ''' openings give (400-80)/400 = 0.8.
    ''' </summary>
    Public Function WallNetToGrossMult(temp As ShellComponent.IndoorTemp) As Single
        Dim mult As Single
        Dim grossWall As Single = 0
        Dim openArea As Single = 0
        For Each shell As ShellComponent In Me
            If shell.Temp = temp Then
                Select Case shell.CompTypeID
                    Case ShellComponent.ShellCompType.Above_grade_Wall
                        Dim abWall As Sh_AboveWall = CType(shell, Sh_AboveWall)
                        If abWall.HasWindowsDoors Then
                            grossWall += abWall.GrossArea
                        End If
                    Case ShellComponent.ShellCompType.Below_grade_Wall
                        Dim bwall As Sh_BelowWall = CType(shell, Sh_BelowWall)
                        If bwall.HasWindowsDoors Then
                            ' A below-grade wall counts only its above-ground part, e.g. 200 gross
                            ' at AboveFraction 0.25 adds 50.
                            grossWall += bwall.GrossArea * bwall.AboveFraction
                        End If
                    Case ShellComponent.ShellCompType.External_Door, ShellComponent.ShellCompType.Garage_Door
                        openArea += shell.GrossArea
                    Case ShellComponent.ShellCompType.Window
                        ' Horizontal windows are left out of the wall openings; the ceiling factor
                        ' in Calculate takes ceiling windows from WinCeiling instead.
                        If CType(shell, Sh_Window).Orientation <> Sh_Window.SurfaceOrientation.Horizontal Then
                            openArea += shell.GrossArea
                        End If
                End Select
            End If
        Next
        If grossWall > 0 Then
            mult = (grossWall - openArea) / grossWall
        ElseIf grossWall = 0 And openArea > 0 Then
            mult = -1
        Else
            mult = 1
        End If
        Return mult
    End Function

    ''' <summary>
    ''' Adds gross area by broad ShellCategory for all zones together; AddTo adds to any value
    ''' already stored under that key.
    ''' </summary>
    Public Function AreaSummary() As SingleDictionary(Of ShellCategory)
        Dim summary As New SingleDictionary(Of ShellCategory)
        For Each shell As ShellComponent In Me
            summary.AddTo(shell.ShellCateg, shell.GrossArea)
        Next
        Return summary
    End Function

    ''' <summary>
    ''' Each component adds its own area into the zone and category it chooses, so one component may
    ''' feed several categories.
    ''' </summary>
    Public Function DetailedAreaSummary() As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory)
        Dim summary As New SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory)
        For Each shell As ShellComponent In Me
            shell.AddToAreaSummary(summary)
        Next
        Return summary
    End Function

    ''' <summary>
    ''' Share of above-grade envelope in the Cool zone versus living space. Example: Cool 200 and
    ''' living 800 give 200/1000 = 0.2; with no area in either it returns 0.
    ''' </summary>
    Public Function CoolAbAreaFrac() As Single
        Dim frac, coolArea, livingArea As Single
        Dim areas As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory) = DetailedAreaSummary()
        coolArea = areas(ShellComponent.IndoorTemp.Cool)(AreaCategory.AbWall) + areas(ShellComponent.IndoorTemp.Cool)(AreaCategory.Ceiling) + areas(ShellComponent.IndoorTemp.Cool)(AreaCategory.AbBlwWall)
        livingArea = areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbWall) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.Ceiling) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbBlwWall)
        If coolArea + livingArea > 0 Then
            frac = coolArea / (coolArea + livingArea)
        Else
            frac = 0
        End If
        Return frac
    End Function

    ''' <summary>
    ''' Above-grade wall area, including the AbBlwWall share, summed over the Cool and living-space
    ''' zones only.
    ''' </summary>
    Public Function AboveGradeWallArea() As Single
        Dim areas As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory) = DetailedAreaSummary()
        Return areas(ShellComponent.IndoorTemp.Cool)(AreaCategory.AbWall) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbWall) + areas(ShellComponent.IndoorTemp.Cool)(AreaCategory.AbBlwWall) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbBlwWall)
    End Function

    ''' <summary>
    ''' Only living-space above-grade walls are counted. A wall counts as common when its type is
    ''' Other and OtherID is 32. Example: 100 of 400 gives 0.25; with no such walls it returns 0.
    ''' </summary>
    Public Function CommonWallFraction() As Single
        Dim frac As Single
        Dim wallArea As Single = 0
        Dim commonArea As Single = 0
        For Each shell As ShellComponent In Me
            If shell.Temp = ShellComponent.IndoorTemp.Living_Space AndAlso shell.CompTypeID = ShellComponent.ShellCompType.Above_grade_Wall Then
                wallArea += shell.GrossArea
                If CType(shell, Sh_AboveWall).WallType = Sh_AboveWall.AboveWallType.Other AndAlso CType(shell, Sh_AboveWall).OtherID = 32 Then
                    commonArea += shell.GrossArea
                End If
            End If
        Next
        If wallArea = 0 Then
            frac = 0
        Else
            frac = commonArea / wallArea
        End If
        Return frac
    End Function

    Public Function CommonWallArea() As Single
        ' Unlike CommonWallFraction, this checks neither the zone nor WallType. It sums gross area
        ' of all above-grade walls with OtherID 32.
        Dim commonWalls As List(Of ShellComponent) = Me.FindAll(Function(x) x.CompTypeID = ShellComponent.ShellCompType.Above_grade_Wall AndAlso CType(x, Sh_AboveWall).OtherID = 32)
        Return commonWalls.Sum(Function(x) x.GrossArea)
    End Function

    Public Function LivingSpaceShellSurfaceArea() As Single
        Dim areas As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory) = DetailedAreaSummary()
        Return areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbWall) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbBlwWall) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbFloor) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.Ceiling)
    End Function

    ''' <summary>
    ''' Sums each component's wind-dependent UA under its zone and UA category.
    ''' </summary>
    Public Function UAsummary(SurfaceWind As Single) As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.UAcategory)
        Dim summary As New SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.UAcategory)
        For Each shell As ShellComponent In Me
            summary(shell.Temp).AddTo(shell.UAcateg, shell.UA(SurfaceWind))
        Next
        Return summary
    End Function

    ''' <summary>
    ''' Solar gain area by source and orientation for the given season. Windows add net area times
    ''' SHGC, exterior shade multiplier and season's interior shade fraction. Opaque walls and doors
    ''' get the area-weighted average window shade.
    ''' </summary>
    Public Function SolarArea(SurfaceWind As Single, CondxSeason As ShellComponentList.Season) As SingleDictionary2Key(Of ShellComponentList.SolarSource, Sh_Window.SurfaceOrientation)
        Dim solar As New SingleDictionary2Key(Of ShellComponentList.SolarSource, Sh_Window.SurfaceOrientation)
        Dim shadedArea As Single = 0
        Dim vertArea As Single = 0
        Dim win As Sh_Window
        Dim extShade, intShade, avgShade, solarAbs As Single
        For Each comp In Me.FindAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Window)
            win = CType(comp, Sh_Window)
            extShade = EnergyUtil.ExternalShadeMult(win.Shading)
            ' IIf evaluates both fractions before choosing by season, so both properties are read
            ' every time.
            intShade = CSng(IIf(CondxSeason = ShellComponentList.Season.Heating, win.InteriorShadeFracHeating, win.InteriorShadeFracCooling))
            solar(ShellComponentList.SolarSource.Window).AddTo(win.Orientation, win.NetArea * win.SHGC(SurfaceWind) * extShade * intShade)
            If win.Orientation <> Sh_Window.SurfaceOrientation.Horizontal Then
                shadedArea += win.NetArea * extShade
                vertArea += win.NetArea
            End If
        Next
        ' Average exterior shade over vertical windows only, weighted by net area.
        If vertArea > 0 Then
            avgShade = shadedArea / vertArea
        Else
            ' With no vertical windows the Moderate exterior shading multiplier stands in as the
            ' average.
            avgShade = EnergyUtil.ExternalShadeMult(Sh_Window.ExternalShading.Moderate)
        End If
        For Each comp In Me
            Select Case comp.CompTypeID
                Case ShellComponent.ShellCompType.Above_grade_Wall, ShellComponent.ShellCompType.Below_grade_Wall, ShellComponent.ShellCompType.External_Door, ShellComponent.ShellCompType.Garage_Door
                    solarAbs = comp.NetArea * comp.SHGC(SurfaceWind) * avgShade
                    Dim aspect As Single = 1
                    ' With aspect 1 the south share is 1/(2/1+2) = 0.25, so a quarter of each
                    ' opaque surface's gain goes to South and 0.75 to Not_South.
                    Dim southFrac As Single = 1 / (2 / aspect + 2)
                    solar(ShellComponentList.SolarSource.WallDoor).AddTo(Sh_Window.SurfaceOrientation.South, southFrac * solarAbs)
                    solar(ShellComponentList.SolarSource.WallDoor).AddTo(Sh_Window.SurfaceOrientation.Not_South, (1 - southFrac) * solarAbs)
            End Select
        Next
        Return solar
    End Function

    Public ReadOnly Property GarageSize As Integer
        Get
            Dim garageArea As Single = 0
            For Each comp In Me.FindAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Garage_Door)
                garageArea += comp.GrossArea
            Next
            ' Total garage door gross area divided by 58 and rounded by CInt, e.g. 116 gives 2 and
            ' 145 gives 2 (banker's rounding of 2.5).
            Return CInt(garageArea / 58)
        End Get
    End Property

    ''' <summary>
    ''' Living-space wall-window area over living-space above-grade wall area including AbBlwWall; 0
    ''' when that wall area is zero.
    ''' </summary>
    Public ReadOnly Property WinWallRatio As Single
        Get
            Dim ratio As Single
            Dim areas As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory) = DetailedAreaSummary()
            Dim wallArea As Single = areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbWall) + areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.AbBlwWall)
            If Not wallArea = 0 Then
                ratio = areas(ShellComponent.IndoorTemp.Living_Space)(AreaCategory.WinWall) / wallArea
            Else
                ratio = 0
            End If
            Return ratio
        End Get
    End Property

    ''' <summary>
    ''' Gross, not net, area of windows facing exactly South; Not_South and Horizontal windows are
    ''' left out.
    ''' </summary>
    Public ReadOnly Property SouthWindowArea As Single
        Get
            Dim area As Single = 0
            Dim win As Sh_Window
            For Each comp In Me.FindAll(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Window)
                win = CType(comp, Sh_Window)
                If win.Orientation = Sh_Window.SurfaceOrientation.South Then
                    area += win.GrossArea
                End If
            Next
            Return area
        End Get
    End Property

    ''' <summary>
    ''' Each group's R is built by ShellR from the listed component types, so a component type
    ''' listed in no group here is left out of these values.
    ''' </summary>
    Public Function RvalueSummary() As ShellComponentList.ShellRsummary
        Dim comptypes As ShellComponent.ShellCompType() = New ShellComponent.ShellCompType() {ShellComponent.ShellCompType.Above_grade_Floor, ShellComponent.ShellCompType.Below_grade_Floor_Center, ShellComponent.ShellCompType.Below_grade_Floor_Perimeter}
        Dim summary As ShellComponentList.ShellRsummary
        summary.FloorR = CSng(ShellR(comptypes))
        comptypes = New ShellComponent.ShellCompType() {ShellComponent.ShellCompType.Above_grade_Wall, ShellComponent.ShellCompType.Below_grade_Wall, ShellComponent.ShellCompType.External_Door, ShellComponent.ShellCompType.Garage_Door}
        summary.WallDoorR = CSng(ShellR(comptypes))
        comptypes = New ShellComponent.ShellCompType() {ShellComponent.ShellCompType.Window}
        summary.WindowR = CSng(ShellR(comptypes))
        comptypes = New ShellComponent.ShellCompType() {ShellComponent.ShellCompType.Cathedral_Ceiling, ShellComponent.ShellCompType.Ceiling_with_Attic}
        summary.CeilingR = CSng(ShellR(comptypes))
        ' Reassigning comptypes before the lambdas is safe because Exists runs at once on this
        ' array.
        comptypes = New ShellComponent.ShellCompType() {ShellComponent.ShellCompType.Below_grade_Floor_Center, ShellComponent.ShellCompType.Below_grade_Floor_Perimeter}
        summary.FloorHasGroundR = Me.Exists(Function(sh) comptypes.Contains(sh.CompTypeID))
        summary.WallHasGroundR = Me.Exists(Function(sh) sh.CompTypeID = ShellComponent.ShellCompType.Below_grade_Wall)
        Return summary
    End Function

    ''' <summary>
    ''' Returns area over UA at a wind of 15 as an area-weighted R. Example: 100 net area and UA 5
    ''' give 20. When UA is 0 it returns a Short -99, so the result is typed Object and callers
    ''' convert it with CSng.
    ''' </summary>
    Private Function ShellR(comptype As ShellComponent.ShellCompType()) As Object
        Dim result As Object
        Dim ua As Single = 0
        Dim area As Single = 0
        For Each comp In Me.FindAll(Function(x) comptype.Contains(x.CompTypeID))
            If comp.Temp = ShellComponent.IndoorTemp.Living_Space Then
                ua += comp.UA(15)
                area += comp.NetArea
            Else
                ' Components outside living space count at 0.57 of both UA and area, so they pull
                ' the average less.
                ua += 0.57F * comp.UA(15)
                area += 0.57F * comp.NetArea
            End If
        Next
        If ua > 0 Then
            result = area / ua
        Else
            result = CShort(-99)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Net-area-weighted SHGC at a wind of 6.15, with the same 0.57 weight outside living space;
    ''' returns 0 when nothing matches.
    ''' </summary>
    Public Function AverageSHGC(comptype As ShellComponent.ShellCompType()) As Single
        Dim avg, weight As Single
        Dim sumShgc As Single = 0
        Dim sumWeight As Single = 0
        For Each comp In Me.FindAll(Function(x) comptype.Contains(x.CompTypeID))
            If comp.Temp = ShellComponent.IndoorTemp.Living_Space Then
                weight = comp.NetArea
            Else
                weight = comp.NetArea * 0.57F
            End If
            Dim shgc As Single
            If comp.CompTypeID = ShellComponent.ShellCompType.Window Then
                ' Window SHGC is turned back from its modified form before averaging, so windows
                ' and opaque parts are combined on one basis.
                shgc = EnergyUtil.WindowSHGCfromModifiedSHGC(comp.SHGC(6.15F))
            Else
                shgc = comp.SHGC(6.15F)
            End If
            sumShgc += weight * shgc
            sumWeight += weight
        Next
        If sumWeight > 0 Then
            avg = sumShgc / sumWeight
        Else
            avg = 0
        End If
        Return avg
    End Function

    ''' <summary>
    ''' Adds one message to msgs for each component with a nonzero certified U-value outside its
    ''' typical min-max range; components without ICertifiedUValueInfo are skipped.
    ''' </summary>
    Public Sub CheckCertifiedUValues(ByVal msgs As List(Of String))
        For Each shell As ShellComponent In Me
            If TypeOf shell Is ICertifiedUValueInfo Then
                Dim icert As ICertifiedUValueInfo = CType(shell, ICertifiedUValueInfo)
                ' A certified value of 0 means none was entered and is never checked; the range
                ' limits themselves are allowed.
                If icert.CertifiedUValue <> 0 AndAlso (icert.CertifiedUValue < icert.MinimumTypicalUValue Or icert.CertifiedUValue > icert.MaximumTypicalUValue) Then
                    Dim descr As String = shell.IDname & " " & Solnoria.Lib.DataAttributes.Utilities.GetEnumDescription(Of ShellComponent.ShellCompType)(shell.CompTypeID)
                    msgs.Add(String.Format("The {0} has a Certified U-value of {1}, which is outside the typical range of {2} - {3}.", descr, icert.CertifiedUValue, icert.MinimumTypicalUValue, icert.MaximumTypicalUValue))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs Calculate first so that TotalR and the derived values listed reflect the current
    ''' net-to-gross factors; U-value is printed as 1/TotalR.
    ''' </summary>
    Public Function ListComponents() As String
        Calculate()
        Dim str As String = ""
        For Each shell As ShellComponent In Me
            str &= String.Format("Type: {0:G}, Name: {1}, GrArea: {2:0}, R-value: {3:0.00}, U-value: {4:0.000}" & vbCrLf, shell.CompTypeID, shell.IDname, shell.GrossArea, shell.TotalR, 1 / shell.TotalR)
            If shell.CompTypeID = ShellComponent.ShellCompType.Window Then
                Dim window As Sh_Window = CType(shell, Sh_Window)
                str &= String.Format("    SHGC: {0:0.000}, Interior Shade Cooling: {1:0.00}, Int Shade Heating: {2:0.00}" & vbCrLf, window.SHGC(15), window.InteriorShadeFracCooling, window.InteriorShadeFracHeating)
            End If
            If shell.CompTypeID = ShellComponent.ShellCompType.Below_grade_Wall Then
                Dim bwall As Sh_BelowWall = CType(shell, Sh_BelowWall)
                ' Below-grade walls also show the assembly U-value from Comp1R and whether they
                ' are crawl or basement walls.
                str &= String.Format("    Assembly U-value: {0:0.000}, {1}", 1 / bwall.Comp1R, IIf(bwall.IsCrawlWall, "Crawl Wall", "Basement Wall")) & vbCrLf
            End If
        Next
        Return str
    End Function

End Class
