' Models an above-grade floor shell component. It holds the floor's exposure, framing type and
' three insulation layers, and checks those layers for missing types or zero thickness.
' UpdateRvalues builds a framing section and a between-joist section and area-averages them into
' mComp1R, mTotalR and mCompInsulationR. AddToHPXML writes the floor into an HPXML enclosure,
' reading TotalR and repeating the framing-fraction call. Exposure drives both the R-value Select
' Case and the HPXML adjacency Select Case, so a new exposure value must be handled in both.
Imports DataAttributes

<Serializable()> Public Class Sh_AboveFloor
    Inherits ShellComponent

    ''' <summary>
    ''' Starting at Missing (-99) matches the InvalidValue attribute on Exposure, so a floor fails
    ''' validation until an exposure is chosen.
    ''' </summary>
    Private mExposure As FloorExposure = FloorExposure.Missing
    Private mFrameType As ShellComponent.FramingType = ShellComponent.FramingType.Standard
    ''' <summary>
    ''' Each layer starts as a new InsulLayer. ValidateDataAbF, UpdateRvalues and AddToHPXML
    ''' dereference these layers without null checks.
    ''' </summary>
    Private mInsulSheathing As New InsulLayer
    Private mInsideInsul As New InsulLayer
    Private mOutsideInsul As New InsulLayer

#Region " Constructor "
    Public Sub New()

    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' The numbers are not in listed order (Cantilever is 4). In a Serializable class, enum fields
    ''' are stored by number, so renumbering changes what saved values map to.
    ''' </summary>
    Public Enum FloorExposure
        Missing = -99
        On_Pilings = 0
        Cantilever = 4
        Leaky_Crawlspace = 1
        Tight_Crawlspace = 2
        Insulated_Crawlspace = 3
    End Enum


    <InvalidValue(-99, Message:="Please Select a Floor Exposure for the Floor.")> _
    Public Property Exposure() As FloorExposure
        Get
            Return mExposure
        End Get
        Set(value As FloorExposure)
            mExposure = value
        End Set
    End Property

    Public Property FrameType() As ShellComponent.FramingType
        Get
            Return mFrameType
        End Get
        Set(value As ShellComponent.FramingType)
            mFrameType = value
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

    Public Property InsideInsul() As InsulLayer
        Get
            Return mInsideInsul
        End Get
        Set(value As InsulLayer)
            mInsideInsul = value
        End Set
    End Property

    Public Property OutsideInsul() As InsulLayer
        Get
            Return mOutsideInsul
        End Get
        Set(value As InsulLayer)
            mOutsideInsul = value
        End Set
    End Property
#End Region

