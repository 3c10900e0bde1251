Imports AkWarmCalc.EnergyUtil

<Serializable>
Public MustInherit Class Sh_BelowFloor
    Inherits ShellComponent

    ''' <summary>
    ''' The insulation R plus fixed 0.3 and 1.23 layers plus the still-air film for downward heat
    ''' flow.
    ''' </summary>
    Protected Function BelowFloorCompR(insul As InsulLayer) As Single
        'Sets component R-value

        Return insul.Rvalue + 0.3 + 1.23F + StillAirFilmR(FlowDir.Down) '!Compoent R-value, R/inch*inches, plus =Existing Floor,(above) sheetrock, plus still air film
    End Function

    Protected Function RwithGround(Xstart As Single, Xend As Single, Rother As Single, Depth As Single) As Single
        '   Integrate retarding effect of ground coupling for zone of floor
        '           Modification to linear flow model required to avoid zone
        '           between basement and outside
        '           This is adjusted from original approach, which allowed
        '           exposed area near the wall.  This area was accounted
        '           for already in the Wall routines.  This forces
        '           the coupling to insulation/foundation/skirt combination

        Dim Rg = GroundRvalue()
        Dim alpha As Single = Math.PI * Rg '               Eq. 5-41 in ASHRAE handbook
        Dim beta As Single = Math.PI / 2 * Rg * Depth + Rother
        ' This is the average of 1/(alpha*x + beta) over the zone, so the result is the inverse of
        ' the mean U. Xend must differ from Xstart, or this divides by zero.
        Dim integ As Single = CSng((Math.Log(alpha * Xend + beta) - Math.Log(alpha * Xstart + beta)) / alpha) / (Xend - Xstart)
        Return 1.0 / integ          'invert for R-value
    End Function


    Public Overrides Function UAair(SurfaceWind As Single) As Single

        Dim ifcp As Single
        ' -99 means there is no second component.
        If Comp2R <> -99.0F Then
            'Minimize effect of possible concentrated component R-value when overhang
            ifcp = 1.0 / ((1.0 / Comp1R + 1.0 / Comp2R) * 0.5)
        Else
            ifcp = Comp1R
        End If

        Dim Rdif As Single = TotalR - ifcp
        ' Capped at 1. Rdif of 3 gives 0.5, so half of the UA counts as air UA.
        Dim Fdif As Single = Math.Min(1.0, Rdif / 6.0)      'fraction of region near wall or overhang to include in airUA

        Return UA(SurfaceWind) * (1.0 - Fdif)
    End Function

    Public Overrides ReadOnly Property ShellCateg() As ShellComponentList.ShellCategory 'Tells what category the particular component is
        Get
            Return ShellComponentList.ShellCategory.Floor
        End Get
    End Property

    Public Overrides ReadOnly Property UAcateg() As ShellComponentList.UAcategory   'Tell which category UA is added to for summary
        Get
            Return ShellComponentList.UAcategory.Floor
        End Get
    End Property

    Public Overrides ReadOnly Property NetToGrossCateg() As ShellComponentList.NetToGrossCategory
        Get
            Return ShellComponentList.NetToGrossCategory.None
        End Get
    End Property


    Protected Overrides ReadOnly Property RisAffectedByWind As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub AddToAreaSummary(summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
        ' Gross area is filed under this component's indoor temperature.
        summary(Temp).AddTo(ShellComponentList.AreaCategory.Floor, GrossArea)
    End Sub

End Class
