' Models one above-grade wall: it holds the wall's construction inputs, checks them per wall type,
' works out its thermal resistance, and writes it out as an HPXML wall. The WallType value chooses
' everything. ValidateDataAW uses it to decide which inputs must be filled in. UpdateRvalues uses
' it to pick one CalcR routine, which sets mComp1R and mCompInsulationR. UpdateRvalues then scales
' that result by insulation quality and stores it as mTotalR, which SHGC and the HPXML export both
' read. Most framed types share WallEverywhereR for the layers common to every path, use HeaderR
' for the header strip, and combine parallel heat-flow paths with SectionList.
Imports System.Math
Imports DataAttributes

''' <summary>
''' Above-grade wall shell component. Its R-value is only current after UpdateRvalues has run for
''' the present inputs, because SHGC and AddWallToHPXML read TotalR rather than recomputing it.
''' </summary>
<Serializable()> _
Public Class Sh_AboveWall
    Inherits ShellComponent

    ''' <summary>
    ''' The numbers are set explicitly and are not in declaration order (Masonry is 9, Other is 7).
    ''' The class is Serializable, so changing a number changes the meaning of any value already
    ''' saved.
    ''' </summary>
    Public Enum AboveWallType As Integer
        <EnumDescription("[Missing]")> Missing = -99
        <EnumDescription("Single Stud")> Single_Stud = 0
        <EnumDescription("Strapped Stud")> Strapped_Stud = 1
        <EnumDescription("Double Wall")> Double_Wall = 2
        <EnumDescription("Standoff")> Standoff = 3
        <EnumDescription("Stressed Skin Panel")> Stressed_Skin_Panel = 4
        <EnumDescription("Log")> Log = 5
        <EnumDescription("Strapped Log")> Strapped_Log = 6
        <EnumDescription("Masonry")> Masonry = 9
        <EnumDescription("Other")> Other = 7
    End Enum

    ''' <summary>
    ''' Decides whether WallEverywhereR and CalcRStressedSkinWall add the extra 0.625 sheathing
    ''' layer; only Siding_and_Sheathing adds it.
    ''' </summary>
    Public Enum SidingConfiguration
        Just_Siding
        Siding_and_Sheathing
    End Enum

#Region "Properties"

    ''' <summary>
    ''' Starts as Missing, so a new wall fails validation until a type is chosen; no CalcR routine
    ''' runs for Missing.
    ''' </summary>
    Private mWallType As AboveWallType = AboveWallType.Missing
    Private mHasHeaderInsul As Boolean = False
    ''' <summary>
    ''' Log diameter in inches, used as LogDiameter * 0.9 * 1.25 for the log R-value; the default of
    ''' 8 gives 9.0 before air films.
    ''' </summary>
    Private mLogDiameter As Single = 8
    Private mSidingConfig As SidingConfiguration = SidingConfiguration.Siding_and_Sheathing
    ''' <summary>
    ''' Outside insulating sheathing; its R-value goes into WallEverywhereR, so every type that uses
    ''' that helper counts it.
    ''' </summary>
    Private mInsulSheathing As New InsulLayer
    ''' <summary>
    ''' Main framed layer; its frame width also sizes the header in HeaderR.
    ''' </summary>
    Private mMainWall As New FrameCavity
    ''' <summary>
    ''' Middle layer of a double wall; when its insulation is None (-9), its Thickness is treated as
    ''' an air gap instead.
    ''' </summary>
    Private mMidWall As New InsulLayer
    ''' <summary>
    ''' Second framed layer, used for strapping, the common row of double and standoff walls, and
    ''' the furring on log and masonry walls.
    ''' </summary>
    Private mOtherWall As New FrameCavity
    ''' <summary>
    ''' Masonry type code; -99 means not chosen, and EnergyUtil.MasonryR turns it into an R-value.
    ''' </summary>
    Private mMasonry As Short = -99
    ''' <summary>
    ''' Inside insulating sheathing; WallEverywhereR adds its R-value for every wall type, although
    ''' it is only validated for Masonry.
    ''' </summary>
    Private mInsideInsulSheathing As New InsulLayer
    ''' <summary>
    ''' Library key for the Other wall type; -99 means not chosen.
    ''' </summary>
    Private mOtherID As Short = -99
    ''' <summary>
    ''' True puts this wall in the Wall net-to-gross category, and False puts it in None.
    ''' </summary>
    Private mHasWindowsDoors As Boolean = True

    ''' <summary>
    ''' -99 matches AboveWallType.Missing, the value this attribute marks as invalid.
    ''' </summary>
    <InvalidValue(-99, Message:="Please select a wall type.")> _
    Public Property WallType As AboveWallType
        Get
            Return mWallType
        End Get
        Set(value As AboveWallType)
            mWallType = value
        End Set
    End Property

    Public Property HasHeaderInsul As Boolean
        Get
            Return mHasHeaderInsul
        End Get
        Set(value As Boolean)
            mHasHeaderInsul = value
        End Set
    End Property

    Public Property LogDiameter As Single
        Get
            Return mLogDiameter
        End Get
        Set(value As Single)
            mLogDiameter = value
        End Set
    End Property

    Public Property SidingConfig As SidingConfiguration
        Get
            Return mSidingConfig
        End Get
        Set(value As SidingConfiguration)
            mSidingConfig = value
        End Set
    End Property

    Public Property InsulSheathing As InsulLayer
        Get
            Return mInsulSheathing
        End Get
        Set(value As InsulLayer)
            mInsulSheathing = value
        End Set
    End Property

    Public Property MainWall As FrameCavity
        Get
            Return mMainWall
        End Get
        Set(value As FrameCavity)
            mMainWall = value
        End Set
    End Property

    Public Property MidWall As InsulLayer
        Get
            Return mMidWall
        End Get
        Set(value As InsulLayer)
            mMidWall = value
        End Set
    End Property

    Public Property OtherWall As FrameCavity
        Get
            Return mOtherWall
        End Get
        Set(value As FrameCavity)
            mOtherWall = value
        End Set
    End Property

    Public Property Masonry As Short
        Get
            Return mMasonry
        End Get
        Set(value As Short)
            mMasonry = value
        End Set
    End Property

    Public Property InsideInsulSheathing As InsulLayer
        Get
            Return mInsideInsulSheathing
        End Get
        Set(value As InsulLayer)
            mInsideInsulSheathing = value
        End Set
    End Property

    Public Property OtherID As Short
        Get
            Return mOtherID
        End Get
        Set(value As Short)
            mOtherID = value
        End Set
    End Property

    Public Property HasWindowsDoors As Boolean
        Get
            Return mHasWindowsDoors
        End Get
        Set(value As Boolean)
            mHasWindowsDoors = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The 3.5 mid-layer thickness is the default air-gap depth CalcRDoubleStudWall uses when the
    ''' middle layer has no insulation.
    ''' </summary>
    Sub New()
        MyBase.New()
        MidWall.Thickness = 3.5
    End Sub

    ''' <summary>
    ''' Adds an error to msgs for each required input of the current WallType that is left blank. A
    ''' value of -99 means not chosen and -9 means None. A -99 insulation ID can therefore raise
    ''' both the "choose" error and the thickness error, since only -9 skips the thickness check.
    ''' </summary>
    <CheckData()> _
    Public Sub ValidateDataAW(msgs As MessageList)
        ' These flags default to False, so a Missing WallType matches no case and this method adds
        ' no messages.
        Dim needLog, needSheathing, needMainWall, needMidWall, needOtherWall, needOther, needMasonry As Boolean

        ' Each case lists which sub-assemblies that wall type uses, matching what its CalcR
        ' routine reads; keep the two in step when adding a type.
        Select Case WallType
            Case AboveWallType.Single_Stud
                needLog = False
                needSheathing = True
                needMainWall = True
                needMidWall = False
                needOtherWall = False
                needOther = False
                needMasonry = False
            Case AboveWallType.Strapped_Stud
                needLog = False
                needSheathing = True
                needMainWall = True
                needMidWall = False
                needOtherWall = True
                needOther = False
                needMasonry = False
            Case AboveWallType.Double_Wall
                needLog = False
                needSheathing = True
                needMainWall = True
                needMidWall = True
                needOtherWall = True
                needOther = False
                needMasonry = False
            Case AboveWallType.Standoff
                needLog = False
                needSheathing = True
                needMainWall = True
                needMidWall = False
                needOtherWall = True
                needOther = False
                needMasonry = False
            Case AboveWallType.Stressed_Skin_Panel
                needLog = False
                needSheathing = True
                needMainWall = False
                needMidWall = False
                needOtherWall = False
                needOther = False
                needMasonry = False
            Case AboveWallType.Log
                needLog = True
                needSheathing = False
                needMainWall = False
                needMidWall = False
                needOtherWall = False
                needOther = False
                needMasonry = False
            Case AboveWallType.Strapped_Log
                needLog = True
                needSheathing = False
                needMainWall = False
                needMidWall = False
                needOtherWall = True
                needOther = False
                needMasonry = False
            Case AboveWallType.Masonry
                needLog = False
                needSheathing = True
                needMainWall = False
                needMidWall = False
                needOtherWall = True
                needOther = False
                needMasonry = True
            Case AboveWallType.Other
                needLog = False
                needSheathing = False
                needMainWall = False
                needMidWall = False
                needOtherWall = False
                needOther = True
                needMasonry = False
        End Select

        ' Zero or negative diameters are rejected because CalcRLogWall would otherwise give only
        ' the air-film R.
        If needLog And LogDiameter <= 0 Then
            msgs.AddMessage("LogDiameter", "Please enter the Diameter of the Logs.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Any sheathing type other than None must have a positive thickness.
        If needSheathing Then
            If InsulSheathing.InsulID = -99 Then
                msgs.AddMessage("InsulSheathing.InsulID", "You must choose an Insulating Sheathing Entry.  [None] is an option.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If Not (InsulSheathing.InsulID = -9) And InsulSheathing.Thickness <= 0 Then
                msgs.AddMessage("InsulSheathing.Thickness", "Enter a Insulating Sheathing thickness.  Choose [None] for the insulation type if there is no insulation.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' Same pattern as the sheathing check: choose a frame, choose an insulation, and give a
        ' thickness unless the insulation is None.
        If needMainWall Then
            If MainWall.FrameType = -99 Then
                msgs.AddMessage("MainWall.FrameType", "Please select a Framing Type.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If MainWall.Insulation.InsulID = -99 Then
                msgs.AddMessage("MainWall.Insulation.InsulID", "Please choose a Cavity Insulation type.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If Not (MainWall.Insulation.InsulID = -9) And MainWall.Insulation.Thickness <= 0 Then
                msgs.AddMessage("MainWall.Insulation.Thickness", "Please enter a Thickness for the Cavity Insulation, or select [None] for the insulation type.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' Only the middle insulation type is required; a None choice is valid and makes the mid
        ' layer an air gap of MidWall.Thickness.
        If needMidWall And MidWall.InsulID = -99 Then
            msgs.AddMessage("MidWall.InsulID", "Please choose a Middle Layer Insulation Type.", True, ValidationMessage.SeverityLevel.Error)
        End If

        ' Used by strapped stud, double, standoff, strapped log and masonry walls.
        If needOtherWall Then
            ' And binds tighter than OrElse, so this reads as "frame missing, or (strapped stud
            ' and frame None)". Only strapped stud walls must have real strapping; the other types
            ' may give None.
            If OtherWall.FrameType = -99 OrElse WallType = AboveWallType.Strapped_Stud And OtherWall.FrameType = -9 Then
                msgs.AddMessage("OtherWall.FrameType", "Please select a Framing Type.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If OtherWall.Insulation.InsulID = -99 Then
                msgs.AddMessage("OtherWall.Insulation.InsulID", "Please choose a Cavity Insulation type.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If Not (OtherWall.Insulation.InsulID = -9) And OtherWall.Insulation.Thickness <= 0 Then
                msgs.AddMessage("OtherWall.Insulation.Thickness", "Please enter a Thickness for the Cavity Insulation, or select [None] for the insulation type.", True, ValidationMessage.SeverityLevel.Error)
            End If
            ' Keeps frame and insulation consistent: with no framing, CalcRMasonryWall ignores the
            ' cavity, yet the insulation R would still be summed into mCompInsulationR.
            If OtherWall.FrameType = -9 And Not Constants.NoneOrMissing(OtherWall.Insulation.InsulID) Then
                msgs.AddMessage("OtherWall.Insulation.InsulID", "If the Framing Type is None, the insulation must be None.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' Only masonry walls use the inside insulating sheathing, so its checks sit here.
        If needMasonry Then
            If Constants.NoneOrMissing(Masonry) Then
                msgs.AddMessage("Masonry", "Please select a Masonry Type.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If InsideInsulSheathing.InsulID = -99 Then
                msgs.AddMessage("InsideInsulSheathing.InsulID", "You must choose an Insulating Sheathing Entry.  [None] is an option.", True, ValidationMessage.SeverityLevel.Error)
            End If
            If Not (InsideInsulSheathing.InsulID = -9) And InsideInsulSheathing.Thickness <= 0 Then
                msgs.AddMessage("InsideInsulSheathing.Thickness", "Enter a Inside Insulating Sheathing thickness.  Choose [None] for the insulation type if there is no insulation.", True, ValidationMessage.SeverityLevel.Error)
            End If
        End If

        ' Other walls take their whole R-value from the library entry chosen by OtherID.
        If needOther And OtherID = -99 Then
            msgs.AddMessage("OtherID", "Please select a Construction type for the Wall.", True, ValidationMessage.SeverityLevel.Error)
        End If
    End Sub

    ''' <summary>
    ''' Solar heat gain is derived from the wall's total R-value and the wind speed, so it is only
    ''' current once UpdateRvalues has run.
    ''' </summary>
    Public Overrides Function SHGC(windspeed As Single) As Single
        Return EnergyUtil.OpaqueSHGC(TotalR, windspeed)
    End Function

    ''' <summary>
    ''' The getter always reports Above_grade_Wall, and the setter discards whatever is assigned.
    ''' </summary>
    Public Overrides Property CompTypeID As ShellComponent.ShellCompType
        Get
            Return ShellComponent.ShellCompType.Above_grade_Wall
        End Get
        Set(value As ShellComponent.ShellCompType)

        End Set
    End Property

    Public Overrides ReadOnly Property ShellCateg As ShellComponentList.ShellCategory
        Get
            Return ShellComponentList.ShellCategory.Wall
        End Get
    End Property

    Public Overrides ReadOnly Property UAcateg As ShellComponentList.UAcategory
        Get
            Return ShellComponentList.UAcategory.WallDoor
        End Get
    End Property

    ''' <summary>
    ''' Walls without windows or doors are left out of the net-to-gross grouping.
    ''' </summary>
    Public Overrides ReadOnly Property NetToGrossCateg As ShellComponentList.NetToGrossCategory
        Get
            If HasWindowsDoors Then Return ShellComponentList.NetToGrossCategory.Wall
            Return ShellComponentList.NetToGrossCategory.None
        End Get
    End Property

    ''' <summary>
    ''' Tells the base class that this wall's R-value depends on wind, in keeping with the
    ''' moving-air film every CalcR routine adds.
    ''' </summary>
    Protected Overrides ReadOnly Property RisAffectedByWind As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Adds the gross area under the AbWall category, in the bucket for this wall's indoor
    ''' temperature setting.
    ''' </summary>
    Public Overrides Sub AddToAreaSummary(summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
        summary(Temp).AddTo(ShellComponentList.AreaCategory.AbWall, GrossArea)
    End Sub

#Region " Calc R value "

    ''' <summary>
    ''' Runs one CalcR routine chosen by WallType. Each routine sets mComp1R, the assembly R, and
    ''' mCompInsulationR, the summed insulation R.
    ''' </summary>
    Protected Overrides Sub UpdateRvalues()

        'Set Component 1 R-value
        Select Case WallType
            Case AboveWallType.Single_Stud
                Me.CalcRSingleStudWall()
            Case AboveWallType.Strapped_Stud
                Me.CalcRStrappedStudWall()
            Case AboveWallType.Double_Wall
                Me.CalcRDoubleStudWall()
            Case AboveWallType.Standoff
                Me.CalcRStandoffWall()
            Case AboveWallType.Stressed_Skin_Panel
                Me.CalcRStressedSkinWall()
            Case AboveWallType.Log
                Me.CalcRLogWall()
            Case AboveWallType.Strapped_Log
                Me.CalcRStrappedLogWall()
            Case AboveWallType.Masonry
                Me.CalcRMasonryWall()
            Case AboveWallType.Other
                Me.CalcROtherWall()
        End Select

        ' The quality multiplier is applied once here, after the routine, so no CalcR routine
        ' should apply it itself. For a Missing type, none of the cases ran, and the multiply acts
        ' on whatever mComp1R already held.
        mComp1R *= EnergyUtil.InsulQualityMult(InsulQuality)

        ' The whole wall is a single component, so the total R equals the component R.
        mTotalR = mComp1R

    End Sub

    ''' <summary>
    ''' Splits the wall into three parallel paths: studs, a 3% header strip, and the remaining
    ''' cavity. Every path carries the same airfilmR layers. mCompInsulationR takes only the nominal
    ''' sheathing and cavity values.
    ''' </summary>
    Private Sub CalcRSingleStudWall()
        'construction of wall with 2x4, 16" on-center or 24" on-center studs

        Dim airfilmR As Single = WallEverywhereR()
        Dim rCavityWork As Single = MainWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim rFrame As Single = MainWall.FrameR()
        Dim SectionList As New SectionList

        'frame section
        Dim FrameSection As New Section
        Dim framFraction As Single
        ' Wider spacing uses the smaller first factor. For example, Spacing 24 gives 1.15, while
        ' 16 or less gives 1.27; the third argument is always 0.9 times that factor.
        If MainWall.Spacing > 16 Then
            framFraction = 1.15
        Else
            framFraction = 1.27
        End If
        ' CalcFraction sets FrameSection.Fraction, and the R-value is set on the next line,
        ' because Section holds both.
        FrameSection.CalcFraction(framFraction, 0.5, 0.9 * framFraction, MainWall.Spacing, MainWall.FrameThickness)
        FrameSection.RValue = airfilmR + rFrame
        SectionList.Add(FrameSection)

        'header
        SectionList.Add(New Section(0.03, airfilmR + HeaderR()))

        'cavity crossection
        SectionList.Add(New Section(SectionList.ResidualFraction, airfilmR + rCavityWork))

        ' The residual cavity must be added last, since ResidualFraction is what remains after the
        ' sections already in the list.
        mComp1R = SectionList.Rvalue

        ' get the summed insulation r-values for UA component insulation
        mCompInsulationR = InsulSheathing.Rvalue + MainWall.Insulation.Rvalue

    End Sub

    ''' <summary>
    ''' Two framed layers cross. Each path stacks one choice from the main layer (frame or cavity)
    ''' with one from the strapping layer (frame or cavity), plus the header strip.
    ''' </summary>
    Private Sub CalcRStrappedStudWall()
        'construction of resort wall with 2x4s alternating 16 inch on-center and 24 incho n-center

        Dim airFilmR As Single = WallEverywhereR()
        Dim rCavityWork As Single = MainWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RFrame As Single = MainWall.FrameR()
        Dim rCavityCommon As Single = OtherWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim rFrameCommon As Single = OtherWall.FrameR()

        'variable declaration
        Dim halfThickn As Single
        Dim frameFract1 As Single
        Dim frameFract2 As Single
        Dim commonFramer As Single
        Dim frameFractMean As Single
        Dim doubleFramer As New Section

        'strapped framing
        If MainWall.Spacing > 16 Then
            halfThickn = 1.15
        Else
            halfThickn = 1.27
        End If
        ' The main-layer factor uses the same spacing test as a single stud wall (1.15 above 16
        ' inches, otherwise 1.27). The strapping then uses a fixed 0.72, reusing the same Section
        ' object, so each fraction is copied out before the next call.
        doubleFramer.CalcFraction(halfThickn, 0.5, halfThickn * 0.9, MainWall.Spacing, MainWall.FrameThickness)
        frameFract1 = doubleFramer.Fraction
        doubleFramer.CalcFraction(0.72, 0.5, 0.72, OtherWall.Spacing, OtherWall.FrameThickness)
        frameFract2 = doubleFramer.Fraction

        ' Estimates where studs and straps overlap. Example: main thickness 1.5, main spacing 16
        ' and strap spacing 24 give (12 * 1.5 / 16) / 24 + 0.45 = 0.496875. With both thicknesses
        ' 1.5, the next step gives 0.496875 * 1.5 / 12 ≈ 0.062.
        commonFramer = (12.0 * MainWall.FrameThickness / MainWall.Spacing) / OtherWall.Spacing + 0.45

        ' The thinner of the two framing members limits the overlap.
        If (MainWall.FrameThickness < OtherWall.FrameThickness) Then
            frameFractMean = (commonFramer * MainWall.FrameThickness / 12.0)
        Else
            frameFractMean = (commonFramer * OtherWall.FrameThickness / 12.0)
        End If

        ' Clamping the overlap to both frame fractions keeps the two "fraction minus overlap"
        ' sections below from going negative.
        If frameFractMean > frameFract2 Then frameFractMean = frameFract2
        If frameFractMean > frameFract1 Then frameFractMean = frameFract1

        Dim SectionList As New SectionList

        'cavity crossection
        SectionList.Add(New Section(frameFract2 - frameFractMean, airFilmR + rCavityWork + rFrameCommon))

        'frame cross-section
        SectionList.Add(New Section(frameFract1 - frameFractMean, airFilmR + RFrame + rCavityCommon))
        ' Frame-over-frame path: the overlap area has studs in both layers.
        SectionList.Add(New Section(frameFractMean, airFilmR + RFrame + rFrameCommon))

        'header
        SectionList.Add(New Section(0.03, airFilmR + rCavityCommon + HeaderR()))

        'stud - cavity common
        SectionList.Add(New Section(SectionList.ResidualFraction, airFilmR + rCavityWork + rCavityCommon))

        'calculate the wall '
        mComp1R = SectionList.Rvalue

        ' get the summed r-values for UA component insulation
        mCompInsulationR = InsulSheathing.Rvalue + MainWall.Insulation.Rvalue + OtherWall.Insulation.Rvalue

    End Sub

    ''' <summary>
    ''' Same crossing-layer scheme as the strapped stud wall, with a middle layer added to every
    ''' path. A thin strap path through the full depth is also included.
    ''' </summary>
    Private Sub CalcRDoubleStudWall()
        ' construction of wall with 2 rows of wood framing separated by an air space of 1 inch or more
        Dim AirFilmR As Single = WallEverywhereR()

        'framecavity rvalue equals interior framing
        Dim RCavityWork As Single = MainWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RFrame As Single = MainWall.FrameR()

        'framecavity rvalue equals wall common
        Dim RCavityCom As Single = OtherWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RFrameCom As Single = OtherWall.FrameR()

        'acct for middlelayer air gap ie retaining walls
        Dim MidRVal As Single
        ' A None middle layer is modelled as an air gap of MidWall.Thickness (3.5 by default);
        ' otherwise the layer's own R-value is used.
        If (MidWall.InsulID = -9) Then
            MidRVal = EnergyUtil.AirGapR(MidWall.Thickness, EnergyUtil.FlowDir.Horizontal)
        Else
            MidRVal = MidWall.Rvalue
        End If

        ' *** mid layer R-value may be average of varying value
        Dim CavityOffset As Integer
        Dim MainRow As New Section
        ' Main row and side row use different fixed factors, and each fraction is copied out after
        ' its CalcFraction call.
        MainRow.CalcFraction(1.04, 0.5, 0.93599993, MainWall.Spacing, MainWall.FrameThickness)
        Dim FractMainRow As Single = MainRow.Fraction

        Dim SideRow As New Section
        SideRow.CalcFraction(0.9, 0.5, 0.9, OtherWall.Spacing, OtherWall.FrameThickness)
        Dim FractSideRow As Single = SideRow.Fraction

        ' CavityOffset is -1 (True) when the main row has more framing. Then the side-row fraction
        ' is the frame-over-frame path and the difference becomes main frame over common cavity.
        ' Example: main 0.15 and side 0.10 give 0.10 through both frames and 0.05 for main frame
        ' over common cavity. Otherwise the roles swap, and equal fractions give a zero-width
        ' section.
        If FractMainRow > FractSideRow Then
            CavityOffset = -1
        Else
            CavityOffset = 0
        End If

        'strap dimension
        Dim StrapThickness As Single = 0.015104166

        Dim SectionList As New SectionList

        'framing cross section
        SectionList.Add(New Section(IIf(CavityOffset, FractSideRow, FractMainRow), AirFilmR + RFrame + RFrameCom + MidRVal))

        'cavity
        If CavityOffset Then
            ' Both branches subtract the smaller fraction from the larger, so this width is never
            ' negative.
            SectionList.Add(New Section(FractMainRow - FractSideRow, AirFilmR + RFrame + MidRVal + RCavityCom))
        Else
            SectionList.Add(New Section(FractSideRow - FractMainRow, AirFilmR + RFrameCom + MidRVal + RCavityWork))
        End If

        'header
        SectionList.Add(New Section(StrapThickness, AirFilmR + 1.25!*(OtherWall.FrameWidth + MainWall.FrameWidth + MidWall.Thickness)))

        ' The header path crosses the common cavity and the middle layer, with HeaderR in place of
        ' the main row.
        SectionList.Add(New Section(0.03, AirFilmR + RCavityCom + MidRVal + HeaderR()))

        'framing cavity common
        SectionList.Add(New Section(SectionList.ResidualFraction, AirFilmR + RCavityWork + MidRVal + RCavityCom))

        'calculate wall
        mComp1R = SectionList.Rvalue

        ' get the summed r-values for infrared thermography insulation
        mCompInsulationR = InsulSheathing.Rvalue + MainWall.Insulation.Rvalue + If(MidWall.InsulID <> -9, MidWall.Rvalue, 0) + OtherWall.Insulation.Rvalue

    End Sub

    ''' <summary>
    ''' Uses the crossing-layer approach of the double wall without a middle layer. The bottom strap
    ''' is folded into the frame-over-frame path rather than given its own section.
    ''' </summary>
    Private Sub CalcRStandoffWall()
        'construction of load bearing wall below ceiling level of floor structure such that exposed framing for both floor and wall
        'assembly cand be reduced by installing bottom strap.

        Dim AirFilmR As Single = WallEverywhereR()
        Dim RCavityWork As Single = MainWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RFrame As Single = MainWall.FrameR()

        'framecavity rvalue equals common wall
        Dim RCavityCom As Single = OtherWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RFrameCom As Single = OtherWall.FrameR()

        'framecavity work
        Dim StudRow As New Section
        ' The main row uses the same factors as the double wall main row; the common row uses
        ' 0.79, and the shared Section is reused after its fraction is copied out.
        StudRow.CalcFraction(1.04, 0.5, 0.93599993, MainWall.Spacing, MainWall.FrameThickness)
        Dim FractMainRow As Single = StudRow.Fraction
        ' framecavity common
        StudRow.CalcFraction(0.79, 0.5, 0.79, OtherWall.Spacing, OtherWall.FrameThickness)
        Dim FractSideRow As Single = StudRow.Fraction
        Dim CavityOffset As Integer
        ' As in the double wall, -1 means the main row has more framing, so the side-row fraction
        ' is the shared frame area.
        If FractMainRow > FractSideRow Then
            CavityOffset = -1
        Else
            CavityOffset = 0
        End If
        ' Strap area fraction added on top of the frame-over-frame width in both branches below.
        Dim StrapThickness As Single = 0.0070833336

        Dim SectionList As New SectionList

        'frame work
        If CavityOffset Then
            ' The smaller of the two row fractions plus the strap fraction forms the path through
            ' both frames.
            SectionList.Add(New Section(FractSideRow + StrapThickness, AirFilmR + RFrame + RFrameCom))
        Else
            SectionList.Add(New Section(FractMainRow + StrapThickness, AirFilmR + RFrame + RFrameCom))
        End If

        ' framecavity work stud
        If CavityOffset Then
            ' The leftover framing of the wider row sits over the other row's cavity; the
            ' subtraction always takes the larger fraction minus the smaller.
            SectionList.Add(New Section(FractMainRow - FractSideRow, AirFilmR + RFrame + RCavityCom))
        Else
            SectionList.Add(New Section(FractSideRow - FractMainRow, AirFilmR + RFrameCom + RCavityWork))
        End If

        ' The header path crosses the common cavity only, with HeaderR standing in for the main
        ' layer.
        SectionList.Add(New Section(0.03, AirFilmR + RCavityCom + HeaderR()))

        ' framecavity work common
        SectionList.Add(New Section(SectionList.ResidualFraction, AirFilmR + RCavityWork + RCavityCom))

        'calcalate the wall
        mComp1R = SectionList.Rvalue

        ' get the summed r-values for infrared thermography insulation
        mCompInsulationR = InsulSheathing.Rvalue + MainWall.Insulation.Rvalue + OtherWall.Insulation.Rvalue

    End Sub

    ''' <summary>
    ''' Does not use WallEverywhereR: WallR holds only films and fixed board layers, and the panel
    ''' insulation is added per path. The paths are a 6.1% plywood spline, a 7.6% framing strip, and
    ''' the residual insulated core.
    ''' </summary>
    Private Sub CalcRStressedSkinWall()
        'construction with two layers of sheathing (usually steel or other metals) bonded to an insulating core.  real r value of insulating
        'core is about R-1.0 per inch.
        Dim WallR As Single
        Dim rInsulExtra, rInsul, thick As Single

        'the premise is to add siding and sheathing factors to sheathing material which assumes r-4 insulation
        WallR = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Horizontal) + EnergyUtil.MovingAirFilmR(15)

        'gypsum wallboard 0.5 inch
        WallR += 0.45

        'wrap tyvek
        WallR += 0.625

        'plywood sheating
        WallR += 0.7

        'extra value as compare to r-4 insulation
        If (SidingConfig = SidingConfiguration.Siding_and_Sheathing) Then
            ' Same siding-and-sheathing layer that WallEverywhereR adds.
            WallR += 0.625
        End If

        'acct for extra or less insulation - base value assumes r-4 insulation
        rInsul = InsulSheathing.Rvalue


        ' Only the panel thickness beyond 1.25 inches gets extra insulation in the framing path. A
        ' thickness under 1.25 clamps to 0 so the lookup never sees a negative depth.
        thick = InsulSheathing.Thickness - 1.25
        If thick < 0 Then thick = 0
        ' The insulation R for that excess depth comes from the sheathing's own insulation type.
        rInsulExtra = EnergyUtil.InsulationR(InsulSheathing.InsulID, thick)
        ' A fixed 1.5625 is added to the framing path whatever the panel thickness.
        rInsulExtra += 1.5625 'plywood factor for r-4 insulation

        ' The thick variable is reused here and now holds 1.25 times the full panel thickness,
        ' added as an R-value to the spline path. For example, a 5.5 inch panel gives 6.875 here,
        ' and 4.25 inches of excess depth above.
        thick = 1.25 * InsulSheathing.Thickness
        Dim SectionList As New SectionList

        ' *** plywood stress section ***
        SectionList.Add(New Section(0.061, WallR + thick))

        'framing
        SectionList.Add(New Section(0.076, WallR + rInsulExtra))

        'core insulation
        SectionList.Add(New Section(SectionList.ResidualFraction, WallR + rInsul))

        ' calculate wall
        mComp1R = SectionList.Rvalue

        ' get the summed r-values for infrared thermography insulation
        mCompInsulationR = InsulSheathing.Rvalue

    End Sub

    ''' <summary>
    ''' The log is treated as one uniform layer, R = LogDiameter * 0.9 * 1.25, plus the two air
    ''' films. The insulation total is set to the full assembly R, films included.
    ''' </summary>
    Private Sub CalcRLogWall()
        'construction characteristics of a log frame assembly.
        'mid
        mComp1R = LogDiameter * 0.9 * 1.25
        ' With the default diameter of 8, this adds the films to 9.0.
        mComp1R += (EnergyUtil.MovingAirFilmR(15) + EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Horizontal))

        ' get the summed r-values for infrared thermography insulation
        mCompInsulationR = mComp1R

    End Sub

    ''' <summary>
    ''' Stacks the log layer (same formula as CalcRLogWall) with a furring layer from OtherWall. It
    ''' uses only films and gypsum, not the sheathing and siding layers of WallEverywhereR.
    ''' </summary>
    Private Sub CalcRStrappedLogWall()
        Dim AirFilmR As Single = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Horizontal) + EnergyUtil.MovingAirFilmR(15)

        'gypsum wallboard '
        AirFilmR += 0.45

        ' log RValue
        Dim RLog As Single = LogDiameter * 0.9 * 1.25

        'framecavity common
        Dim RCavityCom As Single = OtherWall.CavityR(EnergyUtil.FlowDir.Horizontal)
        Dim RFrameCom As Single = OtherWall.FrameR()

        'handle corners frames common 20% area with factor loss from R-4 insulation added
        Dim FractSideRow As New Section
        ' Furring fraction with a fixed 0.72 factor; the R-value is set on this same Section
        ' before it is added.
        FractSideRow.CalcFraction(0.72, 0.5, 0.72, OtherWall.Spacing, OtherWall.FrameThickness)

        'calculate the wall
        Dim SectionList As New SectionList

        'joints
        FractSideRow.RValue = AirFilmR + RLog + RFrameCom
        ' Adding the furring path first lets ResidualFraction give the cavity path the rest of the
        ' wall.
        SectionList.Add(FractSideRow)

        ' cavity work
        SectionList.Add(New Section(SectionList.ResidualFraction, AirFilmR + RLog + RCavityCom))

        ' mCompInsulationR below counts the log R but not the films, unlike the plain log wall.
        mComp1R = SectionList.Rvalue

        ' get the summed r-values for infrared thermography insulation
        mCompInsulationR = RLog + OtherWall.Insulation.Rvalue

    End Sub

    ''' <summary>
    ''' Masonry R is added to the shared layers, and every path carries this total.
    ''' </summary>
    Private Sub CalcRMasonryWall()
        ' construction consists of masonry block or poured concrete wall'
        Dim AirFilmR As Single = WallEverywhereR() + EnergyUtil.MasonryR(Masonry)

        ' framecavity common
        If Constants.NoneOrMissing(OtherWall.FrameType) Then
            ' With no furring frame, the wall is a single path, and OtherWall's cavity is ignored.
            mComp1R = AirFilmR
        Else
            Dim RCavityCom As Single = OtherWall.CavityR(EnergyUtil.FlowDir.Horizontal)
            Dim RFrameCom As Single = OtherWall.FrameR()

            Dim FractSideRow As New Section
            ' Furring frame fraction uses the factors 0.8, 0.45 and 0.8, and the cavity path takes
            ' whatever area remains.
            FractSideRow.CalcFraction(0.8, 0.45, 0.8, OtherWall.Spacing, OtherWall.FrameThickness)

            'calculate the wall
            Dim SectionList As New SectionList

            FractSideRow.RValue = AirFilmR + RFrameCom
            SectionList.Add(FractSideRow)

            ' cavity work work fraction
            SectionList.Add(New Section(SectionList.ResidualFraction, AirFilmR + RCavityCom))

            mComp1R = SectionList.Rvalue

        End If

        ' get the summed r-values for infrared thermography insulation
        mCompInsulationR = InsulSheathing.Rvalue + InsideInsulSheathing.Rvalue + OtherWall.Insulation.Rvalue

    End Sub

    ''' <summary>
    ''' The library value for OtherID is used as the whole assembly R, and quality scaling is
    ''' applied afterwards in UpdateRvalues. It is also reported as the insulation R.
    ''' </summary>
    Private Sub CalcROtherWall()
        mComp1R = EnergyUtil.OtherAboveWallR(OtherID)

        ' get the summed r-values for infrared thermography insulation
        mCompInsulationR = mComp1R

    End Sub

    ''' <summary>
    ''' Returns the R of the layers shared by every path of most wall types: still and moving air
    ''' films, 0.45 gypsum, both insulating sheathings and 0.7 plywood. A further 0.625 is added
    ''' only for Siding_and_Sheathing, so Just_Siding gives 0.625 less.
    ''' </summary>
    Private Function WallEverywhereR() As Single
        ' estimating R values common to all wall types

        Dim AirFilmR As Single = EnergyUtil.StillAirFilmR(EnergyUtil.FlowDir.Horizontal) + EnergyUtil.MovingAirFilmR(15)

        'gypsum wallboard 0.5 inch
        AirFilmR += 0.45 + InsulSheathing.Rvalue + InsideInsulSheathing.Rvalue + 0.7

        'plywood sheating
        If (SidingConfig = SidingConfiguration.Siding_and_Sheathing) Then AirFilmR += 0.625

        ' Callers add this to each section's R, so any layer added here counts once in every path.
        Return AirFilmR

    End Function

    ''' <summary>
    ''' Header R starts at a fixed 3.75, plus a filler over the part of MainWall.FrameWidth beyond 3
    ''' inches. A width of 3 or less clamps to 0.
    ''' </summary>
    Private Function HeaderR() As Single
        ' estimating R values for header
        Dim RHeader As Single = 3.75

        Dim HeaderWidth As Single = MainWall.FrameWidth - 3
        If HeaderWidth < 0 Then HeaderWidth = 0

        ' Example with header insulation and None cavity insulation: FrameWidth 5.5 gives width
        ' 2.5, so 3.75 + 2.5 * 3.14 = 11.6.
        If (HasHeaderInsul) Then
            'R-value is based on sp lumber + R value of insulation
            Dim RInsul As Single

            ' A None cavity falls back to a fixed 3.14 per inch, so header insulation still counts
            ' when the cavity has none.
            If (MainWall.Insulation.InsulID = -9) Then
                RInsul = 3.14
            Else
                RInsul = EnergyUtil.InsulRvaluePerInch(MainWall.Insulation.InsulID)
            End If

            ' Without header insulation, the same width is treated as an air gap instead.
            RHeader += HeaderWidth * RInsul
        Else
            'R-value is based on 2 4x4x3/8th flanges + a airspace
            RHeader += EnergyUtil.AirGapR(HeaderWidth, EnergyUtil.FlowDir.Horizontal)
        End If

        Return RHeader
    End Function

#End Region

#Region " add to HPXML "
    ''' <summary>
    ''' Regular walls are written facing outside; the common-wall case is reached only by calling
    ''' AddWallToHPXML directly.
    ''' </summary>
    Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)

        AddWallToHPXML(Enclosure)

    End Sub

    ''' <summary>
    ''' Builds one HPXML wall and appends it to Enclosure.Walls. The type element and insulation
    ''' layers depend on WallType, and the assembly R comes from TotalR.
    ''' </summary>
    Public Sub AddWallToHPXML(ByRef Enclosure As HPXML.Enclosure, Optional IsCommonWall As Boolean = False)

        ' Creates the container with an empty array so the wall can be appended below.
        If Enclosure.Walls Is Nothing Then
            Enclosure.Walls = New HPXML.EnclosureWalls()
            ReDim Enclosure.Walls.Wall(-1)
        End If

        ' The With block mainly fills the wall. Inside the nested insulation block, Wall is named
        ' explicitly whenever the wall, not the insulation, is meant.
        Dim Wall As New HPXML.EnclosureWallsWall()
        With Wall
            .SystemIdentifier = New HPXML.SystemIdentifiersInfoType()
            ' The identifier combines the component ID with its XML name; the insulation id below
            ' appends "-Insulation" to it.
            .SystemIdentifier.id = "ShellComp-" & ID & "-" & IDname_for_XML
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)

            ' Common walls border another housing unit instead of the outdoors.
            If IsCommonWall = False Then
                .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.outside}
            Else
                .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.otherhousingunit}
            End If

            ' A Cool indoor temperature marks the space inside as another housing unit rather than
            ' living space.
            If Temp = ShellComponent.IndoorTemp.Cool Then
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.otherhousingunit}
            Else
                .InteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.livingspace}
            End If
            ' Gross area is used, and azimuth and siding are written as fixed values rather than
            ' taken from the wall's data.
            .Area = New HPXML.SurfaceArea With {.Value = GrossArea}
            .Azimuth = New HPXML.AzimuthType With {.Value = "0"} 'Orientation (direction wall is facing)
            .Siding = New HPXML.Siding With {.Value = HPXML.Siding_simple.woodsiding} 'Vinyl siding is the default.  Don't feel like putting anything else in AKWarm.
            .WallType = New HPXML.WallType

            ' Insulation
            Dim InsulInfo As New HPXML.InsulationInfo
            InsulInfo.SystemIdentifier = New HPXML.SystemIdentifiersInfoType()
            InsulInfo.SystemIdentifier.id = Wall.SystemIdentifier.id & "-Insulation"

            With InsulInfo
                ' TotalR is rounded to two decimals and must already be computed, since this
                ' method does not call UpdateRvalues.
                .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero With {.Value = Math.Round(TotalR, 2)}

                ' Each case picks the HPXML wall type and adds layers only for insulation that
                ' NoneOrMissing does not reject. Cavity fills are marked cavity and sheathing or
                ' mid layers continuous.
                Select Case Me.WallType
                    Case Sh_AboveWall.AboveWallType.Double_Wall
                        Dim NewWall As New HPXML.WallTypeDoubleWoodStud
                        Wall.WallType.Item = NewWall
                        If Constants.NoneOrMissing(MainWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, MainWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        Wall.Studs = MainWall.AsHPXML_StudProperties()
                        If Constants.NoneOrMissing(MidWall.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, MidWall.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                        If Constants.NoneOrMissing(OtherWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, OtherWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        If Constants.NoneOrMissing(InsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                    ' No insulation layers are written for a log wall; the thickness uses the same
                    ' 0.9 factor as the R calculation.
                    Case Sh_AboveWall.AboveWallType.Log
                        Wall.WallType.Item = New HPXML.WallTypeLogWall
                        Wall.Thickness = New HPXML.LengthMeasurement With {.Value = LogDiameter * 0.9}
                    Case Sh_AboveWall.AboveWallType.Other
                        Wall.WallType.Item = New HPXML.WallTypeOther
                        ' Fetches the library entry for OtherID, which supplies the layer's
                        ' nominal R-value and name.
                        Dim ND_OtherWall As AkWarmEnergyLibraryEntities.OtherAboveWall = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.OtherAboveWall)(OtherID)
                        If Me.OtherID = 32 Then '32 is Other Buildings (Trailer, Shed, Garage, etc.)
                            Wall.WallType.Item = New HPXML.WallTypeWoodStud
                            Wall.ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.otherhousingunit}
                        End If
                        ' The whole library entry becomes one layer, typed Other, with its name as
                        ' the material.
                        Dim NewLayer As New HPXML.InsulationLayerInfo With {
                            .NominalRValue = New HPXML.RValue With {.Value = ND_OtherWall.RValue},
                            .InsulationMaterial = New HPXML.InsulationMaterial With {.Item = New HPXML.HPXMLString With {.Value = ND_OtherWall.Name}, .ItemElementName = HPXML.ItemChoiceType5.Other}
                        }
                        HPXML.HPXML.AddToArray(.Layer, NewLayer)
                    Case Sh_AboveWall.AboveWallType.Single_Stud
                        Dim NewWall As New HPXML.WallTypeWoodStud
                        If Constants.NoneOrMissing(MainWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, MainWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        ' Spacing over 16 inches flags optimum value engineering, the same
                        ' threshold the frame fraction uses.
                        If MainWall.Spacing > 16 Then NewWall.OptimumValueEngineering = New HPXML.HPXMLBoolean With {.Value = True}
                        Wall.Studs = MainWall.AsHPXML_StudProperties()
                        If Constants.NoneOrMissing(InsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                            ' Any insulating sheathing other than None sets this flag, whatever
                            ' its actual material.
                            NewWall.ExpandedPolystyreneSheathing = New HPXML.HPXMLBoolean With {.Value = True}
                        End If
                        Wall.WallType.Item = NewWall
                    Case Sh_AboveWall.AboveWallType.Standoff
                        ' Standoff walls are written as double wood stud walls, with the main
                        ' cavity, common cavity and sheathing layers.
                        Wall.WallType.Item = New HPXML.WallTypeDoubleWoodStud
                        If Constants.NoneOrMissing(MainWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, MainWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        Wall.Studs = MainWall.AsHPXML_StudProperties()
                        If Constants.NoneOrMissing(OtherWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, OtherWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        If Constants.NoneOrMissing(InsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                    ' Only the furring cavity insulation is written; the log itself has no layer
                    ' or thickness here.
                    Case Sh_AboveWall.AboveWallType.Strapped_Log
                        Wall.WallType.Item = New HPXML.WallTypeLogWall
                        If Constants.NoneOrMissing(OtherWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, OtherWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                    ' Written as a wood stud wall, with both framed layers' cavity insulation and
                    ' the sheathing.
                    Case Sh_AboveWall.AboveWallType.Strapped_Stud
                        Dim NewWall As New HPXML.WallTypeWoodStud
                        If Constants.NoneOrMissing(MainWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, MainWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        If MainWall.Spacing > 16 Then NewWall.OptimumValueEngineering = New HPXML.HPXMLBoolean With {.Value = True}
                        Wall.Studs = MainWall.AsHPXML_StudProperties()
                        If Constants.NoneOrMissing(OtherWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, OtherWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        If Constants.NoneOrMissing(InsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                        Wall.WallType.Item = NewWall
                    ' Structural insulated panel with only its sheathing layer.
                    Case Sh_AboveWall.AboveWallType.Stressed_Skin_Panel
                        Dim NewWall As New HPXML.WallTypeStructuralInsulatedPanel
                        Wall.WallType.Item = NewWall
                        If Constants.NoneOrMissing(InsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                    ' Solid concrete with the furring cavity and both sheathings; the masonry type
                    ' itself is not written.
                    Case Sh_AboveWall.AboveWallType.Masonry
                        Dim NewWall As New HPXML.WallTypeSolidConcrete
                        If Constants.NoneOrMissing(OtherWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, OtherWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        If Constants.NoneOrMissing(InsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                        If Constants.NoneOrMissing(InsideInsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsideInsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                        Wall.WallType.Item = NewWall
                    ' Reached for Missing. Every layer that NoneOrMissing does not reject is
                    ' written, and studs are only exported when the main cavity has insulation.
                    Case Else
                        Dim NewWall As New HPXML.WallTypeOther
                        Wall.WallType.Item = NewWall
                        If Constants.NoneOrMissing(MainWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, MainWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                            Wall.Studs = MainWall.AsHPXML_StudProperties()
                        End If
                        If Constants.NoneOrMissing(MidWall.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, MidWall.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                        If Constants.NoneOrMissing(OtherWall.Insulation.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, OtherWall.Insulation.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.cavity))
                        End If
                        If Constants.NoneOrMissing(InsulSheathing.InsulID) = False Then
                            HPXML.HPXML.AddToArray(.Layer, InsulSheathing.AsHPXML_InsulationLayer(installationtype:=HPXML.InstallationType_simple.continuous))
                        End If
                End Select

                ' Other quality values match no case and leave InsulationCondition unset.
                Select Case Me.InsulQuality
                    Case EnergyUtil.InsulationQuality.OK
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.good}
                    Case EnergyUtil.InsulationQuality.Damaged
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.fair}
                    Case EnergyUtil.InsulationQuality.Very_Damaged
                        .InsulationCondition = New HPXML.InsulationCondition With {.Value = HPXML.InsulationCondition_simple.poor}
                End Select
            End With
            .Insulation = InsulInfo
        End With
        ' The wall is appended only after its insulation is attached.
        HPXML.HPXML.AddToArray(Enclosure.Walls.Wall, Wall)
    End Sub

#End Region

End Class
