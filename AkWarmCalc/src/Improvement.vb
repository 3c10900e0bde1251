#Region "Imports statements"

Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities
Imports AkWarmEnergyLibraryEntities.BusUtil

#End Region

''' <summary>
''' Models one retrofit measure applied to a home, with its costs, savings, carbon reduction and
''' benefit-to-cost ratio. Rank sets the sort order.
''' </summary>
Public Class Improvement
    Implements IComparable
    Public Const BC_DEC_PLACES As Integer = 2  'Benefit to Cost Ratio

#Region "Member variables"

    Private mEnergyLibrary As EnergyLibrary = EnergyUtil.EnergyLibrary
    Private mEcalc As New EnergyCalc
    Private mRateCalc As New BEESrating

    Private mElibObject As IImprovementInfo

    Private mInputs As ImprovementInputs
    Private mImproveCat As Improvement.ImproveCategory
    Private mBoilerplateCategory As String
    ''' <summary>
    ''' -99 marks an ID that does not apply to this category, and OptimalID reports -99 in the same
    ''' way.
    ''' </summary>
    Private mAppliedToID As Short = -99
    Private mImproveID As Short = -99
    Private mOptimalID As Short = -99
    Private mImplemented As Boolean = False
    Private mRank As Integer
    ''' <summary>
    ''' A ratio of 1 is the break-even point, and CalcSavings replaces this starting value.
    ''' </summary>
    Private mBCratio As Single = 1.0 '1 is the break-even point
    Private mRatingPoints As Single
    Private mRatingStars As Single
    Private mRatingPtIncrease As Single
    Private mSavingsAnnual As Single
    Private mSavingsPV As Single
    Private mEnergyCost As Single
    Private mBreakEvenCost As Single
    Private mSpaceHtCost As Single
    Private mCO2 As Single
    Private mCO2savings As Single
    Private mDesignHeatLoss As Single
    Private mEligibleForHomeEnergyRebateFunding As Boolean = True

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Only shell improvements are provided at the next level of improvement complexity.
    ''' </summary>
    ''' <param name="shComp">Shell component containing AKWarmEnergylib improvement rec.</param>
    Public Sub New(shComp As ShellComponent, CityCostLevel As Short, StartingYear As Short)
        mImproveCat = ImproveCategory.Shell
        mAppliedToID = shComp.ID
        mImproveID = shComp.ShellImprovement.ImproveID
        mInputs = shComp.ShellImprovement
        mBoilerplateCategory = shComp.BoilerplateCategory
        ' Inputs is the component's own inputs object, so a default location written here stays on
        ' it. Any later construction from the same component keeps that text, and a location that
        ' is already set is never overwritten.
        If Inputs.Location.Length = 0 Then
            Dim CompType As ShellType = mEnergyLibrary.GetEnergyLibraryObject(Of ShellType)(shComp.CompTypeID)
            Inputs.Location = CompType.Name & ": " & shComp.IDname
        End If

        ' Create a new ShellImprovement object based on a clone of the improvement record
        ' in the Energy Library.  That way the levels can be manipulated as need be without
        ' fear of messing things up.

        Dim tempImpFromLib As ShellImprovement = CType(mEnergyLibrary.GetEnergyLibraryObject(Of ShellImprovement)(ImproveID), ShellImprovement)
        Dim tempImp As ShellImprovement = CType(tempImpFromLib.Clone, ShellImprovement)
        mElibObject = tempImp
        tempImp.FillLevels(mEnergyLibrary.GetEnergyLibraryObjectAll(Of ShellImprovementLevel)())
        Dim Area As Single
        ' Perimeter insulation of one 2 ft band (0-2 ft or 2-4 ft of the 4 ft perimeter) is costed on
        ' half the component's net area. For example, a net area of 200 gives 100, and every other
        ' location uses the full net area.
        If tempImp.PerimInsulLocation = ShellImprovement.PerimInsulLoc.From_0to2ft Or _
           tempImp.PerimInsulLocation = ShellImprovement.PerimInsulLoc.From_2to4ft Then
            Area = shComp.NetArea * 0.5F
        Else
            Area = shComp.NetArea
        End If

        ' Maintenance cost is projected as a present value from StartingYear.
        Dim pvForMaintCost As New PresentValueCalc(EnergyUtil.EnergyLibrary, StartingYear)
        tempImp.DetermineCosts(CityCostLevel, Inputs.DIYcost, Inputs.CostAdj, Inputs.CostAdjAbsolute, Area, AddressOf pvForMaintCost.MaintenanceCost)
    End Sub

    ''' <summary>
    ''' Heating System replacement
    ''' </summary>
    ''' <param name="htr">Heater that is being replaced.</param>
    ''' <param name="WhichHeater">Specifies whether this is the main space heater or secondary space heater.</param>
    ''' <param name="CityCostLevel">The level of city costs for installation.</param>
    ''' <param name="StartingYear">The first year for projecting PV costs.</param>
    ''' <remarks>EnergyImp heater object provides pertinent information for creating the heater replacement improvement
    ''' record that will be added to the analysis portfolio.</remarks>
    Public Sub New(htr As Heater, ByVal WhichHeater As SpaceHeaterList.HeaterUsage, ByVal CityCostLevel As Short, ByVal StartingYear As Short)
        mImproveCat = ImproveCategory.Space_Heating_Replacement
        ' The heater usage enum value is stored as the applied-to ID, so the primary and secondary
        ' heaters stay distinct.
        mAppliedToID = WhichHeater
        mImproveID = htr.ImprovementNew.ImproveID
        mInputs = htr.ImprovementNew
        mBoilerplateCategory = "htgreplace"
        ' The default location is only filled in when none is set, and it is kept on the heater's
        ' own improvement inputs.
        If Inputs.Location.Length = 0 Then
            If WhichHeater = SpaceHeaterList.HeaterUsage.primary Then
                Inputs.Location = "Primary Heating System"
            Else
                Inputs.Location = "Secondary Heating System"
            End If
        End If

        ' Create a new HeaterReplacement object based on a clone of the improvement record
        ' in the Energy Library.  That way the levels can be manipulated as need be without
        ' fear of messing things up.

        Dim tempImpFromLib As HeaterReplacement = CType(mEnergyLibrary.GetEnergyLibraryObject(Of HeaterReplacement)(ImproveID), HeaterReplacement)
        Dim tempImp As HeaterReplacement = CType(tempImpFromLib.Clone, HeaterReplacement)
        ' We need to set FuelTypeID so that we know the fuel type of the new heater.

        tempImp.FuelTypeId = CType(htr.ImprovementNewFuel, Short)
        mElibObject = tempImp
        tempImp.FillLevels(mEnergyLibrary.GetEnergyLibraryObjectAll(Of HeaterReplacementLevel)())
        Dim pvForMaintCost As New PresentValueCalc(EnergyUtil.EnergyLibrary, StartingYear)
        tempImp.DetermineCosts(CityCostLevel, Inputs.DIYcost, Inputs.CostAdj, Inputs.CostAdjAbsolute, 1, AddressOf pvForMaintCost.MaintenanceCost)
    End Sub

    ''' <summary>
    ''' Hot water heater replacement.
    ''' </summary>
    ''' <param name="DHWhtr">Water heater that is being replaced.</param>
    ''' <param name="CityCostLevel">The level of city costs for installation.</param>
    ''' <param name="StartingYear">The first year for projecting PV costs.</param>
    ''' <remarks>DHWheater object provides pertinent information for creating the dhw replacement improvement
    ''' record that will be added to the analysis portfolio.</remarks>
    Public Sub New(DHWhtr As DHWheater, ByVal CityCostLevel As Short, ByVal StartingYear As Short)
        mImproveCat = ImproveCategory.DHW_Replacement
        mAppliedToID = 0 'Always first water heater in record, never a second. --except for solar installed
        mImproveID = DHWhtr.ImprovementNew.ImproveID
        mInputs = DHWhtr.ImprovementNew
        mBoilerplateCategory = "dhw"
        mElibObject = CType(CType(mEnergyLibrary.GetEnergyLibraryObject(Of DHWReplacement)(ImproveID), DHWReplacement).Clone(), IImprovementInfo)
        Dim pvForMaintCost As New PresentValueCalc(EnergyUtil.EnergyLibrary, StartingYear)
        mElibObject.DetermineCosts(CityCostLevel, Inputs.DIYcost, Inputs.CostAdj, Inputs.CostAdjAbsolute, 1, AddressOf pvForMaintCost.MaintenanceCost)
    End Sub

    ''' <summary>
    ''' Heating System upgrade
    ''' </summary>
    ''' <param name="htrUpgrade">HrtUpgrade object provides pertinent information for creating 
    ''' the heating system upgrade improvement record that will be added to the analysis portfolio.</param>
    ''' <param name="WhichHeater">Specifies whether this is the main space heater or secondary space heater.</param>
    ''' <param name="CityCostLevel">The level of city costs for installation.</param>
    ''' <param name="StartingYear">The first year for projecting PV costs.</param>
    Public Sub New(htrUpgrade As HtrUpgradeDevice, WhichHeater As SpaceHeaterList.HeaterUsage, ByVal CityCostLevel As Short, ByVal StartingYear As Short)
        mImproveCat = ImproveCategory.Space_Heating_Upgrade
        mAppliedToID = WhichHeater
        mImproveID = htrUpgrade.UpgradeType
        mInputs = htrUpgrade.ImprovementInfo
        mBoilerplateCategory = "htgupgrade"
        If Inputs.Location.Length = 0 Then
            If WhichHeater = SpaceHeaterList.HeaterUsage.primary Then
                Inputs.Location = "Primary Heating System"
            Else
                Inputs.Location = "Secondary Heating System"
            End If
        End If
        ' Upgrade records are looked up at 500 plus the upgrade type, so type 3 reads library
        ' record 503.
        mElibObject = CType(CType(mEnergyLibrary.GetEnergyLibraryObject(Of MiscellaneousImprovement)(500 + ImproveID), MiscellaneousImprovement).Clone(), IImprovementInfo)
        Dim pvForMaintCost As New PresentValueCalc(EnergyUtil.EnergyLibrary, StartingYear)
        mElibObject.DetermineCosts(CityCostLevel, Inputs.DIYcost, Inputs.CostAdj, Inputs.CostAdjAbsolute, 1, AddressOf pvForMaintCost.MaintenanceCost)
    End Sub

    ''' <summary>
    ''' Heating system setback thermostat
    ''' </summary>
    ''' <param name="htgSetpoint">Setpoint object provides pertinent information for creating the 
    ''' setback thermostat improvement record that will be added to the analysis portfolio.</param>
    ''' <param name="CityCostLevel">The level of city costs for installation.</param>
    ''' <param name="StartingYear">The first year for projecting PV costs.</param>
    Public Sub New(htgSetpoint As Setpoint, ByVal CityCostLevel As Short, ByVal StartingYear As Short)
        mImproveCat = ImproveCategory.Setback_Thermostat
        mAppliedToID = -99
        mImproveID = -99
        mInputs = htgSetpoint.ImpTherm
        mBoilerplateCategory = "setback"
        ' The setback thermostat always uses miscellaneous library record 4, and its applied-to
        ' and improvement IDs stay at -99.
        mElibObject = CType(CType(mEnergyLibrary.GetEnergyLibraryObject(Of MiscellaneousImprovement)(4), MiscellaneousImprovement).Clone(), IImprovementInfo)
        Dim pvForMaintCost As New PresentValueCalc(EnergyUtil.EnergyLibrary, StartingYear)
        mElibObject.DetermineCosts(CityCostLevel, Inputs.DIYcost, Inputs.CostAdj, Inputs.CostAdjAbsolute, 1, AddressOf pvForMaintCost.MaintenanceCost)
    End Sub

    ''' <summary>
    ''' Air reduction or Ventilation improvement
    ''' </summary>
    ''' <param name="ImprovementCategory"></param>
    ''' <param name="ImpInputs"></param>
    ''' <param name="cfmReduction"></param>
    ''' <param name="airCost">Flat cost for air reduction.</param>
    ''' <param name="CityCostLevel">The level of city costs for installation.</param>
    ''' <param name="StartingYear">The first year for projecting PV costs.</param>
    ''' <remarks>Air tightening and def reductions support fixed cost.</remarks>
    Public Sub New(ImprovementCategory As ImproveCategory, ImpInputs As ImprovementInputs, Optional ByVal cfmReduction As Single = 0.0, Optional ByVal airCost As Single = 0.0, Optional ByVal CityCostLevel As Short = 0, Optional ByVal StartingYear As Short = 0)
        'Constructor is overloaded to except improvement enum, and air tightening and ventilation constants from the Enum.
        'I did this in the interest of limiting the number of classes carried along for air tightening and ventilation.
        'However the repercussion of this decision is that if a new non-shell improvement is introduced which is similar
        'to the air tightening or ventilation, a developer might extend this constructor to handle the new improvement and
        'not consider creating a separate class for the improvement, selected by the new enumeration ID.
        Select Case ImprovementCategory
            Case ImproveCategory.Air_Tightening
                mImproveCat = ImproveCategory.Air_Tightening
                mAppliedToID = -99
                mImproveID = -99
                mInputs = ImpInputs
                mBoilerplateCategory = "air"
                ' Air tightening has no library record and no DetermineCosts step. Its cost is the
                ' flat airCost, so CityCostLevel and StartingYear are not used in this case.
                mElibObject = New AirReductionImpRec(airCost, cfmReduction)
            Case ImproveCategory.Ventilation
                mImproveCat = ImproveCategory.Ventilation
                mAppliedToID = -99
                mImproveID = ImpInputs.ImproveID
                mInputs = ImpInputs
                mBoilerplateCategory = "vent"
                ' Ventilation records are looked up at 700 plus the improvement ID, so ID 2 reads
                ' library record 702.
                mElibObject = CType(CType(mEnergyLibrary.GetEnergyLibraryObject(Of MiscellaneousImprovement)(700 + ImproveID), MiscellaneousImprovement).Clone(), IImprovementInfo)
                Dim pvForMaintCost As New PresentValueCalc(EnergyUtil.EnergyLibrary, StartingYear)
                mElibObject.DetermineCosts(CityCostLevel, Inputs.DIYcost, Inputs.CostAdj, Inputs.CostAdjAbsolute, 1, AddressOf pvForMaintCost.MaintenanceCost)
            ' Only air tightening and ventilation are accepted here, and any other category stops
            ' construction.
            Case Else
                Throw New ArgumentException("Unhandled improvement type in air/vent constructor")
        End Select
    End Sub

    Public Sub New(theLightOrAppliance As LightOrAppliancePrePost, theIndex As Short)
        mImproveCat = ImproveCategory.Lights_and_Appliances
        mAppliedToID = theIndex
        mImproveID = theLightOrAppliance.ImproveID
        mInputs = theLightOrAppliance.ImprovementInputs
        mBoilerplateCategory = "l&a"
        ' Lights and appliances are the only category built here as not eligible for rebate
        ' funding. Every other constructor leaves the default of True.
        mEligibleForHomeEnergyRebateFunding = False
        mElibObject = New LightOrApplianceImpRec(theLightOrAppliance)
    End Sub

    ''' <summary>
    ''' Constructor used by grants to create an improvement from the miscelaneous improvements so we can 
    ''' display them on the portfolio.
    ''' </summary>
    ''' <param name="theMiscImpRec"></param>
    ''' <remarks></remarks>
    Public Sub New(theMiscImpRec As MiscImpRec)
        ' Applied-to and improvement IDs keep their -99 default, and no cost calculation runs.
        ' Costs come from the record as passed in.
        mImproveCat = ImproveCategory.Other
        mInputs = theMiscImpRec.Inputs
        mBoilerplateCategory = "none"
        mElibObject = theMiscImpRec
    End Sub

    ''' <summary>
    ''' For Solar Water and PV Systems that do NOT require the Home Sizing to have been done before
    ''' </summary>
    ''' <param name="theRenewableSystem">A renewable energy production system.</param>
    ''' <param name="theIndex">Items are numbered in creation order, but the current implementation only allows one
    ''' renewable system.</param>
    ''' <remarks>They can be added to the portfolio at any time, unlike a photo voltaic system which
    ''' is sized based on the calculated energy use increase due to heating system replacement and air
    ''' conditioning installation.</remarks>
    Public Sub New(theRenewableSystem As RenewableProduction, theIndex As Short)
        ' The improvement ID stays at -99. The renewable system itself serves as the library
        ' object, and its costs are used as passed in.
        mImproveCat = ImproveCategory.Renewables
        mAppliedToID = theIndex
        mInputs = theRenewableSystem.ImprovementInputs
        mBoilerplateCategory = "none"
        mElibObject = theRenewableSystem
    End Sub

