' Models a ceiling beneath an attic as a shell component that holds a framing type, a framing
' spacing and three insulation layers (sheathing, bottom and top). ValidateDataAttic checks those
' layers for a missing type or a non-positive thickness. UpdateRvalues turns them into an
' effective R-value by splitting the area into parallel paths and combining them through a
' SectionList into the base-class fields mComp1R, mTotalR and mCompInsulationR. AddToHPXML exports
' the component as linked HPXML roof, attic and, for a vented attic, attic-floor elements tied
' together by generated ids. The category overrides file the component under ceilings for area, UA
' and net-to-gross summaries.
Imports System.Web
Imports System.Math

<Serializable()>
Public Class Sh_CeilingAttic
    Inherits ShellComponent

    Public Sub New()
        MyBase.New
    End Sub

#Region " Variables "
    ''' <summary>
    ''' Defaults to standard framing, which is the setting that adds the two depth-varying sections
    ''' in UpdateRvalues.
    ''' </summary>
    Private mFrameType As FramingType = ShellComponent.FramingType.Standard
    ''' <summary>
    ''' Defaults to 24 inches; it feeds Section.CalcFraction in UpdateRvalues and becomes the rafter
    ''' spacing in the cathedral branch of AddToHPXML.
    ''' </summary>
    Private mFrameSpacing As Single = 24.0
    ''' <summary>
    ''' Each layer starts as a new InsulLayer, so the properties return a real object unless a
    ''' caller assigns Nothing.
    ''' </summary>
    Private mInsulSheathing As New InsulLayer
    Private mInsideInsul As New InsulLayer
    Private mOutsideInsul As New InsulLayer
#End Region

