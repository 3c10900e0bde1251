' Holds a building's air-tightness inputs and an optional air-sealing improvement, checks them,
' and turns them into twelve monthly infiltration values. CalculateInfiltration reads the leakage
' figure chosen by EnBlowerTestOrEst. It subtracts the improvement when Applied is set, rescales
' 75 Pa readings to 50 Pa, and then combines a temperature term (using CeilingHeight) with a wind
' term (using SiteWindMult) for each month. The IImprovement members report the improvement's
' cost, life and descriptions, mostly from AirImprovement. Applied is not written to XML, so it
' must be set in code before CalculateInfiltration if the reduction should count.
#Region "Imports"

Imports System.Xml.Serialization

#End Region

<Serializable()> Public Class AirLeakage
    Inherits SmartObject
    Implements IImprovement

#Region "Variables"

    Public Enum AirTestPressure As Integer
        <DataAttributes.EnumDescription("50 Pascals")>
        Pascals_50 = 0
        <DataAttributes.EnumDescription("75 Pascals")>
        Pascals_75 = 1
    End Enum

    ''' <summary>
    ''' Decides which input CalculateInfiltration reads: the two CFM options use CFMatTestPa
    ''' directly, while the per-ft2 option multiplies CFMatTestPaPerFt2 by the above-grade area
    ''' passed in.
    ''' </summary>
    Public Enum AirTightnessSource As Integer
        From_Blower_Test = 0
        Estimated_CFM = 1
        Estimated_CFM_per_ft2 = 2
    End Enum

    ''' <summary>
    ''' Each value selects its own coefficient and height exponent in SiteWindMult.
    ''' </summary>
    Public Enum WindShield As Integer
        Shielded = 0
        Average = 1
        Exposed = 2
    End Enum

    ''' <summary>
    ''' Decides whether AirReduction (absolute cfm) or AirReductionPercent is applied to the leakage
    ''' when the improvement is applied.
    ''' </summary>
    Public Enum ReductionInputMethod As Integer
        TotalCFM = 0
        Percent = 1
    End Enum

    Private _WindShielding As WindShield = WindShield.Average
    Private _CeilingHeight As Single = 0
    ''' <summary>
    ''' Defaults to 75 Pa; CalculateInfiltration converts readings at this pressure down to 50 Pa
    ''' before use.
    ''' </summary>
    Private _TestPressure As AirTestPressure = AirTestPressure.Pascals_75
    Private _Notes As String = ""

    Private _EnBlowerTestOrEst As AirTightnessSource = AirTightnessSource.From_Blower_Test
    Private _CFMatTestPa As Single = 0.0
    Private _CFMatTestPaPerFt2 As Single = 0.0

    ''' <summary>
    ''' At 0.67 the correction factor computed in CalculateInfiltration is exactly 1, so this
    ''' default leaves both coefficients unchanged.
    ''' </summary>
    Private _FlowExponent As Single = 0.67

    ''' <summary>
    ''' Its ImproveID drives behaviour here: -1 makes ValidateData require a cost and a reduction,
    ''' and 0 makes Available return False.
    ''' </summary>
    Private _AirImprovement As New ImprovementInputs

    Private _AirReductionMethod As ReductionInputMethod = ReductionInputMethod.TotalCFM
    Private _AirReduction As Single = 0
    Private _AirReductionPercent As Single = 0.0
    Private _AirCost As Single = 0.0

    ''' <summary>
    ''' Backs Applied, which carries XmlIgnore, so this flag is never saved with the object.
    ''' </summary>
    Private _ImprovementApplied As Boolean = False

#End Region

    Public Property WindShielding() As WindShield
        Get
            Return Me._WindShielding
        End Get
        Set(value As WindShield)
            Me._WindShielding = value
        End Set
    End Property

    <DataAttributes.ValidNumberRange(7, 1500, Message:="Please enter a valid height of the Top-Floor Ceiling.")>
    Public Property CeilingHeight() As Single
        Get
            Return Me._CeilingHeight
        End Get
        Set(value As Single)
            Me._CeilingHeight = value
        End Set
    End Property

    Public Property TestPressure() As AirTestPressure
        Get
            Return Me._TestPressure
        End Get
        Set(value As AirTestPressure)
            Me._TestPressure = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return Me._Notes
        End Get
        Set(value As String)
            Me._Notes = value
        End Set
    End Property

    Public Property EnBlowerTestOrEst() As AirTightnessSource
        Get
            Return Me._EnBlowerTestOrEst
        End Get
        Set(value As AirTightnessSource)
            Me._EnBlowerTestOrEst = value
            ' Switching back to another source later leaves TestPressure at 75 Pa until it is
            ' changed explicitly.
            If value = AirTightnessSource.Estimated_CFM_per_ft2 Then
                'CFMatTestPaPerFt2 is always at 75 Pascals.
                Me.TestPressure = AirTestPressure.Pascals_75
            End If
        End Set
    End Property

    Public Property CFMatTestPa() As Single
        Get
            Return Me._CFMatTestPa
        End Get
        Set(value As Single)
            Me._CFMatTestPa = value
        End Set
    End Property

    Public Property CFMatTestPaPerFt2() As Single
        Get
            Return Me._CFMatTestPaPerFt2
        End Get
        Set(value As Single)
            Me._CFMatTestPaPerFt2 = value
        End Set
    End Property
    <DataAttributes.ValidNumberRange(0.5, 1.0, Message:="Please enter a Flow Exponent between 0.5 and 1.0.")>
    Public Property FlowExponent() As Single
        Get
            Return Me._FlowExponent
        End Get
        Set(value As Single)
            Me._FlowExponent = value
        End Set
    End Property


    Public Property AirImprovement() As ImprovementInputs
        Get
            Return Me._AirImprovement
        End Get
        Set(value As ImprovementInputs)
            Me._AirImprovement = value
        End Set
    End Property

    Public Property AirReductionMethod() As ReductionInputMethod
        Get
            Return _AirReductionMethod
        End Get
        Set(ByVal value As ReductionInputMethod)
            _AirReductionMethod = value
        End Set
    End Property

    Public Property AirReduction() As Single
        Get
            Return Me._AirReduction
        End Get
        Set(value As Single)
            Me._AirReduction = value
        End Set
    End Property

    <DataAttributes.ValidNumberRange(0, 100, Message:="Please enter an Air Leakage reduction less than 100%.")>
    Public Property AirReductionPercent() As Single
        Get
            Return Me._AirReductionPercent
        End Get
        Set(value As Single)
            Me._AirReductionPercent = value
        End Set
    End Property

    Public Property AirCost() As Single
        Get
            Return Me._AirCost
        End Get
        Set(value As Single)
            Me._AirCost = value
        End Set
    End Property

#Region "Methods"
    <DataAttributes.CheckData>
    Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        Select Case Me.EnBlowerTestOrEst
            Case AirTightnessSource.From_Blower_Test, AirTightnessSource.Estimated_CFM
                If Me.CFMatTestPa <= 0 Then
                    msgs.AddMessage("CFMatTestPa", "Please enter a positive CFM at the 50/75 Pascal Test Pressure.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
                End If
            Case AirTightnessSource.Estimated_CFM_per_ft2
                If Me.CFMatTestPaPerFt2 <= 0 Then
                    msgs.AddMessage("CFMatTestPaPerFt2", "Please enter a positive CFM at 50/75 Pascals per ft2.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
                End If
        End Select

        ' Cost and reduction amounts are only demanded when the improvement's ImproveID is -1.
        If Me.AirImprovement.ImproveID = -1 Then
            If Me.AirCost <= 0 Then
                msgs.AddMessage("AirCost", "Please enter the Cost of the Air Leakage Improvement.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
            End If

            If Me.AirReductionMethod = ReductionInputMethod.TotalCFM Then
                If Me.AirReduction <= 0 Then
                    msgs.AddMessage("AirReduction", "Please enter the Amount of CFM reduction due to the Air Leakage Improvement.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
                End If
                ' The comparison with total leakage is skipped for the per-ft2 source, because
                ' that total depends on an area this method does not receive.
                If Me.EnBlowerTestOrEst <> AirTightnessSource.Estimated_CFM_per_ft2 And Me.AirReduction >= Me.CFMatTestPa Then
                    msgs.AddMessage("AirReduction", "Please enter a CFM Reduction less than the total CFM of Air Leakage.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
                    Exit Sub
                End If
            Else
                ' The upper limit of 100 comes from the ValidNumberRange attribute on
                ' AirReductionPercent, not from this check.
                If Me.AirReductionPercent <= 0 Then
                    msgs.AddMessage("AirReductionPercent", "Please enter the Percentage Reduction in Air Leakage due to the Air Leakage Improvement.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scales the wind by a power of CeilingHeight relative to 32.8. For example, Average at 16.4
    ''' gives 0.678 × 0.5^0.2 ≈ 0.590. An integer outside the three enum values matches no case and
    ''' returns 0.
    ''' </summary>
    Public Function SiteWindMult() As Single
        Select Case Me.WindShielding
            Case WindShield.Shielded
                'AK WARM does not account for foliage reduction in village setting
                Return 0.412F * (((Me.CeilingHeight) / 32.8F) ^ 0.25)
            Case WindShield.Average
                Return 0.678F * (((Me.CeilingHeight) / 32.8F) ^ 0.2F)
            Case WindShield.Exposed
                Return 0.805F * (((Me.CeilingHeight) / 32.8F) ^ 0.2F)
        End Select
    End Function

    Public Function CalculateInfiltration(ByVal indoorTemps As MonthArray, ByVal wx As Weather, ByVal aboveGradeArea As Single) As MonthArray
        Dim deltaT As MonthArray = New MonthArray(True)
        Dim cfm50pa As Single
        ' The correction is 0.08^(2(n − 0.67)): n = 0.5 gives about 2.36, n = 1.0 gives about
        ' 0.19, and the default 0.67 gives 1.
        Dim flowExpPwr As Single = 2.0 * (Me.FlowExponent - 0.67)
        Dim flowExpCorr As Single = CSng(0.08 ^ flowExpPwr)

        Dim tempCoeff As Single = 0.00000497899 * flowExpCorr
        Dim windCoeff As Single = 0.0000672283 * flowExpCorr

        Select Case Me.EnBlowerTestOrEst
            Case AirTightnessSource.Estimated_CFM_per_ft2
                ' A zero area yields zero leakage, and therefore zero infiltration for every
                ' month.
                cfm50pa = Me.CFMatTestPaPerFt2 * aboveGradeArea
            Case Else
                cfm50pa = Me.CFMatTestPa
        End Select

        ' The reduction is taken before the pressure conversion, so AirReduction is in cfm at the
        ' chosen test pressure. For example, 2000 − 500 = 1500 cfm at 75 Pa becomes 1500 ×
        ' (2/3)^0.67 ≈ 1143 cfm at 50 Pa.
        If Me.Applied = True Then
            If Me.AirReductionMethod = ReductionInputMethod.TotalCFM Then
                cfm50pa = cfm50pa - Me.AirReduction
                ' Clamps at zero, so a reduction larger than the leakage gives no infiltration
                ' rather than a negative figure, which would turn positive again once squared.
                cfm50pa = Math.Max(0, cfm50pa)
            Else
                cfm50pa = cfm50pa * (1 - (Me.AirReductionPercent / 100))
            End If
        End If

        If Me.TestPressure = AirTestPressure.Pascals_75 Then
            cfm50pa = cfm50pa * ((50.0 / 75.0) ^ (Me.FlowExponent))
        End If

        ' Squaring here and taking the square root per month makes each monthly result
        ' proportional to cfm50pa.
        Dim square As Single = cfm50pa * cfm50pa
        Dim temp1 As Single = tempCoeff * square * Me.CeilingHeight
        Dim windMult As Single = Me.SiteWindMult
        Dim temp2 As Single = windCoeff * square * windMult * windMult

        For j As Integer = 1 To 12
            ' Months are indexed 1 to 12. Each value is the square root of |indoor − outdoor| ×
            ' temp1 plus wind² × temp2, so calm months depend only on the temperature difference.
            deltaT(j) = CSng(Math.Sqrt(Math.Abs(Math.Abs(indoorTemps(j) - wx.DBTemp(j))) * temp1 + Math.Abs(wx.Wind(j) * wx.Wind(j)) * temp2))
        Next
        Return deltaT
    End Function