#End Region

#Region "Public methods and properties"

    Public ReadOnly Property EnergyLibObject As IImprovementInfo
        Get
            Return mElibObject
        End Get
    End Property

    ''' <summary>
    ''' The home is only altered between these two ApplyImprovement calls, so the calculation has to
    ''' sit between them. baseEcalc is not recalculated here, so its totals must already hold the
    ''' results from before this improvement; a positive saving means the improvement lowers cost.
    ''' </summary>
    Public Sub CalcSavings(baseEcalc As EnergyCalc, Optional IncludeSCC As Boolean = False)
        baseEcalc.Home.ApplyImprovement(Me, False)
        mEcalc.Calculate(baseEcalc.Home, False, False, True, False, False)
        baseEcalc.Home.ApplyImprovement(Me, True)
        mEnergyCost = mEcalc.TotalCost.Sum
        mSavingsAnnual = baseEcalc.TotalCost.Sum - mEnergyCost
        mSpaceHtCost = mEcalc.CostForEndUse(EnergyCalc.EndUses.Space_Heating)
        mCO2 = mEcalc.CO2lbs
        mCO2savings = baseEcalc.CO2lbs - mCO2
        ' The stored heat loss is the design load after the improvement, covering the primary
        ' heating system plus the garage.
        DesignHeatLoss = mEcalc.DesignSpaceHeatingLoad.TotalPrimaryHeatingSysLoad + mEcalc.DesignSpaceHeatingLoad.GarageHeatingSysLoad
        Dim MaintenanceTimeSpan As Integer = mElibObject.Costs.Life
        'Save present value energy & maintenance cost savings
        mSavingsPV = baseEcalc.EnergyCostPV(MaintenanceTimeSpan) - mEcalc.EnergyCostPV(MaintenanceTimeSpan)

        ' The carbon value of the CO2 reduction is added on top of energy savings, projected from
        ' the rating year over the same life.
        If IncludeSCC Then
            Dim pv As New PresentValueCalc(EnergyUtil.EnergyLibrary, mEcalc.Home.RatingDateTime.Year)
            mSavingsPV += pv.CO2Cost(baseEcalc.CO2lbs - mCO2, MaintenanceTimeSpan)
        End If

        ' This is the most that could be paid to install the measure and still break even. For
        ' example, with savings PV 5000 and maintenance PV 800, this is 4200, and with an
        ' installed cost of 2100, mBCratio is 2.0.
        mBreakEvenCost = mSavingsPV - mElibObject.Costs.MaintPV
        Dim Cost As Single = mElibObject.Costs.Installed
        ' A zero or negative installed cost would divide by zero or flip the sign, so such
        ' measures get a very large ratio and always count as cost effective.
        If Cost > 0 Then
            mBCratio = (mSavingsPV - mElibObject.Costs.MaintPV) / Cost
        Else
            mBCratio = 999999.0F
        End If

    End Sub

    Public ReadOnly Property Inputs As ImprovementInputs
        Get
            Return mInputs
        End Get
    End Property

    Public ReadOnly Property ImproveCat As ImproveCategory
        Get
            Return mImproveCat
        End Get
    End Property

    Public ReadOnly Property BoilerplateCategory As String
        Get
            Return mBoilerplateCategory
        End Get
    End Property

    Public ReadOnly Property AppliedToID As Short
        Get
            Return mAppliedToID
        End Get
    End Property

    Public ReadOnly Property ImproveID As Short
        Get
            Return mImproveID
        End Get
    End Property

    Public ReadOnly Property OptimalID As Short
        Get
            Dim shOptimalID As Short
            ' These casts hold only because the shell and heater replacement constructors store
            ' ShellImprovement and HeaterReplacement objects. Categories without levels report
            ' -99.
            Select Case ImproveCat
                Case ImproveCategory.Shell
                    Dim shImp As ShellImprovement = CType(mElibObject, ShellImprovement)
                    shOptimalID = shImp.SelectedLevel.ID
                Case ImproveCategory.Space_Heating_Replacement
                    Dim heaterImp As HeaterReplacement = CType(mElibObject, HeaterReplacement)
                    shOptimalID = heaterImp.SelectedLevel.ID
                Case Else
                    shOptimalID = -99
            End Select
            Return shOptimalID
        End Get
    End Property

    Public ReadOnly Property Costs As ImproveCostCalc
        Get
            Return mElibObject.Costs
        End Get
    End Property

    Public ReadOnly Property InstalledCost As Single
        Get
            Return Costs.Installed
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Dim strDesc As String
            ' Any failure reading the description is shown as "[missing]" so that listings still
            ' build.
            Try
                strDesc = mElibObject.Description
            Catch ex As Exception
                strDesc = "[missing]"
            End Try
            Return strDesc
        End Get
    End Property

    Public ReadOnly Property LocAndDesc As String
        Get
            ' The location prefix and its colon are added only when a location is set.
            Return CType(IIf(Inputs.Location.Length > 0, Inputs.Location & ": ", ""), String) & Description
        End Get
    End Property

    Public ReadOnly Property DescriptionFile As String
        Get
            Return mElibObject.DescriptionFile
        End Get
    End Property

    Public Property Implemented As Boolean
        Get
            Return mImplemented
        End Get
        Set(value As Boolean)
            mImplemented = value
        End Set
    End Property

    Public Property Rank As Integer
        Get
            Return mRank
        End Get
        Set(value As Integer)
            mRank = value
        End Set
    End Property

    Public ReadOnly Property BCratio As Single
        Get
            Return mBCratio
        End Get
    End Property

    Public Property RatingPoints As Single
        Get
            Return mRatingPoints
        End Get
        Set(value As Single)
            mRatingPoints = value
        End Set
    End Property

    Public Property RatingStars As Single
        Get
            Return mRatingStars
        End Get
        Set(value As Single)
            mRatingStars = value
        End Set
    End Property

    Public ReadOnly Property FinalRatingText As String
        Get
            ' Star descriptions come from rating info record 1, and points show to one decimal, so
            ' 82.34 is shown as 82.3 pts.
            Dim rateInfo As RatingInfo = mEnergyLibrary.GetEnergyLibraryObject(Of RatingInfo)(1)
            Dim desc As String = rateInfo.RatingStarsDescShort(RatingPoints)
            Return String.Format("{0}, {1:0.0} pts", desc, RatingPoints)
        End Get
    End Property

    Public Property RatingPtIncrease As Single
        Get
            Return mRatingPtIncrease
        End Get
        Set(value As Single)
            mRatingPtIncrease = value
        End Set
    End Property

    Public ReadOnly Property SavingsAnnual As Single
        Get
            Return mSavingsAnnual
        End Get
    End Property

    Public ReadOnly Property SavingsPV As Single
        Get
            Return mSavingsPV
        End Get
    End Property

    Public ReadOnly Property EnergyCost As Single
        Get
            Return mEnergyCost
        End Get
    End Property

    Public ReadOnly Property BreakEvenCost As Single
        Get
            Return mBreakEvenCost
        End Get
    End Property

    Public ReadOnly Property SpaceHtCost As Single
        Get
            Return mSpaceHtCost
        End Get
    End Property

    Public ReadOnly Property CO2 As Single
        Get
            Return mCO2
        End Get
    End Property

    Public ReadOnly Property CO2savings As Single
        Get
            Return mCO2savings
        End Get
    End Property

    Public ReadOnly Property IsCostEffective As Boolean
        Get
            ' The ratio is rounded to two places before the test, so a value such as 0.996 counts
            ' as cost effective. Before CalcSavings runs, the starting ratio of 1.0 also reports
            ' true.
            If Math.Round(Me.BCratio, 2) >= 1.0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property IsCostEffectiveText As String
        Get
            Dim CE As String
            CE = CStr(IIf(IsCostEffective, "Yes", "No"))
            Return CE
        End Get
    End Property

    Public Enum ImproveCategory
        Shell = 1
        DHW_Replacement = 2
        Air_Tightening = 3
        Setback_Thermostat = 4
        Space_Heating_Upgrade = 5
        Space_Heating_Replacement = 6
        Ventilation = 7
        Lights_and_Appliances = 8
        Other = 9      ' Includes Radiation shield improvement
        Renewables = 10
    End Enum

#End Region

#Region "IComparable methods"
    ''' <summary>
    ''' Sorting orders improvements by ascending Rank. obj must be a non-null Improvement, because
    ''' the cast and the Rank read assume it.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
        ' Int32.CompareTo returns 1, 0 and -1 as required.
        Dim i2 As Improvement = CType(obj, Improvement)
        Return Me.Rank.CompareTo(i2.Rank)
    End Function

#End Region

    Public Property DesignHeatLoss As Single
        Get
            Return mDesignHeatLoss
        End Get
        Set(value As Single)
            mDesignHeatLoss = value
        End Set
    End Property

    Public Property EligibleForHomeEnergyRebateFunding As Boolean
        Get
            Return mEligibleForHomeEnergyRebateFunding
        End Get
        Set(value As Boolean)
            mEligibleForHomeEnergyRebateFunding = value
        End Set
    End Property
End Class
