Imports AkWarmEnergyLibraryEntities

''' <summary>
''' Below-grade floor where the center has insulation between grade beams.
'''  No perimeter insulation.
''' </summary>
<Serializable()>
Public Class Sh_BelowFloorCenter
    Inherits Sh_BelowFloor

    Private mDistanceBelow As Single = 0.0
    Public Property DistanceBelow() As Single
        Get
            Return mDistanceBelow
        End Get
        Set(ByVal Value As Single)
            mDistanceBelow = Value
        End Set
    End Property

    Private mInsul As New InsulLayer
    Public Property Insul() As InsulLayer
        Get
            Return mInsul
        End Get
        Set(ByVal Value As InsulLayer)
            mInsul = Value
        End Set
    End Property


    <DataAttributes.CheckData()>
    Public Sub ValidateDataBF(ByVal msgs As DataAttributes.MessageList)
        ' An ID of -99 means no type was chosen. Choosing [None] is accepted.
        If Insul.InsulID = -99 Then
            msgs.AddMessage("Insul.InsulID", "Please Enter an Insulation Type.  [None] is an option.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
        ' -9 is the only ID excused from the thickness check. Any other chosen type needs a
        ' positive thickness.
        If (Insul.InsulID <> -9) And (Insul.Thickness <= 0.0) Then
            msgs.AddMessage("Insul.Thickness", "Please Enter an Insulation Layer Thickness Greater than 0.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
    End Sub ' ValidateData


    Public Overrides Property CompTypeID() As ShellCompType
        Get
            Return ShellCompType.Below_grade_Floor_Center
        End Get
        Set(ByVal value As ShellCompType)
            ' Ignore any attempts to set this value
        End Set
    End Property


    Protected Overrides Sub UpdateRvalues()
        ' Both the quality multiplier and UpdateTotalR read mComp1R, so this must be set first.
        ' mCompInsulationR holds the nominal layer R, with no quality multiplier applied.
        mComp1R = BelowFloorCompR(Insul) * EnergyUtil.InsulQualityMult(InsulQuality)
        UpdateTotalR()
        mCompInsulationR = Insul.Rvalue
    End Sub ' UpdateRvalues


    ' Overrides the base class calculated R-value.
    'ACHFB_06-07
    ' Exponent function replaced with a linear equation, 
    'which gives the same results at 1 and almost the same as 4 ft.
    Public Overrides Sub UpdateTotalR()
        ' The date compares library versions, not the current date. Libraries newer than it use
        ' RwithGround, and older ones keep the original fit, so moving the date changes results
        ' for existing libraries.
        If EnergyUtil.EnergyLibraryVersion() > #8/25/2011# Then
            UpdateTotalR_20111121()
        Else
            UpdateTotalR_Orig()
        End If
    End Sub ' UpdateTotalR


    ' TotalR is being multiplied by the gross area of the component.  See Section2.html.
    Private Sub UpdateTotalR_Orig()
        ' if distance_banked is within 1 foot consider it as deep enough for even
        ' heat flow around perimeter and use basement data
        If (DistanceBelow <= 1) Then
            ' This branch also covers zero and negative depths. With Comp1R 5, TotalR is 21.54,
            ' which the linear fit below meets at 1 ft.
            mTotalR = Comp1R + 16.54F  ' Corrected 7/15/2004 change of 16.12->16.54
        Else
            ' Linear fit to table 4A-7
            mTotalR = 16.44F + (0.101F * DistanceBelow) + mComp1R
        End If
    End Sub ' UpdateTotalR_Orig


    ' A linear equation has replaced a negative exponential for buried areas.
    ' This aligns the below floor R-values to be the same as the R-values for 
    ' half-banked basement walls.  TotalR is being multiplied by gross area.  
    ' See Section2.html.
    Private Sub UpdateTotalR_20111121()
        ' Uses the same helper as the perimeter floor's bands, here over a single 4-15 span with
        ' no band weighting.
        mTotalR = RwithGround(4, 15, mComp1R, DistanceBelow)
    End Sub

    Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)
        ' Creates an empty array so AddToArray can append. Slabs from other components are kept
        ' rather than replaced.
        If Enclosure.Slabs Is Nothing Then
            Dim slabs As New HPXML.EnclosureSlabs
            slabs.Slab = New HPXML.EnclosureSlabsSlab() {}
            Enclosure.Slabs = slabs
        End If
        ' The "-SlabCenter" suffix keeps this ID apart from the perimeter slab's. The foundation
        ' link and both insulation IDs are built from this same string.
        Dim slabID As String = "ShellComp-" & ID & "-" & IDname_for_XML & "-SlabCenter"
        Dim CenterSlab As New HPXML.EnclosureSlabsSlab
        CenterSlab.SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = slabID}

        'Build link between foundation and slab.
        Dim HPXMLFoundation As HPXML.EnclosureFoundationsFoundation
        ' Foundations must already hold at least one foundation, or this line fails. A nonzero
        ' Temp selects the second foundation only when one exists.
        If Temp <> 0 AndAlso Enclosure.Foundations.Foundation.Length > 1 Then
            HPXMLFoundation = Enclosure.Foundations.Foundation(1)
        Else
            HPXMLFoundation = Enclosure.Foundations.Foundation(0)
        End If
        HPXML.HPXML.AddToArray(HPXMLFoundation.AttachedToSlab, New HPXML.LocalReference() With {.idref = slabID})

        'Define Slab
        With CenterSlab
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
            .Area = New HPXML.SurfaceArea With {.Value = GrossArea}
            ' The basement test always reads the first foundation's type, whichever foundation the
            ' slab was linked to.
            If Temp = ShellComponent.IndoorTemp.Cool Then
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.crawlspace}
            ElseIf TypeOf Enclosure.Foundations.Foundation(0).FoundationType.Item Is HPXML.FoundationTypeBasement Then
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.basement}
            Else
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.conditionedspace}
            End If
            .DepthBelowGrade = New HPXML.LengthMeasurement With {.Value = DistanceBelow}
            ' The center floor reports no edge, so all three perimeter lengths are zero.
            .Perimeter = New HPXML.LengthMeasurement With {.Value = 0}
            .ExposedPerimeter = New HPXML.LengthMeasurement With {.Value = 0}
            .OnGradeExposedPerimeter = New HPXML.LengthMeasurement With {.Value = 0}

            Dim underSlabInsul As New HPXML.UnderSlabInsulationInfo
            underSlabInsul.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
            underSlabInsul.SystemIdentifier.id = CenterSlab.SystemIdentifier.id & "-Insulation"
            With underSlabInsul
                'HACK: Until summary component values are replaced by computed values.
                .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero With {.Value = Math.Round(TotalR, 2)}
                ' InsulQuality values not listed here leave InsulationCondition unset.
                Select Case InsulQuality
                    Case EnergyUtil.InsulationQuality.OK
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.good}
                    Case EnergyUtil.InsulationQuality.Damaged
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.fair}
                    Case EnergyUtil.InsulationQuality.Very_Damaged
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.poor}
                End Select
                If Not Constants.NoneOrMissing(Insul.InsulID) Then
                    HPXML.HPXML.AddToArray(.Layer, Insul.AsHPXML_UnderSlabInsulationLayer(HPXML.InstallationType_simple.continuous))
                End If
            End With
            .UnderSlabInsulation = underSlabInsul

            Dim perimInsul As New HPXML.SlabPerimeterInsulationInfo
            perimInsul.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
            With perimInsul
                .SystemIdentifier.id = CenterSlab.SystemIdentifier.id & "-PerimeterInsulation"
                ' This is technically not compliant with the HPXML schema, since there is no MakeUpLayer entry in the SIA enumeration.
                HPXML.HPXML.AddToArray(.Layer, New HPXML.SlabPerimeterInsulationLayerInfo With {
                     .NominalRValue = New HPXML.RValue With {.Value = 0},
                     .InsulationMaterial = New HPXML.InsulationMaterial With {.ItemElementName = HPXML.ItemChoiceType5.None, .Item = New Object}})
            End With
            .PerimeterInsulation = perimInsul
        End With

        'Add Slab to Enclosure
        With Enclosure.Slabs
            HPXML.HPXML.AddToArray(.Slab, CenterSlab)
        End With
    End Sub

