' Models a below-grade foundation wall as a shell component. It validates entry, computes R-values
' and reports areas, heat loss and an HPXML foundation-wall element. UpdateRvalues chooses an
' assembly calculation by WallType to set mComp1R and mCompInsulationR, applies the
' insulation-quality multiplier, then calls UpdateTotalR, which adds earth resistance over the
' buried depth. AboveFraction, derived from GradeDistance and WallHeight, splits the wall into
' exposed and buried parts for NetArea, SHGC, UAair, the area summary and UpdateTotalR. The
' inherited fields mComp1R, mTotalR and mNetToGrossMult carry state between these members.
Imports System.Xml.Serialization
Imports DataAttributes
Imports AkWarmEnergyLibrary

<Serializable()> _
Public Class Sh_BelowWall
    Inherits ShellComponent
#Region "Enums"
    Public Enum BelowWallType
        ''' <summary>
        ''' Missing takes Constants.Missing_Int so the InvalidValueAttribute on WallType can flag an
        ''' unselected type.
        ''' </summary>
        <EnumDescriptionAttribute("[Missing]")> Missing = Constants.Missing_Int
        <EnumDescriptionAttribute("Masonry")> Masonry = 0
        <EnumDescriptionAttribute("Strapped Masonry")> Strapped_Masonry = 1
        <EnumDescriptionAttribute("All Weather Wood")> All_Weather_Wood = 2
    End Enum
#End Region 'Enums

#Region "Fields"
    Private mWallHeight As Single = 0
    Private mGradeDistance As Single = 0
    Private mWallType As BelowWallType = BelowWallType.Missing
    Private mInsulSheathing As New InsulLayer
    Private mMasonry As Short = Constants.Missing_Int
    Private mFrameSection As New FrameCavity
    Private mIsCrawlWall As Boolean = False
    Private mHasWindowsDoors As Boolean = False
#End Region 'Fields

#Region "Constructors"
#End Region 'Constructors

#Region "Properties"
    ''' <summary>
    ''' The range attribute sets a lower bound of 0.01 with this message.
    ''' </summary>
    <ValidNumberRangeAttribute(0.01, Message:="Please enter a Wall height.")> _
    Public Property WallHeight() As Single
        Get
            Return mWallHeight
        End Get
        Set(value As Single)
            mWallHeight = value
        End Set
    End Property
    ''' <summary>
    ''' Height of the wall above grade, in WallHeight's units. Zero or negative means fully buried.
    ''' UpdateTotalR reads a negative value as the depth from the wall top down to grade.
    ''' </summary>
    Public Property GradeDistance() As Single
        Get
            Return mGradeDistance
        End Get
        Set(value As Single)
            mGradeDistance = value
        End Set
    End Property
    ''' <summary>
    ''' The Missing_Int constant is cast to Short so it matches the Missing enum member.
    ''' </summary>
    <InvalidValueAttribute(CType(Constants.Missing_Int, Short), Message:="Please select a wall type.")> _
    Public Property WallType() As BelowWallType
        Get
            Return mWallType
        End Get
        Set(value As BelowWallType)
            mWallType = value
        End Set
    End Property
    Public Property InsulSheathing() As InsulLayer
        Get
            Return mInsulSheathing
        End Get
        Set(value As InsulLayer)
            mInsulSheathing = value
        End Set
    End Property
    ''' <summary>
    ''' Library ID of the masonry entry, read by EnergyUtil.MasonryR and by the energy-library
    ''' lookup in AddToHPXML; Missing_Int when unset.
    ''' </summary>
    Public Property Masonry() As Short
        Get
            Return mMasonry
        End Get
        Set(value As Short)
            mMasonry = value
        End Set
    End Property
    Public Property FrameSection() As FrameCavity
        Get
            Return mFrameSection
        End Get
        Set(value As FrameCavity)
            mFrameSection = value
        End Set
    End Property
    Public Property IsCrawlWall() As Boolean
        Get
            Return mIsCrawlWall
        End Get
        Set(value As Boolean)
            mIsCrawlWall = value
        End Set
    End Property
    Public Property HasWindowsDoors() As Boolean
        Get
            Return mHasWindowsDoors
        End Get
        Set(value As Boolean)
            mHasWindowsDoors = value
        End Set
    End Property