#Region " Properties "

    ''' <summary>
    ''' Type of Framing
    ''' </summary>
    Public Property FrameType() As FramingType
        Get
            Return mFrameType
        End Get
        Set(ByVal Value As FramingType)
            mFrameType = Value
        End Set
    End Property

    ''' <summary>Spacing between studs, in inches</summary>
    Public Property FrameSpacing() As Single
        Get
            Return mFrameSpacing
        End Get
        Set(ByVal Value As Single)
            mFrameSpacing = Value
        End Set
    End Property

    ''' <summary>Insulation Thickness and Quality</summary>
    Public Property InsulSheathing() As InsulLayer
        Get
            Return mInsulSheathing
        End Get
        Set(ByVal Value As InsulLayer)
            mInsulSheathing = Value
        End Set
    End Property

    ''' <summary>
    ''' Insulation Thickness and Quality between furring
    ''' </summary>
    Public Property InsideInsul() As InsulLayer
        Get
            Return mInsideInsul
        End Get
        Set(ByVal Value As InsulLayer)
            mInsideInsul = Value
        End Set
    End Property

    ''' <summary>
    ''' Insulation Thickness and Quality over furring
    ''' </summary>
    Public Property OutsideInsul() As InsulLayer
        Get
            Return mOutsideInsul
        End Get
        Set(ByVal Value As InsulLayer)
            mOutsideInsul = Value
        End Set
    End Property
#End Region

#Region " Methods "

    <DataAttributes.CheckDataAttribute()>
    Public Sub ValidateDataAttic(ByVal msgs As DataAttributes.MessageList)

        ' Each check is independent, so one call can report several layers at once; an InsulID of
        ' -99 on a layer produces a prompt to choose its type. Every message names the property
        ' path it concerns and passes True with severity level 0.
        If _
            InsulSheathing.InsulID = -99 Then
            msgs.AddMessage( _
                "InsulSheathing.InsulID", _
                "Please enter an Insulating Sheathing Type. [None] is an option.", _
                True, CType(0, DataAttributes.ValidationMessage.SeverityLevel) _
            )
        End If

        If _
            InsideInsul.InsulID = -99 Then
            msgs.AddMessage( _
                "InsideInsul.InsulID", _
                "Please Enter a Bottom Insulation Type.  [None] is an option.", _
                True, CType(0, DataAttributes.ValidationMessage.SeverityLevel) _
            )
        End If

        If _
            OutsideInsul.InsulID = -99 Then
            msgs.AddMessage( _
                "OutsideInsul.InsulID", _
                "Please Enter a Top Insulation Type.  [None] is an option.", _
                True, CType(0, DataAttributes.ValidationMessage.SeverityLevel) _
            )
        End If

        ' Any layer whose InsulID is not -9 must have a positive Thickness. A layer still at -99
        ' with zero thickness therefore gets both this message and the type message above.
        If InsulSheathing.InsulID <> -9 And InsulSheathing.Thickness <= 0 Then
            msgs.AddMessage( _
                "InsulSheathing.Thickness", _
                "Please Enter an Insulating Sheathing Thickness greater than 0.", _
                True, CType(0, DataAttributes.ValidationMessage.SeverityLevel) _
            )
        End If

        If InsideInsul.InsulID <> -9 And InsideInsul.Thickness <= 0 Then
            msgs.AddMessage( _
                "InsideInsul.Thickness", _
                "Please Enter a Bottom Insulation Layer Thickness greater than 0.", _
                True, CType(0, DataAttributes.ValidationMessage.SeverityLevel) _
            )
        End If

        If OutsideInsul.InsulID <> -9 And OutsideInsul.Thickness <= 0 Then
            msgs.AddMessage( _
                "OutsideInsul.Thickness", _
                "Please Enter a Top Insulation Layer Thickness greater than 0.", _
                True, CType(0, DataAttributes.ValidationMessage.SeverityLevel) _
            )
        End If

    End Sub

#End Region

    ''' <summary>
    ''' The getter always reports Ceiling_with_Attic, and the setter discards its value, so
    ''' assignments have no effect.
    ''' </summary>
    Public Overrides Property CompTypeID() As ShellComponent.ShellCompType
        Get
            Return ShellComponent.ShellCompType.Ceiling_with_Attic
        End Get
        Set(ByVal Value As ShellComponent.ShellCompType)
        End Set
    End Property

    Public Overrides ReadOnly Property ShellCateg() As ShellComponentList.ShellCategory
        Get
            Return ShellComponentList.ShellCategory.Ceiling
        End Get
    End Property
    Public Overrides ReadOnly Property UAcateg() As ShellComponentList.UAcategory
        Get
            Return ShellComponentList.UAcategory.Ceiling
        End Get
    End Property
    Public Overrides ReadOnly Property NetToGrossCateg() As ShellComponentList.NetToGrossCategory
        Get
            Return ShellComponentList.NetToGrossCategory.Ceiling
        End Get
    End Property
    ''' <summary>Does this component have wind effect included?</summary>
    Protected Overrides ReadOnly Property RisAffectedByWind() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub AddToAreaSummary(ByVal summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
        ' Adds the full GrossArea, not a net area, to the Ceiling category under this component's
        ' IndoorTemp key Temp.
        summary(Temp).AddTo(ShellComponentList.AreaCategory.Ceiling, GrossArea)
    End Sub
    ''' <summary>
    ''' Builds four parallel paths: insulated cavity, framing, and (only for standard framing) an
    ''' extra cavity path and an extra framing path whose R varies with depth. Each path gets an
    ''' area fraction and an R-value.
    ''' </summary>
    Protected Overrides Sub UpdateRvalues()
        Dim mainSection As New Section
        Dim framedSection As New Section
        Dim mainSectionFrRatio As New Section
        Dim framedSectionFrRatio As New Section
        ' The resulting Fraction is read back as CeilingFr and used as the framed share of the
        ' area: the framing path gets CeilingFr and the cavity path gets 1 − CeilingFr.
        ' mainSection's own Fraction is overwritten further down.
        mainSection.CalcFraction(0.8, 0.5, 0.8, FrameSpacing, 1.5)
        Dim CeilingFr As Single = mainSection.Fraction

        ' otherR gathers the layers present on every path: two upward-flow still-air films, a
        ' fixed 0.5625, and the sheathing R.
        Dim otherR As Single = 2 * EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Up) + 0.5625 + InsulSheathing.Rvalue
        Dim CeilInsulThick2, CeilInsulThick1, CeilInsulR1, CeilInsulR2 As Single ' variables for insulation layers
        CeilInsulThick1 = InsideInsul.Thickness                                               ' thickness (in)
        CeilInsulR1 = InsideInsul.Rvalue                                   ' nominal R value before adjusting
        CeilInsulThick2 = OutsideInsul.Thickness
        CeilInsulR2 = OutsideInsul.Rvalue
        ' The cavity path has the full R of both insulation layers in series with otherR.
        mainSection.RValue = CeilInsulR1 + CeilInsulR2 _
                + otherR
        ' The framing path has a fixed 4.375 for the 3.5-inch member plus only the insulation
        ' lying above it. Example: 6 in of R-19 below and 10 in of R-30 above give 30 + 2.5/6 × 19
        ' ≈ 37.92 over the framing.
        framedSection.RValue = 4.375 + otherR _
            + RValueOverFraming(FrWidth:=3.5, _
                Thick1:=CeilInsulThick1, R1:=CeilInsulR1, _
                Thick2:=CeilInsulThick2, R2:=CeilInsulR2)

        If FrameType = FramingType.Standard Then

            ' Insulation depth beyond 3.5 inches, divided by 4, sets the extra share Frminusoth =
            ' ratio × 2/30. Example: 6 + 10 in gives (16 − 3.5)/4 = 3.125, so Frminusoth ≈ 0.208;
            ' a stack of 3.5 in or less gives zero.
            Dim framingRatio As Single = (CeilInsulThick1 + CeilInsulThick2 - 3.5) / 4
            Dim Frminusoth As Single
            If framingRatio > 0 Then
                Frminusoth = framingRatio * 2 / 30 ' change in fraction due to rafters
            Else
                Frminusoth = 0.0
            End If

            ' Each fraction pairs (1 − Frminusoth or Frminusoth) with (1 − CeilingFr or
            ' CeilingFr), so the four always sum to 1.
            mainSection.Fraction = (1 - Frminusoth) * (1 - CeilingFr)
            framedSection.Fraction = (1 - Frminusoth) * CeilingFr
            mainSectionFrRatio.Fraction = Frminusoth * (1 - CeilingFr)
            framedSectionFrRatio.Fraction = Frminusoth * CeilingFr

            Dim R_along As Single            ' R value of section at point along wall
            Dim sectionR As Single             ' the joint R value of the current section comp
            Dim SearchVal As Single            ' point along wall at which to calculate R_Rafter

            ' R_along is otherR plus the bottom 3.5 inches of insulation, prorated by thickness
            ' within whichever layer that depth falls in. Example: with 6 in of R-19 below, it is
            ' 3.5 × 19/6 + otherR ≈ 11.08 + otherR.
            sectionR = mainSection.RValue
            SearchVal = 3.5
            ' If the stack is no deeper than 3.5 in, R_along is the full cavity R. Each division
            ' runs only with a positive divisor: the middle branch needs Thick1 ≤ 3.5 < Thick1 +
            ' Thick2, and the last needs Thick1 > 3.5.
            If SearchVal >= (CeilInsulThick1 + CeilInsulThick2) Then
                R_along = sectionR
            ElseIf SearchVal >= CeilInsulThick1 Then
                R_along = CeilInsulR1 + _
                  (3.5 - CeilInsulThick1) * CeilInsulR2 / CeilInsulThick2 + otherR
            Else
                R_along = 3.5 * CeilInsulR1 / CeilInsulThick1 + _
                  otherR
            End If
            ' The extra cavity section's R rises from R_along to the full cavity R, and
            ' LinearEffectiveR averages it over that range.
            mainSectionFrRatio.RValue = LinearEffectiveR(MinR:=R_along, MaxR:=sectionR)
            sectionR = framedSection.RValue
            ' Over framing, the low end is the bare framing path with no insulation above the
            ' member.
            R_along = 4.375 + otherR
            framedSectionFrRatio.RValue = LinearEffectiveR(MinR:=R_along, MaxR:=sectionR)

        Else
            ' Without standard framing, only the cavity and framing paths carry area; the other
            ' two sections get zero fraction.
            mainSection.Fraction = 1 - CeilingFr
            framedSection.Fraction = CeilingFr
            mainSectionFrRatio.Fraction = 0
            mainSectionFrRatio.RValue = 1
            framedSectionFrRatio.Fraction = 0
            framedSectionFrRatio.RValue = 1
        End If

        Dim tmpSectionList As New SectionList
        tmpSectionList.Add(mainSection)
        tmpSectionList.Add(framedSection)
        tmpSectionList.Add(mainSectionFrRatio)
        tmpSectionList.Add(framedSectionFrRatio)

        ' The insulation-quality multiplier scales only the combined section R; the added 1.45 is
        ' applied after it and so is not reduced by damage.
        mComp1R = tmpSectionList.Rvalue * EnergyUtil.InsulQualityMult(InsulQuality) + 1.45

        ' TotalR is exactly mComp1R; no further component is added for this ceiling.
        mTotalR = mComp1R

        ' Reports nominal insulation as a plain sum of the three layers' R, without framing, films
        ' or the quality adjustment.
        mCompInsulationR = InsideInsul.Rvalue + OutsideInsul.Rvalue _
                    + InsulSheathing.Rvalue
    End Sub
    ''' <summary>
    ''' Returns the insulation R above depth FrWidth in a two-layer stack (Thick1/R1 at the bottom,
    ''' Thick2/R2 on top), prorating any partly covered layer by thickness, and zero if the stack is
    ''' no deeper than FrWidth. Example: Thick1 3 R-11 and Thick2 6 R-19 give 5.5/6 × 19 ≈ 17.42. As
    ''' with the branches in UpdateRvalues, each division is reached only when its divisor is
    ''' positive.
    ''' </summary>
    Private Function RValueOverFraming(ByVal FrWidth As Single, _
                    ByVal Thick1 As Single, ByVal R1 As Single, _
                    ByVal Thick2 As Single, ByVal R2 As Single) As Single
        Dim remaininginfo As Single
        Select Case FrWidth
            Case Is >= (Thick1 + Thick2)
                Return 0.0
            Case Is >= Thick1
                remaininginfo = Thick1 + Thick2 - FrWidth
                Return remaininginfo / Thick2 * R2
            Case Else
                remaininginfo = Thick1 - FrWidth
                Return R2 + remaininginfo / Thick1 * R1
        End Select
    End Function
    ''' <summary>
    ''' Logarithmic mean (MaxR − MinR)/ln(MaxR/MinR): the R whose conductance equals the average of
    ''' 1/R when R changes linearly from MinR to MaxR. Example: 10 and 20 give 10/ln 2 ≈ 14.43.
    ''' Equal inputs return MaxR, which avoids 0/0. Both values must be positive for the logarithm.
    ''' </summary>
    Private Function LinearEffectiveR(ByVal MinR As Single, ByVal MaxR As Single) As Single
        If MinR <> MaxR Then
            Return (MaxR - MinR) / Log(MaxR / MinR)
        Else
            Return MaxR
        End If
    End Function

    ''' <summary>
    ''' Exports the component in a fixed order: first the roof, then, for a non-cathedral type, the
    ''' attic floor, and finally an attic that references both by their ids.
    ''' </summary>
    Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)

        Dim Roof As New HPXML.EnclosureRoofsRoof
        With Roof
            .SystemIdentifier = New HPXML.SystemIdentifiersInfoType
            ' The roof id is reused for the roof's insulation id and for the attic's
            ' AttachedToRoof reference, so it must be set before either.
            .SystemIdentifier.id = $"ShellComp-{ID}-{IDname_for_XML}"
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
            .Area = New HPXML.SurfaceArea
            .Area.Value = GrossArea
            ' Roof type and colour are fixed values, not taken from component data.
            .RoofType = New HPXML.RoofType With {.Value = HPXML.RoofType_simple.asphaltorfiberglassshingles}
            .RoofColor = New HPXML.WallAndRoofColor With {.Value = HPXML.WallAndRoofColor_simple.medium}

            Dim Insulation As New HPXML.InsulationInfo
            Insulation.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
            Insulation.SystemIdentifier.id = $"{Roof.SystemIdentifier.id}-Insulation"

            ' For a cathedral ceiling, the insulation is described on the roof itself. Otherwise
            ' the roof gets one layer with no material and nominal R 0, and the real insulation
            ' goes on the attic floor.
            If CompTypeID = ShellComponent.ShellCompType.Cathedral_Ceiling Then
                With Insulation
                    .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero
                    ' Assembly R is TotalR rounded to two decimals. Quality maps OK to good,
                    ' Damaged to fair and Very_Damaged to poor; any other value leaves
                    ' InsulationCondition unset.
                    .AssemblyEffectiveRValue.Value = Math.Round(TotalR, 2)
                    Select Case InsulQuality
                        Case EnergyUtil.InsulationQuality.OK : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.good}
                        Case EnergyUtil.InsulationQuality.Damaged : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.fair}
                        Case EnergyUtil.InsulationQuality.Very_Damaged : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.poor}
                    End Select
                    'First
                    If Not Constants.NoneOrMissing(InsideInsul.InsulID) Then
                        ' Layers are added bottom, top, then sheathing, each skipped when
                        ' NoneOrMissing. The two insulation layers are typed as cavity, and the
                        ' sheathing as continuous.
                        HPXML.HPXML.AddToArray(.Layer, InsideInsul.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.cavity))
                    End If
                    'Second
                    If Not Constants.NoneOrMissing(OutsideInsul.InsulID) Then
                        HPXML.HPXML.AddToArray(.Layer, OutsideInsul.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.cavity))
                    End If
                    'Third
                    If Not Constants.NoneOrMissing(InsulSheathing.InsulID) Then
                        HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.continuous))
                    End If
                End With
                .Rafters = New HPXML.StudProperties
                With .Rafters
                    .Spacing = New HPXML.LengthMeasurement With {.Value = FrameSpacing}
                End With
            Else
                HPXML.HPXML.AddToArray(Insulation.Layer,
                                 New HPXML.InsulationLayerInfo With {
                                     .InsulationMaterial = New HPXML.InsulationMaterial With {
                                        .Item = New Object, .ItemElementName = HPXML.ItemChoiceType5.None
                                     },
                                     .NominalRValue = New HPXML.RValue With {.Value = 0.0}
                                 }
                                 )
            End If
            .Insulation = Insulation
        End With
        HPXML.HPXML.AddToArray(Enclosure.Roofs.Roof, Roof)

        ' Floor starts as an empty object and is replaced below only for a non-cathedral type;
        ' otherwise it is neither filled nor attached.
        Dim Floor As New HPXML.EnclosureFloorsFloor
        Dim Attic As New HPXML.EnclosureAtticsAttic
        With Attic
            .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = $"Attic-{ID}-{IDname_for_XML}"}
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
            If CompTypeID = ShellComponent.ShellCompType.Cathedral_Ceiling Then
                .AtticType = New HPXML.AtticType With {
                    .Item = New HPXML.AtticTypeCathedralCeiling
                }
            Else
                .AtticType = New HPXML.AtticType With {
                    .Item = New HPXML.AtticTypeAttic With {
                        .Vented = New HPXML.HPXMLBoolean With {.Value = True}
                    }
                }
                ' The Floors collection is created with an empty array the first time a component
                ' needs it.
                If Enclosure.Floors Is Nothing Then
                    Enclosure.Floors = New HPXML.EnclosureFloors With
                    {
                        .Floor = New HPXML.EnclosureFloorsFloor() {}
                    }
                End If

                Floor = New HPXML.EnclosureFloorsFloor
                With Floor
                    .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = $"ShellComp-{ID}-{IDname_for_XML}-AtticFloor"}
                    .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
                    ' The attic floor uses the same GrossArea as the roof, and it separates a
                    ' vented attic above from living space below.
                    .Area = New HPXML.SurfaceArea With {.Value = GrossArea}
                    .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.atticvented}
                    .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.livingspace}
                    .FloorOrCeiling = New HPXML.FloorOrCeiling With {.Value = HPXML.FloorOrCeiling_simple.ceiling}

                    Dim Insulation As New HPXML.InsulationInfo
                    Insulation.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
                    Insulation.SystemIdentifier.id = $"{Floor.SystemIdentifier.id}-Insulation"

                    With Insulation
                        .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero
                        ' Same rounding, quality mapping and layer order as the cathedral roof
                        ' insulation.
                        .AssemblyEffectiveRValue.Value = Math.Round(TotalR, 2)
                        Select Case InsulQuality
                            Case EnergyUtil.InsulationQuality.OK : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.good}
                            Case EnergyUtil.InsulationQuality.Damaged : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.fair}
                            Case EnergyUtil.InsulationQuality.Very_Damaged : .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.poor}
                        End Select
                        'First
                        If Not Constants.NoneOrMissing(InsideInsul.InsulID) Then
                            HPXML.HPXML.AddToArray(.Layer, InsideInsul.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.cavity))
                        End If
                        'Second
                        If Not Constants.NoneOrMissing(OutsideInsul.InsulID) Then
                            HPXML.HPXML.AddToArray(.Layer, OutsideInsul.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.cavity))
                        End If
                        'Third
                        If Not Constants.NoneOrMissing(InsulSheathing.InsulID) Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(HPXML.InstallationType_simple.continuous))
                        End If
                    End With
                    .Insulation = Insulation

                    .FloorJoists = New HPXML.StudProperties
                    With .FloorJoists
                        .Material = New HPXML.StudMaterial With {.Value = HPXML.StudMaterial_simple.wood}
                        Dim ff As New Section
                        If FrameType = FramingType.Standard Then
                            ' The framing factor comes from fixed inputs; only the last argument
                            ' changes with FrameType. It is rounded to four decimals.
                            ff.CalcFraction(0.575, 0.52, 0.575, 16, 1.5)
                        Else
                            ff.CalcFraction(0.575, 0.52, 0.575, 16, 0.4)
                        End If
                        .FramingFactor = New HPXML.Fraction With {.Value = Math.Round(ff.Fraction, 4)}

                        ' Joist size is inferred from combined insulation depth rather than
                        ' framing data. Example: 6 + 5 = 11 in gives 2x12, exactly 10 gives 2x10,
                        ' and anything over 16 gives other.
                        Dim TotalDepth = InsideInsul.Thickness + OutsideInsul.Thickness
                        If TotalDepth <= 10 Then
                            .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x10}
                        ElseIf TotalDepth <= 12 Then
                            .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x12}
                        ElseIf TotalDepth <= 14 Then
                            .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x14}
                        ElseIf TotalDepth <= 16 Then
                            .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x16}
                        Else
                            .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.other}
                        End If
                    End With

                    HPXML.HPXML.AddToArray(Enclosure.Floors.Floor, Floor)
                End With
            End If

            HPXML.HPXML.AddToArray(.AttachedToRoof, New HPXML.LocalReference With
            {
            .idref = Roof.SystemIdentifier.id
            })

            ' The floor reference is added only when a floor was built and given an id in the
            ' branch above.
            If CompTypeID <> ShellComponent.ShellCompType.Cathedral_Ceiling Then
                HPXML.HPXML.AddToArray(.AttachedToFloor, New HPXML.LocalReference With
                {
                .idref = Floor.SystemIdentifier.id
                })
            End If

        End With

        ' The attic is added last, after the roof and any floor it references have been added.
        With Enclosure.Attics
            HPXML.HPXML.AddToArray(.Attic, Attic)
        End With
    End Sub

End Class