End Class

''' <summary>
''' Below-grade floor with a specific amount of perimeter around the edge.  Perimeter
'''  insulation is optional.
''' </summary>
<Serializable()>
Public Class Sh_BelowFloorPerim
    Inherits Sh_BelowFloor

    Private mDistanceBelow As Single = 0.0
    Public Property DistanceBelow() As Single
        Get
            Return mDistanceBelow
        End Get
        Set(ByVal Value As Single)
            mDistanceBelow = Value
        End Set
    End Property

    ' Added option for below grade R-value enhancement when band beam is
    ' above grade on concrete wall.
    Private mEdgeInsul As Boolean = False
    Public Property EdgeInsul() As Boolean
        Get
            Return mEdgeInsul
        End Get
        Set(ByVal Value As Boolean)
            mEdgeInsul = Value
        End Set
    End Property

    Private mInsul_0to2 As New InsulLayer
    Public Property Insul_0to2() As InsulLayer
        Get
            Return mInsul_0to2
        End Get
        Set(ByVal Value As InsulLayer)
            mInsul_0to2 = Value
        End Set
    End Property

    Private mInsul_2to4 As New InsulLayer
    Public Property Insul_2to4() As InsulLayer
        Get
            Return mInsul_2to4
        End Get
        Set(ByVal Value As InsulLayer)
            mInsul_2to4 = Value
        End Set
    End Property

    <DataAttributes.CheckData()>
    Public Sub ValidateDataBF(ByVal msgs As DataAttributes.MessageList)
        If Insul_0to2.InsulID = -99 Then
            msgs.AddMessage("Insul_0to2.InsulID", "Please Enter an Insulation Type for the 0' - 2' Section.  [None] is an option.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If

        If Insul_2to4.InsulID = -99 Then
            msgs.AddMessage("Insul_2to4.InsulID", "Please Enter an Insulation Type for the 2' - 4' Section.  [None] is an option.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If

        ' Each zone is checked on its own, so one zone can be [None] while the other is insulated.
        If (Insul_0to2.InsulID <> -9) And (Insul_0to2.Thickness <= 0.0) Then
            msgs.AddMessage("Insul_0to2.Thickness", "Please Enter an Insulation Layer Thickness greater than 0 for the 0' - 2' Section.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If

        If (Insul_2to4.InsulID <> -9) And (Insul_2to4.Thickness <= 0.0) Then
            msgs.AddMessage("Insul_2to4.Thickness", "Please Enter an Insulation Layer Thickness Greater than 0 for the 2' - 4' Section.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
    End Sub ' ValidateData


    Public Overrides Property CompTypeID() As ShellCompType
        Get
            Return ShellCompType.Below_grade_Floor_Perimeter
        End Get
        Set(ByVal value As ShellCompType)
            ' Ignore any attempts to set this value
        End Set
    End Property


    Protected Overrides Sub UpdateRvalues()
        ' Both zones take the same quality multiplier. mCompInsulationR reports only the 0-2
        ' layer.
        mComp1R = BelowFloorCompR(Insul_0to2) * EnergyUtil.InsulQualityMult(InsulQuality)
        ' If the insulation is damaged, the 2-4' region is at the interface of the below grade surface.
        mComp2R = BelowFloorCompR(Insul_2to4) * EnergyUtil.InsulQualityMult(InsulQuality)
        UpdateTotalR()
        mCompInsulationR = Insul_0to2.Rvalue
    End Sub ' UpdateRvalues


    ' Overrides the base class calculated R-value.
    'ACHFB_06-07
    ' Exponent function replaced with a linear equation, 
    'which gives the same results at 1 and almost the same as 4 ft.
    Public Overrides Sub UpdateTotalR()
        ' Uses the same library-version cutoff as the center floor, so both floor types switch
        ' formulas together.
        If EnergyUtil.EnergyLibraryVersion() > #8/25/2011# Then
            UpdateTotalR_20111121()
        Else
            UpdateTotalR_Orig()
        End If
    End Sub ' UpdateTotalR


    ' TotalR is being multiplied by the gross area of the component.  See Section2.html.
    Private Sub UpdateTotalR_Orig()

        ' if distance_banked is within 1 foot consider it as deep enough for even
        ' heat flow around perimeter.

        Dim U_insul, r_comp1, R_nsul As Single
        Dim R_insul_nothing As InsulLayer
        If DistanceBelow <= 1 Then

            R_insul_nothing = New InsulLayer
            R_insul_nothing.InsulID = -9
            R_insul_nothing.Thickness = 0
            R_nsul = BelowFloorCompR(R_insul_nothing)  ' Uninsulated R-value
            '
            'Calculating R_comp1 on the previous screen added the additional
            'R-value due to the insulation over the above-grade area, which
            'is why we take it out at this point. It is kept only for an edge
            'insulation calculation.
            r_comp1 = mComp1R - R_nsul

            ' The band weights 0.27, 0.26 and 0.47 sum to 1.0, so TotalR is the inverse of an
            ' area-weighted U. EdgeInsul counts here only through the insulation share r_comp1.
            U_insul = 0.27F / (1.667F + R_nsul + IIf(EdgeInsul, r_comp1, 0.0F))
            U_insul += 0.26F / (9.51F + mComp1R)
            U_insul += 0.47000003F / (9.51F + mComp2R)

            mTotalR = 1 / U_insul
            Return

        End If ' DistanceBelow <= 1 Then

        ' The weights 0.53 and 0.47 also sum to 1.0. For example, at 4 ft deep with Comp1R 10 and
        ' Comp2R 5, U = 0.53/15.784 + 0.47/16.442 = 0.06216, so TotalR is about 16.09. There is no
        ' edge term in this branch.
        Dim U_below As Single = 0.53F / (3.06F + 0.681F * DistanceBelow + mComp1R)
        U_below += 0.47000003F / (9.51F + 0.483F * DistanceBelow + mComp2R)

        mTotalR = 1 / U_below

    End Sub ' UpdateTotalR_Orig


    ' A linear equation has replaced a negative exponential for buried areas.
    ' This aligns the below floor R-values to be the same as the R-values for 
    ' half-banked basement walls.  TotalR is being multiplied by gross area.  
    ' See Section2.html.
    Private Sub UpdateTotalR_20111121()

        Dim U_insul, r_comp1, R_nsul As Single
        Dim R_insul_nothing As New InsulLayer
        R_insul_nothing.InsulID = -9
        R_insul_nothing.Thickness = 0
        R_nsul = BelowFloorCompR(R_insul_nothing)  ' Uninsulated R-value
        '
        'Calculating R_comp1 on the previous screen added the additional
        'R-value due to the insulation over the above-grade area, which
        'is why we take it out at this point. It is kept only for an edge
        'insulation calculation.
        r_comp1 = mComp1R - R_nsul

        ' Orig 0.27 / (0.8+...).  Restored to 0.8 until compcheck validation.
        If DistanceBelow <= 1.0 Then
            ' EdgeInsul affects the result only when DistanceBelow is at most 1 ft. Deeper floors
            ' take the 0-1 band from RwithGround.
            U_insul = 0.27F / (0.8F + R_nsul + IIf(EdgeInsul, r_comp1, 0.0F))
        Else
            U_insul = 0.27F / RwithGround(0, 1, mComp1R, DistanceBelow)
        End If

        ' HACK - COMCHECK VALIDATION - 20110313
        ' Changed 11/21/2011 for consistency with basement
        ' NOTE: Insulation must end at 1 because the insulation location is never adjusted for 
        '       a below-grade depth.  If we end at 2, we exclude the equivalent of 1 foot of insulation
        '       in the below grade depth.  This made the R-value from 1 to 2 feet 2.6 too low in the hacked table 4A-7.jsp.
        U_insul += 0.26F / RwithGround(1, 2, mComp1R, DistanceBelow)
        ' The 0-1 and 1-2 bands both use mComp1R, from Insul_0to2. Only the 2-4 band uses mComp2R.
        U_insul += 0.47000003F / RwithGround(2, 4, mComp2R, DistanceBelow)

        mTotalR = 1 / U_insul

    End Sub ' UpdateTotalR_20111121

    Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)
        If Enclosure.Slabs Is Nothing Then
            Dim slabs As New HPXML.EnclosureSlabs
            slabs.Slab = New HPXML.EnclosureSlabsSlab() {}
            Enclosure.Slabs = slabs
        End If
        ' The foundation link and the insulation IDs below reuse this ID, so they must stay
        ' consistent with it.
        Dim slabID As String = "ShellComp-" & ID & "-" & IDname_for_XML & "-SlabPerimeter"
        Dim PerimSlab As New HPXML.EnclosureSlabsSlab
        PerimSlab.SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = slabID}

        'Build link between foundation and slab.
        Dim HPXMLFoundation As HPXML.EnclosureFoundationsFoundation
        If Temp <> 0 AndAlso Enclosure.Foundations.Foundation.Length > 1 Then
            HPXMLFoundation = Enclosure.Foundations.Foundation(1)
        Else
            HPXMLFoundation = Enclosure.Foundations.Foundation(0)
        End If
        HPXML.HPXML.AddToArray(HPXMLFoundation.AttachedToSlab, New HPXML.LocalReference() With {.idref = slabID})

        'Define Slab
        With PerimSlab
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
            .Area = New HPXML.SurfaceArea With {.Value = GrossArea}
            If Temp = ShellComponent.IndoorTemp.Cool Then
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.crawlspace}
            ElseIf TypeOf Enclosure.Foundations.Foundation(0).FoundationType.Item Is HPXML.FoundationTypeBasement Then
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.basement}
            Else
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.conditionedspace}
            End If
            .DepthBelowGrade = New HPXML.LengthMeasurement With {.Value = DistanceBelow}
            ' For example, a GrossArea of 400 gives 100 ft. The same value is used for the exposed
            ' perimeter.
            .Perimeter = New HPXML.LengthMeasurement With {.Value = GrossArea / 4} 'need to know dimensions
            ' ExposedPerimeter shares the same LengthMeasurement object as Perimeter, so changing
            ' one changes the other.
            .ExposedPerimeter = .Perimeter
            ' Only floors no deeper than 2 ft count their edge as exposed on grade.
            If DistanceBelow <= 2 Then
                .OnGradeExposedPerimeter = .Perimeter
            Else
                .OnGradeExposedPerimeter = New HPXML.LengthMeasurement With {.Value = 0}
            End If

            Dim perimInsul As New HPXML.SlabPerimeterInsulationInfo
            perimInsul.SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = slabID & "-PerimeterInsulation"}
            With perimInsul
                ' Perimeter insulation is exported only when EdgeInsul is set and a real 0-2 layer
                ' exists. Otherwise the R-0 placeholder layer is written.
                If EdgeInsul And (Not Constants.NoneOrMissing(Insul_0to2.InsulID)) Then
                    'HACK: Until summary component values are replaced by computed values.
                    .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero With {.Value = Math.Round(Insul_0to2.Rvalue, 2)}
                    HPXML.HPXML.AddToArray(.Layer, Insul_0to2.AsHPXML_SlabPerimeterInsulationLayer(HPXML.InstallationType_simple.continuous))
                Else
                    ' This is technically not compliant with the HPXML schema, since there is no MakeUpLayer entry in the SIA enumeration.
                    HPXML.HPXML.AddToArray(.Layer, New HPXML.SlabPerimeterInsulationLayerInfo With {
                         .NominalRValue = New HPXML.RValue With {.Value = 0},
                         .InsulationMaterial = New HPXML.InsulationMaterial With {.ItemElementName = HPXML.ItemChoiceType5.None, .Item = New Object}})
                End If
            End With
            .PerimeterInsulation = perimInsul

            Dim underSlabInsul As New HPXML.UnderSlabInsulationInfo
            underSlabInsul.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
            underSlabInsul.SystemIdentifier.id = PerimSlab.SystemIdentifier.id & "-Insulation"
            With underSlabInsul
                'HACK: Until summary component values are replaced by computed values.
                .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero With {.Value = Math.Round(TotalR, 2)}
                Select Case InsulQuality
                    Case EnergyUtil.InsulationQuality.OK
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.good}
                    Case EnergyUtil.InsulationQuality.Damaged
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.fair}
                    Case EnergyUtil.InsulationQuality.Very_Damaged
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.poor}
                End Select
                ' Only the 0-2 layer is written under the slab. Insul_2to4 appears in the export
                ' only through TotalR.
                If Not Constants.NoneOrMissing(Insul_0to2.InsulID) Then
                    HPXML.HPXML.AddToArray(.Layer, Insul_0to2.AsHPXML_UnderSlabInsulationLayer(HPXML.InstallationType_simple.continuous))
                End If
            End With
            .UnderSlabInsulation = underSlabInsul
        End With

        'Add Slab to Enclosure
        With Enclosure.Slabs
            HPXML.HPXML.AddToArray(.Slab, PerimSlab)
        End With
    End Sub

    Protected Overrides Sub ApplyImprovement()
        ' Only AddOrReplace = 1 adds to the existing value. Any other value replaces it.
        Dim add As Boolean = (_shellImprovementLibRec.AddOrReplace = 1)
        Dim rvalue As Single = _shellImprovementLibRec.SelectedLevel.RValue
        ' Perim_0_to_4 matches both this test and the next one, so both zones get the improvement.
        ' For example, with Comp1R 5 and an R-10 level, adding gives 15 and replacing gives 10.
        If (_shellImprovementLibRec.PerimInsulLocation = AkWarmEnergyLibraryEntities.ShellImprovement.PerimInsulLoc.From_0to2ft) Or (_shellImprovementLibRec.PerimInsulLocation = AkWarmEnergyLibraryEntities.ShellImprovement.PerimInsulLoc.From_0to4ft) Then
            ' Overwrite or add R-value to existing value.
            Me.SetComp1R(IIf(add, Comp1R + rvalue, rvalue))
        End If
        If (_shellImprovementLibRec.PerimInsulLocation = AkWarmEnergyLibraryEntities.ShellImprovement.PerimInsulLoc.From_2to4ft) Or (_shellImprovementLibRec.PerimInsulLocation = AkWarmEnergyLibraryEntities.ShellImprovement.PerimInsulLoc.From_0to4ft) Then
            ' Overwrite or add R-value to existing value.
            Me.SetComp2R(IIf(add, Comp2R + rvalue, rvalue))
        End If
        ' Only the total is recomputed. UpdateRvalues would rebuild mComp1R and mComp2R from
        ' Insul_0to2 and Insul_2to4, so calling it here would discard the improved values.
        Me.UpdateTotalR()

    End Sub ' ApplyImprovement

End Class
