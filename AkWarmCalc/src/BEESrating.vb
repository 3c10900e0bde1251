Imports AkWarmEnergyLibraryEntities
Imports DataAttributes

''' <summary>
''' Rates a home on the library's RatingInfo record 1. The rated energy is the space heating plus
''' water heating fuel of one EnergyCalc run, less renewable production unless renewables are
''' ignored. A best-practice home uses BestSpaceEuse kBtu per ft2 of floor a year for space heat
''' plus BestDhwEuse MMBtu a year for hot water and earns 100 points; a home using twice that
''' energy earns 50 (200 at most). Stars come from the record's point thresholds. BEES ratings
''' also check the points against BEESpts, the air leakage against BEES_ACH and the mandatory
''' BEES checklist.
''' </summary>
Public Class BEESrating

    Public Enum BEES_Compliance_Status
        <EnumDescription("Unknown")> Unknown
        <EnumDescription("Meets BEES")> Pass
        <EnumDescription("Does not meet BEES")> Fail
        <EnumDescription("Does not meet BEES (Assessor determined)")> DS_BEES_Assessor_Determined
    End Enum

    Public Structure Messages
        Public FailsBEES As Boolean
        Public FailureMessage As String
        Public WarningMessage As String
    End Structure

    Private mRatingPoints As Single
    Private mRatingStars As Single
    Private mRatingMessages As Messages
    Private mBEES_Compliance As BEES_Compliance_Status = BEES_Compliance_Status.Unknown

    Public ReadOnly Property RatingPoints As Single
        Get
            Return mRatingPoints
        End Get
    End Property

    Public ReadOnly Property RatingStars As Single
        Get
            Return mRatingStars
        End Get
    End Property

    Public ReadOnly Property RatingMessages As Messages
        Get
            Return mRatingMessages
        End Get
    End Property

    Public ReadOnly Property BEES_Compliance As BEES_Compliance_Status
        Get
            Return mBEES_Compliance
        End Get
    End Property

    ''' <param name="SkipHomeCalculate">The home's components are already calculated.</param>
    ''' <param name="SkipMessages">Only points and stars are wanted (improvement ranking).</param>
    ''' <param name="IgnoreRenewables">Rate without renewable production.</param>
    Public Sub Rate(ByVal hm As HomeInputs, ByVal SkipHomeCalculate As Boolean,
                    Optional ByVal SkipMessages As Boolean = False, Optional ByVal IgnoreRenewables As Boolean = False)
        Dim ri As RatingInfo = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of RatingInfo)(1)
        Dim calc As New EnergyCalc
        calc.Calculate(hm, False, False, SkipHomeCalculate, False, IgnoreRenewables)

        Dim used As Single = calc.SpaceFuel.Sum + calc.DHWFuel.Sum
        If Not IgnoreRenewables AndAlso calc.RenewablesFuel IsNot Nothing Then used += calc.RenewablesFuel.Sum
        Dim best As Single = EnergyUtil.ChgNull(ri.BestSpaceEuse, 0) * CSng(hm.FloorArea.Value) / 1000 + EnergyUtil.ChgNull(ri.BestDhwEuse, 0)
        ' A home at or below half the best-practice energy, renewables counted, gets 200 points.
        If best <= 0 Then
            mRatingPoints = 0
        Else
            mRatingPoints = CSng(Math.Round(100 * best / Math.Max(used, best / 2), 1))
        End If
        mRatingStars = ri.RatingStarsNumber(mRatingPoints)

        mRatingMessages = New Messages With {.FailureMessage = "", .WarningMessage = ""}
        mBEES_Compliance = BEES_Compliance_Status.Unknown
        If SkipMessages Then Exit Sub
        If hm.RatingType <> HomeInputs.RateType.BEES AndAlso hm.RatingType <> HomeInputs.RateType.Supplemental_BEES Then Exit Sub

        With mRatingMessages
            If ri.BEESpts.HasValue AndAlso mRatingPoints < ri.BEESpts.Value Then
                .FailsBEES = True
                .FailureMessage &= String.Format("The home's {0:0.0} points are below the {1:0.0} points BEES requires.", mRatingPoints, ri.BEESpts.Value) & vbNewLine
            End If
            If ri.BEES_ACH.HasValue AndAlso hm.EnACH > ri.BEES_ACH.Value Then
                .FailsBEES = True
                .FailureMessage &= String.Format("Air leakage of {0:0.0} ACH50 is above the {1:0.0} ACH50 BEES allows.", hm.EnACH, ri.BEES_ACH.Value) & vbNewLine
            End If
            If hm.EnBlowerTestOrEst <> HomeInputs.EnergyACHsource.From_Blower_Test Then
                .WarningMessage &= "BEES compliance needs air leakage measured by a blower door test." & vbNewLine
            End If
            Dim checklist As BEES_Checklist = hm.BEES_MandatoryItems
            Dim status As BEES_Compliance_Status = checklist.Status()
            Dim unverified As Integer = checklist.FindAll(Function(x) x.Active AndAlso x.Status = BEES_ChecklistItem.StatusValue.Not_Verified).Count
            If unverified > 0 Then
                .WarningMessage &= unverified & " mandatory BEES provision(s) are not verified." & vbNewLine
            End If
            If status = BEES_Compliance_Status.Fail Then
                .FailureMessage &= "The home does not comply with all mandatory BEES provisions." & vbNewLine
            End If
            mBEES_Compliance = If(.FailsBEES OrElse status = BEES_Compliance_Status.Fail, BEES_Compliance_Status.Fail, BEES_Compliance_Status.Pass)
        End With
    End Sub

End Class