#End Region

#Region "IImprovement"

    ''' <summary>
    ''' Any ImproveID other than 0 counts as available, including -1, the user-entered case.
    ''' </summary>
    Public Function Available() As Boolean Implements IImprovement.Available
        Return Me.AirImprovement.ImproveID <> 0
    End Function

    Public Function Description() As String Implements IImprovement.Description
        If Me.AirReductionMethod = ReductionInputMethod.TotalCFM Then
            Description = String.Format("Perform air sealing to reduce air leakage by {0} cfm at {1} Pascals.", Me.AirReduction, IIf(Me.TestPressure = AirTestPressure.Pascals_50, "50", "75"))
        Else
            Description = String.Format("Perform air sealing to reduce air leakage by {0}%.", Me.AirReductionPercent)
        End If
    End Function

    Public Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
        Return ImprovementItemResults.ImproveCategory.Air_Tightening
    End Function

    Public Function SubCategory() As String Implements IImprovement.SubCategory
        Return ""
    End Function

    Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
        Select Case Me.EnBlowerTestOrEst
            Case AirTightnessSource.From_Blower_Test
                ' {0:0} rounds the cfm to a whole number, whereas the per-ft2 branch below keeps
                ' two decimals.
                Return String.Format("Air Tightness from Blower Door Test: {0:0} cfm at {1} Pascals", Me.CFMatTestPa, IIf(Me.TestPressure = AirTestPressure.Pascals_50, 50, 75))
            Case AirTightnessSource.Estimated_CFM
                Return String.Format("Air Tightness estimated as: {0:0} cfm at {1} Pascals", Me.CFMatTestPa, IIf(Me.TestPressure = AirTestPressure.Pascals_50, 50, 75))
            Case AirTightnessSource.Estimated_CFM_per_ft2
                Return String.Format("Air Tightness estimated as: {0:0.00} cfm/ft2 of above-grade shell area at {1} Pascals", Me.CFMatTestPaPerFt2, IIf(Me.TestPressure = AirTestPressure.Pascals_50, 50, 75))
            Case Else
                Return ""
        End Select
    End Function

    <XmlIgnore()>
    Public Property Applied() As Boolean Implements IImprovement.Applied
        Get
            Return Me._ImprovementApplied
        End Get
        Set(value As Boolean)
            Me._ImprovementApplied = value
        End Set
    End Property

    ''' <summary>
    ''' CityCostLevel is ignored; the cost is AirCost exactly as entered.
    ''' </summary>
    Public Function InitialCost(CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
        Return Me.AirCost
    End Function

    Public Function MaintenanceCost(CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
        Return 0.0
    End Function

    ''' <summary>
    ''' A fixed ten-year life, independent of any input.
    ''' </summary>
    Public Function Life() As Integer Implements IImprovement.Life
        Return 10
    End Function

    Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile
        Return "Air Tightening.doc"
    End Function

    ''' <summary>
    ''' Returns a constant -99, unrelated to AirImprovement.ImproveID, which is what ValidateData
    ''' and Available read.
    ''' </summary>
    Public Function ImproveID() As Short Implements IImprovement.ImproveID
        Return -99
    End Function

    Public Function OptimalID() As Short Implements IImprovement.OptimalID
        Return -99
    End Function

    Public Function Location() As String Implements IImprovement.Location
        ' Location, Note and SelectedBoilerplate all pass straight through to AirImprovement.
        Return Me.AirImprovement.Location
    End Function

    Public Function Note() As String Implements IImprovement.Note
        Return Me.AirImprovement.Note
    End Function

    Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
        Return Me.AirImprovement.SelectedBoilerplate
    End Function

    ''' <summary>
    ''' The body is empty, so calling this leaves every setting unchanged.
    ''' </summary>
    Public Sub OptimizeEfficiencyLevel(energyCalculator As IEnergyCalculator, cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel

    End Sub

#End Region

End Class
