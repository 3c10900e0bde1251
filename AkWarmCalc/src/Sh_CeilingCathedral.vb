Imports AkWarmCalc.EnergyUtil

<Serializable()> _
Public Class Sh_CeilingCathedral
    Inherits Sh_CeilingAttic

#Region " Constructor "
    Public Sub New()
    End Sub
#End Region

#Region " Functions "
    Public Overrides Property CompTypeID() As ShellComponent.ShellCompType
        Get
            Return ShellComponent.ShellCompType.Cathedral_Ceiling
        End Get
        Set(value As ShellComponent.ShellCompType)
            'do nothing - prevent the value from being set
        End Set
    End Property

    Protected Overrides Sub UpdateRvalues()
        'RSG sec 3.1
        Dim secMain As New Section
        Dim secFrame As New Section
        'set up the joist assembly -- the framing is sitting on the roof decking
        Dim FramingFraction As Single
        If FrameType = FramingType.Advanced Then
            FramingFraction = 0.4
        Else
            FramingFraction = 1.5
        End If
        ' Unlike the raised floor, spacing comes from FrameSpacing and the widths are
        ' 0.535/0.5.
        secFrame.CalcFraction(0.535, 0.5, 0.535, FrameSpacing, FramingFraction)
        ' should be: 1.5 for 2x10 @ 16 in
        ' 0.4 for 2x8 @ 24 in
        ' 0.4 for 2x6 @ 16 in
        secMain.Fraction = 1 - secFrame.Fraction


        'Framing and decking RSG sec 3.1
        Dim framingRSG As Single
        framingRSG = StillAirFilmR(FlowDir.Up) + _
                        0.5625F + _
                        InsulSheathing.Rvalue

        Dim FullJoistDepth As Single = InsideInsul.Thickness + OutsideInsul.Thickness
        ' Effective depth is the insulation depth plus 1.5, with a minimum of 7.25. For
        ' example, 5.5 gives 7.25 and 8 gives 9.5.
        Dim joistDepthPlusIns As Single = If(FullJoistDepth + 1.5F > 7.25F, FullJoistDepth + 1.5F, 7.25F)

        ' The same exterior terms are used in both the framing and cavity paths.
        Dim rOutside As Single = MovingAirFilmR(15) + 0.44F + 0.15F + 0.625F
        secFrame.RValue = framingRSG + joistDepthPlusIns * 1.25F + _
                rOutside

        'Main section (between joists)
        Dim MainRsg As Single = InsideInsul.Rvalue + OutsideInsul.Rvalue
        ' With no cavity insulation, the parallel term is dropped and only the deck-side and
        ' exterior terms remain.
        If MainRsg > 0 Then
            Dim rInsulBelow As Single = AirGapR(joistDepthPlusIns - FullJoistDepth, FlowDir.Up) + rOutside
            Dim rInsulAbove As Single = StillAirFilmR(FlowDir.Up) + 14.814815F
            ' Parallel combination, always below the smaller of the two paths. For example, 2
            ' and 15 give about 1.76.
            Dim rInsulParallel As Single = 1 / (1 / rInsulBelow + 1 / rInsulAbove)
            secMain.RValue = framingRSG + MainRsg + rInsulParallel
        Else
            secMain.RValue = framingRSG + rOutside
        End If

        'Area weighted average RSG 3.3
        Dim secList As New SectionList
        secList.Add(secMain)
        secList.Add(secFrame)

        ' No exposure credit is added here, unlike the raised floor.
        mComp1R = EnergyUtil.InsulQualityMult(InsulQuality) * secList.Rvalue
        mTotalR = mComp1R
        'include the Insulating Sheathing for visibility
        mCompInsulationR = MainRsg + InsulSheathing.Rvalue

    End Sub
#End Region

End Class