#Region " Data Attributes "
    ''' <summary>
    ''' Runs two independent passes. The first flags any layer whose InsulID is -99. The second
    ''' demands a positive thickness for any layer whose InsulID is not -9. A -99 layer with zero
    ''' thickness therefore gets both messages.
    ''' </summary>
    <CheckData()> _
    Public Sub ValidateDataAbF(ByVal msgs As MessageList)
        'validate the insulation layers
        If Me.InsulSheathing.InsulID = -99 Then
            msgs.AddMessage("InsulSheathing.InsulID", "Please Enter an Insulating Sheathing Type. [None] is an option.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If Me.InsideInsul.InsulID = -99 Then
            msgs.AddMessage("InsideInsul.InsulID", "Please Enter a Top Insulation Type.  [None] is an option.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If Me.OutsideInsul.InsulID = -99 Then
            msgs.AddMessage("OutsideInsul.InsulID", "Please Enter a Bottom Insulation Type.  [None] is an option.", True, ValidationMessage.SeverityLevel.Error)
        End If

        If Me.InsulSheathing.InsulID <> -9 And _
            Me.InsulSheathing.Thickness <= 0 Then
            msgs.AddMessage("InsulSheathing.Thickness", "Please Enter an Insulating Sheathing Thickness greater than 0.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If Me.InsideInsul.InsulID <> -9 And _
            Me.InsideInsul.Thickness <= 0 Then
            msgs.AddMessage("InsideInsul.Thickness", "Please Enter a Top Insulation Layer Thickness greater than 0.", True, ValidationMessage.SeverityLevel.Error)
        End If
        If Me.OutsideInsul.InsulID <> -9 And _
            Me.OutsideInsul.Thickness <= 0 Then
            msgs.AddMessage("OutsideInsul.Thickness", "Please Enter a Bottom Insulation Layer Thickness greater than 0.", True, ValidationMessage.SeverityLevel.Error)
        End If

    End Sub
#End Region

#Region " Functions "
    ''' <summary>
    ''' The setter ignores its value, so the type stays Above_grade_Floor even when something
    ''' assigns to it.
    ''' </summary>
    Public Overrides Property CompTypeID() As ShellComponent.ShellCompType
        Get
            Return ShellComponent.ShellCompType.Above_grade_Floor
        End Get
        Set(value As ShellComponent.ShellCompType)
            'do nothing - prevent the value from being set
        End Set
    End Property

    Public Overrides ReadOnly Property ShellCateg As ShellComponentList.ShellCategory
        Get
            Return ShellComponentList.ShellCategory.Floor
        End Get
    End Property

    Public Overrides ReadOnly Property UAcateg As ShellComponentList.UAcategory
        Get
            Return ShellComponentList.UAcategory.Floor
        End Get
    End Property

    Public Overrides ReadOnly Property NetToGrossCateg As ShellComponentList.NetToGrossCategory
        Get
            Return ShellComponentList.NetToGrossCategory.None
        End Get
    End Property

    Protected Overrides ReadOnly Property RisAffectedByWind() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The same gross area is counted twice for this component's Temp. For example, a 500 sq ft
    ''' floor adds 500 to Floor and 500 to AbFloor.
    ''' </summary>
    Public Overrides Sub AddToAreaSummary(ByVal summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
        summary(Temp).AddTo(ShellComponentList.AreaCategory.Floor, GrossArea)
        summary(Temp).AddTo(ShellComponentList.AreaCategory.AbFloor, GrossArea)
    End Sub

    ''' <summary>
    ''' Computes two parallel heat paths, joists and the bays between them, and averages them by
    ''' area fraction. It then applies the insulation-quality multiplier and finally adds the
    ''' crawlspace buffer resistance.
    ''' </summary>
    Protected Overrides Sub UpdateRvalues()

        Dim secMain As New Section
        Dim secFrame As New Section
        'set up the joist assembly -- the framing is sitting on the insulating sheathing
        Dim FramingFraction As Single
        ' Spacing is fixed at 16 here regardless of frame type; only the last CalcFraction
        ' argument changes. AddToHPXML repeats these exact arguments.
        If FrameType = FramingType.Advanced Then
            FramingFraction = 1.5
        Else
            FramingFraction = 0.4
        End If
        secFrame.CalcFraction(0.575, 0.52, 0.575, 16, FramingFraction)
        ' should be: 1.5 for 2x10 @ 16 in
        ' 0.4 for 2x8 @ 24 in
        ' 0.4 for 2x6 @ 16 in
        secMain.Fraction = 1 - secFrame.Fraction


        'Framing and sheathing RSG-3.08 - 12.4.4
        'the R-value of the building paper is ignored
        Dim framingRSG As Single = 0
        ' The framing path starts with a downward still-air film plus two fixed material
        ' resistances. The insulating sheathing is then added. This framingRSG is shared by both
        ' sections.
        framingRSG = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Down) + 1.23F + 1.40625F
        'insulating sheathing
        framingRSG += InsulSheathing.Rvalue
        ' Joist depth is taken as the combined insulation thickness, but never less than 9.25. For
        ' example, layers of 5.5 and 6 give 11.5, so frame R = 11.5 × 1.25 + framingRSG = 14.375 +
        ' framingRSG. Layers of 3.5 and 0 use 9.25, giving 11.5625 + framingRSG.
        Dim FullJoistDepth As Single = InsideInsul.Thickness + OutsideInsul.Thickness
        Dim AssumedJoistDepth As Single = 9.25 'assume 2x10 as most common
        'if deeper joists are used, then increase the R-value of the framing
        Dim DeepJoistDepth As Single = If(FullJoistDepth > AssumedJoistDepth, _
                                           FullJoistDepth, AssumedJoistDepth)

        ' framing R = thermal resistance of joists plus average thickness of
        '  exterior sheathing adjusted for degree of wind exposure
        secFrame.RValue = DeepJoistDepth * 1.25F + framingRSG

        'Main section (between joists) RSG-3.09
        Dim MainRsg As Single = InsideInsul.Rvalue + OutsideInsul.Rvalue
        Dim ExtraR As Single = 0

        ' Missing matches neither case. ExtraR stays 0, secMain.RValue is not assigned here, and
        ' neither section gets an underside film.
        Select Case Exposure
            Case FloorExposure.On_Pilings, FloorExposure.Cantilever
                'enter total pilings area, HXPML allows it to be entered like a 
                'vented crawlspace so the entry is idealized rather than literal.
                ExtraR = 0

                ' This is a wind-exposed film plus a fixed underside resistance, used for floors
                ' open to outside air.
                Dim r_outsideAir As Single = EnergyUtil.MovingAirFilmR(15) + 0.46875F
                ' This term covers the empty depth below thin insulation. For example, 9.25 − 5.5
                ' gives a 3.75 in gap. When insulation fills or exceeds 9.25 the gap argument is
                ' 0.
                Dim rInsulBelow As Single = EnergyUtil.AirGapR(DeepJoistDepth - FullJoistDepth, EnergyUtil.FlowDir.Down)
                secMain.RValue = framingRSG + rInsulBelow + MainRsg + r_outsideAir
                ' The frame section gets the same outside resistance, so both paths end at the
                ' same exterior surface.
                secFrame.AddR(r_outsideAir)

            Case FloorExposure.Leaky_Crawlspace, FloorExposure.Tight_Crawlspace, FloorExposure.Insulated_Crawlspace
                'main section
                Dim rInsulBelow As Single = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Down)
                ' Crawlspace floors use a still downward film instead of the wind film and have no
                ' air-gap term. The crawlspace itself is credited later through ExtraR.
                secMain.RValue = framingRSG + MainRsg + rInsulBelow
                secFrame.AddR(rInsulBelow)

                Select Case Exposure
                    ' ExtraR is added after the quality multiplier, so the crawlspace buffer is
                    ' never scaled by insulation damage. For example, an averaged R of 20 with
                    ' multiplier 1 becomes 22.83 for a leaky crawlspace.
                    Case FloorExposure.Leaky_Crawlspace : ExtraR = 2.83
                    Case FloorExposure.Tight_Crawlspace : ExtraR = 3.74
                    Case FloorExposure.Insulated_Crawlspace : ExtraR = 7.56
                End Select

        End Select

        'Area weighted average RSG-3.10
        Dim secList As New SectionList
        secList.Add(secMain)
        secList.Add(secFrame)

        ' SectionList.Rvalue combines the main and frame sections using their fractions.
        mComp1R = EnergyUtil.InsulQualityMult(InsulQuality) * secList.Rvalue + ExtraR
        'include the Insulating Sheathing for visibility, but it is subordinate to the result from SectionList
        mTotalR = mComp1R
        ' This sums the nominal R of the three layers only, without framing, films, quality or
        ' crawlspace credit. It does not feed mTotalR.
        mCompInsulationR = MainRsg + InsulSheathing.Rvalue
    End Sub

    Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)

        ' The first floor written creates the collection with an empty array, so AddToArray at the
        ' end has an array to append to. Later floors reuse it.
        If Enclosure.Floors Is Nothing Then
            Enclosure.Floors = New HPXML.EnclosureFloors
            Enclosure.Floors.Floor = {}
        End If

        'generate the HPXML surface object (that is in the collection)
        Dim myFloor As New HPXML.EnclosureFloorsFloor

        'Identifier
        myFloor.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
        ' The insulation id is built from this id with "-Insulation" appended, so changing this
        ' format changes both.
        myFloor.SystemIdentifier.id = "ShellComp-" & ID & "-" & IDname_for_XML & "-Floor"

        With myFloor
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)

            .Area = New HPXML.SurfaceArea
            .Area.Value = GrossArea

            'Exposed Locations
            Select Case Exposure
                ' Each exposure maps to an HPXML adjacency. Pilings, Cantilever and any unlisted
                ' value such as Missing all become outside.
                Case FloorExposure.Insulated_Crawlspace : .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.crawlspace}
                Case FloorExposure.Leaky_Crawlspace : .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.manufacturedhomeunderbelly}
                Case FloorExposure.Tight_Crawlspace : .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.crawlspaceunvented}
                Case FloorExposure.On_Pilings, FloorExposure.Cantilever
                    'Cantilever is not explicit in HPXML instructions, but this seems right - this is for the UA calc; we want to keep HPXML matching as close as possible.
                    .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.outside}
                Case Else
                    .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.outside}
                    'for any other value -- this should never happen.
            End Select

            'Interior Location
            If Temp = IndoorTemp.Cool Then
                ' When Temp is Cool the interior side is written as a vented attic; every other
                ' Temp is written as living space.
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.atticvented}
            Else
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.livingspace}
            End If

            .Insulation = New HPXML.InsulationInfo
            With .Insulation
                .SystemIdentifier = New HPXML.SystemIdentifiersInfoType
                .SystemIdentifier.id = myFloor.SystemIdentifier.id & "-Insulation"

                .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero
                ' Reports the total R used in the UA calculation, rounded to two decimals, instead
                ' of a sum of the layers.
                .AssemblyEffectiveRValue.Value = Math.Round(TotalR, 2)

                ' Quality values other than the three listed leave InsulationCondition unset.
                Select Case InsulQuality

                    Case EnergyUtil.InsulationQuality.OK : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.good}
                    Case EnergyUtil.InsulationQuality.Damaged : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.fair}
                    Case EnergyUtil.InsulationQuality.Very_Damaged : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.poor}

                End Select

                'the inside and outside insulation layers are cavity insulation
                If Not Constants.NoneOrMissing(InsideInsul.InsulID) Then HPXML.HPXML.AddToArray(.Layer, InsideInsul.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.cavity))
                ' Layers are appended in order: inside, outside, then sheathing. Any layer whose
                ' ID Constants.NoneOrMissing accepts is skipped.
                If Not Constants.NoneOrMissing(OutsideInsul.InsulID) Then HPXML.HPXML.AddToArray(.Layer, OutsideInsul.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.cavity))

                'the sheathing is continuous insulation
                If Not Constants.NoneOrMissing(InsulSheathing.InsulID) Then HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.continuous))

            End With

            'Floor Joists
            .FloorJoists = New HPXML.StudProperties
            With .FloorJoists

                'Material
                .Material = New HPXML.StudMaterial With {.Value = HPXML.StudMaterial_simple.wood}

                ' The framing factor must use the same CalcFraction arguments as UpdateRvalues, or
                ' the exported factor will not match the R-value calculation. It is rounded to
                ' four places.
                Dim sec As New Section
                'Framing Factor
                If FrameType = FramingType.Advanced Then
                    sec.CalcFraction(0.575, 0.52, 0.575, 16, 1.5)
                Else
                    sec.CalcFraction(0.575, 0.52, 0.575, 16, 0.4)
                End If
                .FramingFactor = New HPXML.Fraction() With {.Value = Math.Round(sec.Fraction, 4)}

                'Joist Size - to simplify, we will just go by the interior insulation size: (to model detailed framing, use wall assembly)
                Dim depth As Single = Me.InsideInsul.Thickness + Me.OutsideInsul.Thickness
                ' Size comes from the raw insulation depth, without the 9.25 floor used in
                ' UpdateRvalues. For example, 5.5 + 6 = 11.5 gives 2x12, 3.5 gives 2x10, and
                ' anything above 16 gives other.
                If depth <= 10 Then
                    .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x10}
                ElseIf depth <= 12 Then
                    .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x12}
                ElseIf depth <= 14 Then
                    .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x14}
                ElseIf depth <= 16 Then
                    .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x16}
                Else
                    .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.other}
                End If

            End With

        End With

        'Add myFloor to myHouse
        HPXML.HPXML.AddToArray(Enclosure.Floors.Floor, myFloor)

    End Sub

#End Region

End Class