#End Region 'Properties

#Region "Functions"
#Region "Private Functions"
#End Region 'Private Functions

#Region "Common Functions - May be overridden"
#End Region 'Common Functions - May be overridden

#Region "Common Functions - May not be overridden"
#End Region 'Common Functions - May not be overridden

#Region "Specific ShellComponent Subs and Functions"
    ''' <summary>
    ''' Collects messages keyed by property path instead of throwing, so one pass can report several
    ''' problems. A Size subtotal text containing "error" in any case takes precedence over the
    ''' length check. An InsulID of -9 is exempt from the thickness checks.
    ''' </summary>
    <CheckData()> _
    Sub ValidateDataBW(msgs As MessageList)
        If Size.Subtotals.ToLower.Contains("error") Then
            msgs.AddMessage("Size", "Please enter a valid expression for the Length of the Below-Grade wall.")
        ElseIf Size.Value <= 0 Then
            msgs.AddMessage("Size", "Please enter the Length of the Below-Grade wall.")
        End If
        If InsulSheathing.InsulID = Constants.Missing_Int Then
            msgs.AddMessage("InsulSheathing.InsulID", "You must choose an Insulating Sheathing Entry.  [None] is an option.")
        End If
        If InsulSheathing.InsulID <> -9 And InsulSheathing.Thickness <= 0 Then
            msgs.AddMessage("InsulSheathing.Thickness", "Please enter an insulation Thickness greater than 0 or select [None] for the insulation type if there is no insulating sheathing.")
        End If
        ' Masonry must be chosen for every wall type except All_Weather_Wood, including an
        ' unselected type.
        If WallType <> BelowWallType.All_Weather_Wood And Masonry = Constants.Missing_Int Then
            msgs.AddMessage("Masonry", "Please select a Type of Masonry.")
        End If
        ' Framing and cavity checks apply to every type except plain Masonry, including an
        ' unselected type.
        If WallType <> BelowWallType.Masonry Then
            If FrameSection.FrameType = Constants.Missing_Int Then
                msgs.AddMessage("FrameSection.FrameType", "Please select a Type of Framing.")
            End If
            If FrameSection.Insulation.InsulID = Constants.Missing_Int Then
                msgs.AddMessage("FrameSection.Insulation.InsulID", "Please select a Cavity Insulation type.  [None] is an option.")
            End If
            If FrameSection.Insulation.InsulID <> -9 And FrameSection.Insulation.Thickness <= 0 Then
                msgs.AddMessage("FrameSection.Insulation.Thickness", "Please enter an Insulation Thickness greater than 0.  Choose [None] for the insulation type if there is no insulation.")
            End If
        End If
    End Sub
    <XmlIgnore()>
    Public Overrides ReadOnly Property GrossArea() As Single
        Get
            ' Length times height, e.g. 30 × 8 = 240.
            Return Size.Value * WallHeight
        End Get
    End Property
    Public Overrides Function SHGC(ByVal windspeed As Single) As Single
        ' Scales the opaque solar gain by AboveFraction so the buried part gains nothing.
        Return EnergyUtil.OpaqueSHGC(mComp1R, windspeed) * AboveFraction
    End Function
    <XmlIgnore()>
    Public ReadOnly Property AboveFraction() As Single
        Get
            Dim aboveFrac As Single
            ' Zero or negative grade distance returns 0 before any division. The division below is
            ' reached only when 0 < GradeDistance < WallHeight, e.g. 2 / 8 = 0.25.
            If GradeDistance <= 0 Then       'entirely below grade
                aboveFrac = 0
            ElseIf GradeDistance >= WallHeight Then  'entirely above grade
                aboveFrac = 1
            ElseIf WallHeight <= 0 Then         'no grade distance and no wall height
                aboveFrac = 0
            Else
                aboveFrac = GradeDistance / WallHeight
            End If
            Return aboveFrac
        End Get
    End Property
    <XmlIgnore()>
    Public Overrides ReadOnly Property NetArea() As Single
        Get
            ' Only the above-grade share is reduced by the net-to-gross multiplier; the buried
            ' share counts in full. For gross 240, fraction 0.25 and multiplier 0.9: 240×0.25×0.9
            ' + 240×0.75 = 54 + 180 = 234.
            Return GrossArea * AboveFraction * mNetToGrossMult + GrossArea * (1.0 - AboveFraction)
        End Get
    End Property
    ''' <summary>
    ''' Gives partial credit for earth cover on the buried part. uaWithAccounting is the UA the
    ''' exposed part alone would have with an outside air film. uDiff is the remaining UA, assigned
    ''' to the buried part. From uDiff an effective earth R is inferred, and up to R-6 a
    ''' proportional share of uDiff is removed. Example: uaTotal 40, uaWithAccounting 10, so uDiff
    ''' is 30. Buried area 180 gives 180/30 = 6; less Comp1R 3 leaves 3. The factor is then 0.5, so
    ''' the result is 40 − 15 = 25.
    ''' </summary>
    Public Overrides Function UAair(ByVal SurfaceWind As Single) As Single
        Dim uaTotal As Single = UA(SurfaceWind)
        Dim uaWithAccounting As Single
        If AboveFraction < 1 Then     'account for uPerim with semi-buried earth insulation
            uaWithAccounting = GrossArea * AboveFraction * mNetToGrossMult / (mComp1R + EnergyUtil.MovingAirFilmR)
        Else                         'don't use where below grade portion is known
            ' With a fully exposed wall, uDiff becomes 0, the factor is 0 and UA is returned
            ' unchanged.
            uaWithAccounting = uaTotal    'explicitly, this gives 100% above grade credit
        End If

        Dim uDiff As Single = uaTotal - uaWithAccounting
        Dim RiseductFactor As Single
        If uDiff > 0 Then
            Dim realRgnd As Single = CSng(GrossArea * (1.0 - AboveFraction) / uDiff) - Comp1R
            RiseductFactor = Math.Min(1, realRgnd / 6) 'no additional credit >= r-6 earth insul
        Else
            RiseductFactor = 0
        End If
        Return uaTotal - uDiff * RiseductFactor
    End Function
    <XmlIgnore()>
    Public Overrides Property CompTypeID() As ShellComponent.ShellCompType
        Get
            Return ShellComponent.ShellCompType.Below_grade_Wall
        End Get
        Set(value As ShellComponent.ShellCompType)

        End Set
    End Property
    <XmlIgnore()>
    Public Overrides ReadOnly Property ShellCateg() As ShellComponentList.ShellCategory
        Get
            Return ShellComponentList.ShellCategory.Wall
        End Get
    End Property
    <XmlIgnore()>
    Public Overrides ReadOnly Property UAcateg() As ShellComponentList.UAcategory
        Get
            Return ShellComponentList.UAcategory.WallDoor
        End Get
    End Property
    <XmlIgnore()>
    Public Overrides ReadOnly Property NetToGrossCateg() As ShellComponentList.NetToGrossCategory
        Get
            ' Only walls flagged HasWindowsDoors join the wall net-to-gross category.
            If HasWindowsDoors Then
                Return ShellComponentList.NetToGrossCategory.Wall
            Else
                Return ShellComponentList.NetToGrossCategory.None
            End If
        End Get
    End Property
    <XmlIgnore()>
    Protected Overrides ReadOnly Property RisAffectedByWind() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides Sub AddToAreaSummary(ByVal summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
        ' Records full gross area as below-grade wall area and the exposed share separately, both
        ' under this component's indoor temperature.
        summary(Temp).AddTo(ShellComponentList.AreaCategory.BlwWall, GrossArea)
        summary(Temp).AddTo(ShellComponentList.AreaCategory.AbBlwWall, GrossArea * AboveFraction)
    End Sub
    Protected Overrides Sub UpdateRvalues()
        ' Masonry sums inside air film, sheathing and masonry R in series. The framed types use
        ' parallel-path calculations. The quality multiplier is applied afterwards, and
        ' UpdateTotalR must run last because it reads the adjusted mComp1R.
        Select Case WallType
            Case BelowWallType.Masonry
                mComp1R = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Horizontal) + InsulSheathing.Rvalue + EnergyUtil.MasonryR(Masonry)
                mCompInsulationR = InsulSheathing.Rvalue
            Case BelowWallType.Strapped_Masonry
                CalcRStrappedMasonryWall()
            Case BelowWallType.All_Weather_Wood
                CalcRAllWxWoodWall()
        End Select
        mComp1R *= EnergyUtil.InsulQualityMult(InsulQuality)
        UpdateTotalR()
    End Sub
    ''' <summary>
    ''' Computes UA per unit wall length. The exposed height conducts through the assembly plus an
    ''' outside air film. Across the buried depth, earth resistance grows linearly with depth, so
    ''' the UA integrates 1/(R + k·d) from the depth of grade below the wall top to the depth of the
    ''' wall bottom, giving ln((R + k·d2)/(R + k·d1))/k. The effective R is the weighted height
    ''' divided by that UA.
    ''' </summary>
    Public Overrides Sub UpdateTotalR()
        Dim rGroundEarth As Single = EnergyUtil.GroundRvalue() * Math.PI / 2
        Dim uaGrade As Single
        If GradeDistance > 0 Then    'portion above frost  
            uaGrade = Math.Min(GradeDistance, WallHeight) * mNetToGrossMult / (mComp1R + EnergyUtil.MovingAirFilmR)
        Else
            uaGrade = 0
        End If

        If GradeDistance < WallHeight Then
            Dim DistanceToGrade As Single
            Dim DistanceBelowGrade As Single
            ' A negative GradeDistance puts the wall top that far below grade, so the integration
            ' starts at that depth and the bottom sits at WallHeight plus that depth.
            DistanceToGrade = CType(IIf(GradeDistance < 0, -GradeDistance, 0), Single)
            DistanceBelowGrade = WallHeight - GradeDistance
            uaGrade += Math.Log((mComp1R + rGroundEarth * DistanceBelowGrade) / (mComp1R + rGroundEarth * DistanceToGrade)) / rGroundEarth
        End If
        Dim sumdims As Single
        ' Weighted height mirrors NetArea per unit length: exposed height scaled by the multiplier
        ' plus buried height in full.
        sumdims = WallHeight * AboveFraction * mNetToGrossMult + WallHeight * (1.0 - AboveFraction)
        If uaGrade > 0 Then
            mTotalR = sumdims / uaGrade
        Else
            ' With no conducting path computed, falls back to the assembly R plus the outside air
            ' film.
            mTotalR = mComp1R + EnergyUtil.MovingAirFilmR
        End If
    End Sub
    ''' <summary>
    ''' Parallel-path R for strapped masonry. The framing fraction comes from CalcFraction using the
    ''' frame spacing and thickness, and the cavity takes the residual fraction. Both paths share
    ''' the edge R of air film, sheathing and masonry. mCompInsulationR counts sheathing plus cavity
    ''' insulation only.
    ''' </summary>
    Private Sub CalcRStrappedMasonryWall()
        Dim RfromFramingEdge As Single = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Horizontal) + InsulSheathing.Rvalue + EnergyUtil.MasonryR(Masonry)
        Dim RfromCavity As Single = FrameSection.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RfromFraming As Single = FrameSection.FrameR()

        Dim CovsFrames As New SectionList
        Dim FramingSec As New Section
        FramingSec.CalcFraction(0.8F, 0.45F, 0.8F, FrameSection.Spacing, FrameSection.FrameThickness)
        FramingSec.RValue = RfromFramingEdge + RfromFraming
        CovsFrames.Add(FramingSec)        'add framing

        CovsFrames.Add(New Section(CovsFrames.ResidualFraction, RfromFramingEdge + RfromCavity))      'add cavity
        mComp1R = CovsFrames.Rvalue
        mCompInsulationR = InsulSheathing.Rvalue + FrameSection.Insulation.Rvalue
    End Sub
    ''' <summary>
    ''' Same parallel-path structure as the strapped masonry wall, but a fixed 0.9375 replaces the
    ''' masonry R on the edge path and the third CalcFraction argument differs.
    ''' </summary>
    Public Sub CalcRAllWxWoodWall()
        Dim RfromFramingEdge As Single = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Horizontal) + InsulSheathing.Rvalue + 0.9375F
        Dim RfromCavity As Single = FrameSection.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RfromFraming As Single = FrameSection.FrameR()

        Dim CovsFrames As New SectionList
        Dim FramingSec As New Section
        FramingSec.CalcFraction(0.8F, 0.45F, 0.55F, FrameSection.Spacing, FrameSection.FrameThickness)
        FramingSec.RValue = RfromFramingEdge + RfromFraming
        CovsFrames.Add(FramingSec)        'add framing

        CovsFrames.Add(New Section(CovsFrames.ResidualFraction, RfromFramingEdge + RfromCavity))      'add cavity
        mComp1R = CovsFrames.Rvalue
        mCompInsulationR = InsulSheathing.Rvalue + FrameSection.Insulation.Rvalue
    End Sub
    Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)
        ' Creates the foundation-wall container with an empty array on first use so AddToArray has
        ' a target. Enclosure.Foundations is read without being created, so at least one
        ' foundation must already exist.
        If Enclosure.FoundationWalls Is Nothing Then
            Enclosure.FoundationWalls = New HPXML.EnclosureFoundationWalls
            Enclosure.FoundationWalls.FoundationWall = {}
        End If
        ' The same ID is used for the foundation's idref and as the prefix of the insulation ID,
        ' so the reference resolves to this element.
        Dim wallID As String = "ShellComp-" & ID & "-" & IDname_for_XML & "-FoundationWall"
        Dim FW As New HPXML.EnclosureFoundationWallsFoundationWall With {.SystemIdentifier = New HPXML.SystemIdentifiersInfoType() With {.id = wallID}}

        'Attach it to one of the foundations (but not always the first one)
        Dim fdn As HPXML.EnclosureFoundationsFoundation
        ' Cool-temperature walls attach to the second foundation when more than one exists; all
        ' others attach to the first.
        If Temp = IndoorTemp.Cool AndAlso Enclosure.Foundations.Foundation.Length > 1 Then
            fdn = Enclosure.Foundations.Foundation(1)
        Else
            fdn = Enclosure.Foundations.Foundation(0)
        End If
        HPXML.HPXML.AddToArray(fdn.AttachedToFoundationWall, New HPXML.LocalReference() With {.idref = wallID})
        With FW
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
            .Area = New HPXML.SurfaceArea With {.Value = GrossArea}
            .ExteriorAdjacentTo = New HPXML.AdjacentTo() With {.Value = HPXML.AdjacentTo_simple.ground}
            If IsCrawlWall Then
                .InteriorAdjacentTo = New HPXML.AdjacentTo() With {.Value = HPXML.AdjacentTo_simple.crawlspace}
            ElseIf Temp = IndoorTemp.Cool Then
                .InteriorAdjacentTo = New HPXML.AdjacentTo() With {.Value = HPXML.AdjacentTo_simple.basementunconditioned}
            Else
                .InteriorAdjacentTo = New HPXML.AdjacentTo() With {.Value = HPXML.AdjacentTo_simple.basementconditioned}
            End If
            ' Depth below grade is height minus grade distance: 8 and 2 give 6, and a negative
            ' grade distance gives a depth greater than the height.
            .DepthBelowGrade = New HPXML.LengthMeasurement With {.Value = WallHeight - GradeDistance}
            .Height = New HPXML.LengthMeasurement With {.Value = WallHeight}
            ' Strapped masonry is also reported as concrete block. Wood walls get no thickness,
            ' and an unselected type writes no Type.
            Select Case WallType
                Case BelowWallType.Masonry, BelowWallType.Strapped_Masonry
                    .Type = New HPXML.FoundationWallType() With {.Value = HPXML.FoundationWallType_simple.concreteblock}
                    .Thickness = New HPXML.LengthMeasurement With {.Value = PrimaryWallThickness}
                Case BelowWallType.All_Weather_Wood
                    .Type = New HPXML.FoundationWallType() With {.Value = HPXML.FoundationWallType_simple.wood}
            End Select
            Dim insul As New HPXML.FoundationWallInsulationInfo() With {.SystemIdentifier = New HPXML.SystemIdentifiersInfoType() With {.id = wallID & "-Insulation"}}
            ' Uses TotalR from UpdateTotalR, which already includes the earth resistance, rounded
            ' to two places.
            insul.AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero With {.Value = Math.Round(TotalR, 2)}
            With insul
                ' Layers are added only for entries that are neither none nor missing: continuous
                ' sheathing, cavity insulation and a continuous masonry layer named from the
                ' library. The cavity layer is written whenever its ID is set, even on plain
                ' masonry walls.
                If Not Constants.NoneOrMissing(InsulSheathing.InsulID) Then
                    HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_FoundationWallInsulationLayer(HPXML.InstallationType_simple.continuous))
                End If
                If Not Constants.NoneOrMissing(FrameSection.Insulation.InsulID) Then
                    HPXML.HPXML.AddToArray(.Layer, FrameSection.Insulation.AsHPXML_FoundationWallInsulationLayer(HPXML.InstallationType_simple.cavity))
                End If
                If Not Constants.NoneOrMissing(Masonry) Then
                    Dim Mas As AkWarmEnergyLibraryEntities.Masonry = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Masonry)(Masonry)
                    Dim layer As New HPXML.FoundationWallInsulationLayerInfo()
                    With layer
                        .NominalRValue = New HPXML.RValue() With {.Value = Math.Round(CDbl(Mas.RValue), 2)}
                        .InsulationMaterial = New HPXML.InsulationMaterial() With {.Item = New HPXML.HPXMLString With {.Value = Mas.Name}, .ItemElementName = HPXML.ItemChoiceType5.Other}
                        .Thickness = New HPXML.LengthMeasurement() With {.Value = Constants.PrimaryWallThickness}
                        .InstallationType = New HPXML.InstallationType() With {.Value = HPXML.InstallationType_simple.continuous}
                    End With

                    HPXML.HPXML.AddToArray(.Layer, layer)
                End If
                ' Insulation-quality values other than these three leave InsulationCondition
                ' unset.
                Select Case InsulQuality
                    Case EnergyUtil.InsulationQuality.OK : .InsulationCondition = New HPXML.InsulationCondition() With {.Value = HPXML.InsulationCondition_simple.Good}
                    Case EnergyUtil.InsulationQuality.Damaged : .InsulationCondition = New HPXML.InsulationCondition() With {.Value = HPXML.InsulationCondition_simple.fair}
                    Case EnergyUtil.InsulationQuality.Very_Damaged : .InsulationCondition = New HPXML.InsulationCondition() With {.Value = HPXML.InsulationCondition_simple.Poor}
                End Select
            End With
            .Insulation = insul
        End With
        With Enclosure.FoundationWalls
            ' The wall is appended only after all its fields are filled in.
            HPXML.HPXML.AddToArray(.FoundationWall, FW)
        End With
    End Sub
#End Region 'Specific ShellComponent Methods

#End Region 'Functions
End Class
