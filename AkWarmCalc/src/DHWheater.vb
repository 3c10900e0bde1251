Imports AkWarmEnergyLibraryEntities
Imports System.Math
Imports MathNet.Numerics

''' <summary>
''' This class holds inputs for Domestic Hot Water Heater
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class DHWheater
    Inherits SmartObject
    Implements IHasLibraryImprovementCosts

    Public Sub New()
        ' Set the ImproveID to reflect that this is an unused heater (used for checking to see if heater is in use)
        mImprovementNew.ImproveID = -9
    End Sub
    Public Enum DHWlocation
        <DataAttributes.EnumDescription("Conditioned Space, > 60 deg F")> Conditioned ' formerly called "huge"
        <DataAttributes.EnumDescription("Semi-Conditioned Space, 50-60 deg F")> Semi_Conditioned
        <DataAttributes.EnumDescription("Un-Conditioned Space, < 50 deg F")> Unconditioned ' formerly called "small"
    End Enum


    ''' <summary>
    ''' Fuel Used
    ''' </summary>
    ''' <remarks></remarks>
    ''' 
    <DataAttributes.InvalidValueAttribute(-99, _
    Message:="Please enter the Fuel Type of the Domestic Hot Water Heater.")> _
    Public Property Fuel() As EnergyUtil.FuelType
        Get
            Return mFuel
        End Get
        Set(ByVal Value As EnergyUtil.FuelType)
            mFuel = Value
        End Set
    End Property
    Private mFuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Missing
    ''' <summary>
    ''' Type of water hater
    ''' </summary>
    ''' <remarks></remarks>
    Public Property EquipType() As Short
        Get
            Return mEquipType
        End Get
        Set(ByVal Value As Short)
            mEquipType = Value
        End Set
    End Property
    Private mEquipType As Short = -99
    ''' <summary>
    ''' Water heater Energy Factor
    ''' </summary>
    ''' <remarks></remarks>
    Public Property EnergyFactor() As Single
        Get
            Return mEnergyFactor
        End Get
        Set(ByVal Value As Single)
            mEnergyFactor = Value
        End Set
    End Property
    Private mEnergyFactor As Single = 0

    Public Property EnergyFactorJustification() As String
        Get
            Return mEnergyFactorJustification
        End Get
        Set(ByVal Value As String)
            mEnergyFactorJustification = Value
        End Set
    End Property
    Private mEnergyFactorJustification As String


    ''' <summary>
    ''' Determines if Tank has a Blanket
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Blanket() As Boolean
        Get
            Return mBlanket
        End Get
        Set(ByVal Value As Boolean)
            mBlanket = Value
        End Set
    End Property
    Private mBlanket As Boolean = False
    ''' <summary>
    ''' Where is the hot Water heater located
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Location() As DHWlocation
        Get
            Return mLocation
        End Get
        Set(ByVal Value As DHWlocation)
            mLocation = Value
        End Set
    End Property
    Private mLocation As DHWlocation = DHWlocation.Semi_Conditioned

    Public Property ImprovementNew() As ImprovementInputs
        Get
            Return mImprovementNew
        End Get
        Set(ByVal Value As ImprovementInputs)
            mImprovementNew = Value
        End Set
    End Property

    Private mImprovementNew As New ImprovementInputs


    ''' <summary>
    ''' if Efficiency has been manually set by the user, default calulations will be ignored.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property EfficManuallySet() As Boolean
        Get
            Return mEfficManuallySet
        End Get
        Set(ByVal Value As Boolean)
            mEfficManuallySet = Value
        End Set
    End Property
    Private mEfficManuallySet As Boolean = False
    ''' <summary>
    ''' Name of this hotwater heater
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Name As String
        Get
            ' A missing library entry gives "[Missing]" rather than an error.
            Dim DHWequip As DHWEquipment = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of DHWEquipment)(EquipType)
            If DHWequip IsNot Nothing Then
                Return DHWequip.Name
            Else
                Return "[Missing]"
            End If
        End Get
    End Property
    Public ReadOnly Property NeedsCombustionTest() As Boolean
        Get
            ' A missing library entry means no combustion test is needed.
            Dim DHWequip As DHWEquipment = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of DHWEquipment)(EquipType)
            If DHWequip IsNot Nothing Then
                Return DHWequip.NeedsCombustionTest
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property IsComboSpaceDHW() As Boolean
        Get
            Dim DHWequip As DHWEquipment = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of DHWEquipment)(EquipType)
            If DHWequip IsNot Nothing AndAlso DHWequip.IsComboSpaceDHW() Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Output As New DHWheater_out

    ''' <summary>
    ''' Validate Water Heater Information
    ''' </summary>
    ''' <remarks></remarks>
    <DataAttributes.CheckDataAttribute()> _
    Public Sub ValidateDataDHW(ByVal msgs As DataAttributes.MessageList)
        ' Fuel None exempts the heater from needing an equipment type.
        If Fuel <> EnergyUtil.FuelType.None And EquipType = -99 Then
            msgs.AddMessage("EquipType", "Please Select the Type of Hot Water Heater.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
        ' Electric units are exempt from the 0.999 cap, so they can enter a factor above 1.
        If Fuel <> EnergyUtil.FuelType.Electric And EnergyFactor > 0.999F Then
            msgs.AddMessage("EnergyFactor", "Please enter an Energy Factor less than 0.999 or enter 0 if no Certified Energy Factor is available.", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
        ' Overriding the combo default requires a written justification.
        If IsComboSpaceDHW And EnergyFactor <> 0 And EnergyFactorJustification = "" Then
            ' Energy factor is set for Combo Space DHW system that is not using the default value 
            msgs.AddMessage("EnergyFactorJustification", "Please describe why you have overridden the default Energy Factor for combo systems (Heating System AFUE - 5%).", True, DataAttributes.ValidationMessage.SeverityLevel.Error)
        End If
    End Sub
    ''' <summary>
    ''' Find the  efficiency for a specific water heater ID or conditions
    ''' </summary>
    ''' <param name="HeatingSystemAFUE"></param>
    ''' <remarks></remarks>
    Public Sub Calculate(ByVal HeatingSystemAFUE As Single)
        ' With a manual efficiency nothing in Output is refreshed, including HasTank, TankR and
        ' HPType; the values from the last run stand.
        If EfficManuallySet = True Then
            ' Don't recalculate this efficiency.
        Else
            ' Get the default EF from the energy library
            Dim EquipDefault As DHWEquipment = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of DHWEquipment)(EquipType)
            With Output
                ' A missing library entry leaves -99 markers and HasTank False, so no storage loss
                ' is modelled for it.
                If EquipDefault Is Nothing Then
                    .EFDefault = -99
                    .HasTank = False
                    .HPType = Heater_out.HeatPumpType.Missing
                    .RecoveryEffic = -99
                    .TankR = -99
                Else
                    Output.HasTank = EquipDefault.HasTank
                    Output.HPType = CType(EquipDefault.HeatPump, Heater_out.HeatPumpType)
                    ' A null library TankR becomes -99.
                    Output.TankR = CSng(EnergyUtil.ChgNull(EquipDefault.TankR, -99S))
                    ' The combo default only applies to newer library versions; older ones use the
                    ' library Energy Factor directly.
                    If IsComboSpaceDHW AndAlso EnergyUtil.EnergyLibraryVersion() > New Date(2018, 1, 1) Then
                        ' Set the following:
                        '      EF_DHW = EF_Space - 0.05
                        '
                        .EFDefault = HeatingSystemAFUE - 0.05F
                        ' The combo default is AFUE minus 0.05, and the library recovery loss is
                        ' scaled by the ratio of loss fractions. RecoveryEffic stays in percent,
                        ' like the other branch, because CalcEnergyUse divides it by 100. Example:
                        ' AFUE 0.85 gives EFDefault 0.80 (loss 0.20); library EF 0.75 (loss 0.25)
                        ' gives ratio 0.8; library RE 80 becomes (1 - 0.8*0.2)*100 = 84.
                        Dim EF_decimal As Single = 1.0F - Output.EFDefault
                        Dim HeatingSys_efficiency As Single? = 1 - EquipDefault.EnergyFactor
                        Dim EFSpace As Single? = EF_decimal / HeatingSys_efficiency

                        .RecoveryEffic = ((1 - EFSpace * (1 - (EquipDefault.RecoveryEffic / 100))) * 100)

                    Else
                        .EFDefault = EquipDefault.EnergyFactor
                        ' Stored as a percent; CalcEnergyUse converts it to a fraction.
                        .RecoveryEffic = EquipDefault.RecoveryEffic
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Calculate the current energy usage
    ''' </summary>
    ''' <param name="Occupants"></param>
    ''' <param name="HouseType"></param>
    ''' <param name="NumBedrooms"></param>
    ''' <param name="IECCassumptions"></param>
    ''' <param name="FuelUse"></param>
    ''' <param name="IntGain"></param>
    ''' <param name="CombinedLoad"></param>
    ''' <remarks></remarks>
    Public Sub CalcEnergyUse(ByVal Occupants As Single, ByVal HouseType As HomeInputs.HomeType, ByVal NumBedrooms As Integer, ByVal IECCassumptions As Boolean, ByRef FuelUse As Single, ByRef IntGain As Single, ByRef CombinedLoad As Single, ByVal RenewablesProduction As MonthArray, ByRef CalculationWarnings As String)
        Dim FactorF, BTUperDayPerPerson As Single
        Dim ResultEF As Single
        Dim ResultRE As Single
        Dim StorageLoss As Single
        Dim PipeLoss As Single
        Dim StorVol As Single
        Dim StorR As Single
        Dim LoadCalc As Single
        Dim DHWsetpoint As Single
        Dim TankTemp As Single

        FuelUse = 0
        IntGain = 0

        ' If we have no water heat no heat will we lost.
        If Fuel = EnergyUtil.FuelType.None Then Exit Sub

        BTUperDayPerPerson = 15.2
        ' Older library versions use 20 instead of 15.2, so the library version changes results
        ' for the same inputs.
        If EnergyUtil.EnergyLibraryVersion() < New Date(2015, 3, 17) Then BTUperDayPerPerson = 20

        ' An Energy Factor of 0 or less means "use the library default"; validation asks for 0
        ' when no certified value exists.
        If EnergyFactor > 0 Then
            ResultEF = EnergyFactor
            ' FactorF compares the entered loss fraction with the default one and scales the
            ' default recovery loss to match. Example: EF 0.62, default 0.58, RecoveryEffic 76
            ' gives FactorF 0.38/0.42 = 0.905 and RE = 1 - 0.905*0.24 = 0.783.
            FactorF = (1 - EnergyFactor) / (1 - Output.EFDefault)
            If EnergyUtil.EnergyLibraryVersion() > New Date(2016, 1, 1) Then
                ' in the 2016 version, I have adjusted the RecoveryEfficiency to match the new formula used for calculating EF_DHW
                ResultRE = (1 - FactorF * (1 - (Output.RecoveryEffic / 100)))
            Else
                ResultRE = Output.RecoveryEffic / 100
            End If
        Else
            ResultEF = Output.EFDefault
            ResultRE = Output.RecoveryEffic / 100
        End If

        If HouseType <> HomeInputs.HomeType.Multi_Family_Whole_Building Then
            ' Making sure recovery effic is more than energy factor
            If ResultRE < ResultEF + 0.01F Then ResultRE = ResultEF + 0.01F
            ' Calculating load
            LoadCalc = 1710.4266F
            ' Compensating for Recovery efficiency is more than energy factor
            FuelUse = LoadCalc / ResultEF
            If Output.HasTank = True Then
                ' Fixed 30 volume units, with R 0.68 added to the library tank R. Example: TankR
                ' 10 gives StorR 10.68 and a storage loss of 30/10.68*60 = 168.5.
                StorVol = 30
                StorR = 0.68F + Output.TankR
                StorageLoss = (StorVol / StorR) * 60
            Else
                StorageLoss = 0
            End If
            PipeLoss = (FuelUse * ResultRE) - LoadCalc - StorageLoss
            ' A negative pipe loss means the rated fuel input cannot cover the load plus the
            ' assumed standby loss. The deficit comes out of storage loss, and volume and R are
            ' both scaled by the square root of the ratio, so that Vol/R shrinks by exactly that
            ' ratio (Vol*a / (R/a) = Vol/R * a^2). Example: storage 168.5, pipe -40 gives 128.5,
            ' ratio 0.763, a 0.873.
            If PipeLoss < 0 Then
                Dim PipeLoad As Single = StorageLoss
                StorageLoss = PipeLoad + PipeLoss
                Dim AdjFactor As Single = Sqrt(StorageLoss / PipeLoad)
                StorVol = StorVol * AdjFactor
                StorR = StorR / AdjFactor
                PipeLoss = 0
            End If

            If IECCassumptions Then
                DHWsetpoint = 120
            Else
                DHWsetpoint = 135
            End If

            If IECCassumptions Then
                ' Gallons per day spread over 24 hours, times 8.33 lb per gallon, times the rise
                ' from 45 deg F, gives Btu/hr. Example: 3 bedrooms at 120 deg F gives
                ' 60/24*8.33*75 = 1561.9 Btu/hr.
                LoadCalc = CSng(30.0 + (10.0 * NumBedrooms)) / 24 * 8.33F * (DHWsetpoint - 45)
            Else
                ' BTUperDayPerPerson is used here as a daily volume per occupant. Example: 3
                ' occupants, 15.2, 135 deg F gives 45.6/24*8.33*90 = 1424.4 Btu/hr.
                LoadCalc = BTUperDayPerPerson * Occupants / 24 * 8.33F * (DHWsetpoint - 45)
            End If

            ' Tank heat loss.
            If Output.HasTank Then
                Select Case Location
                    Case DHWheater.DHWlocation.Conditioned
                        TankTemp = 71
                    Case DHWheater.DHWlocation.Semi_Conditioned
                        TankTemp = 57
                    Case DHWheater.DHWlocation.Unconditioned
                        TankTemp = 40
                End Select
                ' Adjust tank heat loss for blankets, etc.
                If Blanket Then
                    ' The blanket is taken to cover 90% of the tank and add R-6 there; the
                    ' remaining 10% keeps the bare tank R.
                    StorageLoss = ((StorVol * 0.9F / (StorR + 6)) + (StorVol * (1 - 0.9F) / StorR)) * (DHWsetpoint - TankTemp)
                Else
                    StorageLoss = StorVol / StorR * (DHWsetpoint - TankTemp)
                End If

            Else
                StorageLoss = 0
            End If

            CombinedLoad = LoadCalc + StorageLoss + PipeLoss
            ' Divides by recovery efficiency, not Energy Factor, because standby and pipe losses
            ' are already explicit in CombinedLoad. The renewable offset is applied to the load
            ' before the division.
            FuelUse = LoadWithRenewablesOffset(CombinedLoad, RenewablesProduction, CalculationWarnings) / ResultRE

            If Fuel = EnergyUtil.FuelType.Electric Then
                IntGain = StorageLoss + PipeLoss
                ' For electric units all standby and pipe losses count as indoor gain. A recovery
                ' efficiency of 1 or more adds no conversion loss.
                If ResultRE < 1 Then
                    IntGain = IntGain + ((1 - ResultRE) * (CombinedLoad / ResultRE))
                End If
            Else
                ' Waste heat is proportional to pipe loss AND direct waste power.
                ' Note the total of more or less waste will be FuelUse*(1-RE) and this doesn't account for pipe length.
                ' Recovery efficiency should be the independent variable.
                IntGain = StorageLoss + PipeLoss * 0.2F
            End If
        Else
            ' this is for huge buildings
            LoadCalc = BTUperDayPerPerson * Occupants / 24 * 8.33F * 90
            ' Compensating for Recovery efficiency is more than energy factor
            PipeLoss = ((ResultRE * LoadCalc) / ResultEF) - LoadCalc
            CombinedLoad = LoadCalc + PipeLoss
            FuelUse = LoadWithRenewablesOffset(CombinedLoad, RenewablesProduction, CalculationWarnings) / ResultRE

            ' The gain method depends on the library version or on any renewable production.
            ' Switching libraries changes results for unchanged inputs.
            If EnergyUtil.EnergyLibraryVersion() > New Date(2016, 1, 1) OrElse RenewablesProduction.Total <> 0 Then
                If Fuel = EnergyUtil.FuelType.Electric Then
                    IntGain = PipeLoss
                    If ResultRE < 1 Then
                        IntGain = IntGain + ((1 - ResultRE) * (CombinedLoad / ResultRE))
                    End If
                ElseIf Output.HasTank Then
                    IntGain = 0.6F * PipeLoss
                Else
                    IntGain = 0.2F * PipeLoss
                End If
            Else
                If Fuel = EnergyUtil.FuelType.Electric Then
                    IntGain = LoadCalc / ResultEF - LoadCalc
                Else
                    IntGain = 0.5F * (LoadCalc / ResultEF - LoadCalc)
                End If
            End If
        End If

        ' The Math of this is obscure. We have to account for any heat that returns to the
        ' conditioned space and what portion doesn't return. Many people assume because the
        ' efficiency is high then the physics are somehow caused by the efficiency,
        ' recovery efficiency, etc.. That is not the case. The three selectors that change
        ' the math here account for how the space conditions, heating system type etc., cause
        ' the math to change.

        Select Case Location
            Case DHWheater.DHWlocation.Conditioned
                ' Location scaling: conditioned keeps all of the gain, semi-conditioned keeps 65%,
                ' and unconditioned drops everything before the 3% term below.
                IntGain = IntGain * 1.0F
            Case DHWheater.DHWlocation.Semi_Conditioned
                IntGain = IntGain * 0.65F
            Case DHWheater.DHWlocation.Unconditioned
                IntGain = IntGain * 0.0F
        End Select

        ' This is added after the location scaling, so even an unconditioned heater contributes 3%
        ' of the delivered load. LoadCalc here is the occupancy or bedroom load, not the
        ' calibration value.
        IntGain += LoadCalc * 0.03F

    End Sub
    ''' <summary>
    ''' Apply renewables offset and return the average post-offset load in Btu/hr used to run system.
    ''' </summary>
    ''' <param name="AverageLoad">Btu/hr average uninsulated load the water heater is subject to</param>
    ''' <param name="RenewableProduction"></param>
    ''' <param name="CalculationWarnings"></param>
    ''' <returns>Post offset averaged load in Btu/hr</returns>
    ''' <remarks></remarks>
    Private Function LoadWithRenewablesOffset(ByVal AverageLoad As Single, ByVal RenewableProduction As MonthArray, ByRef CalculationWarnings As String) As Single
        Dim TotalOffsetLoad As Double = 0
        Dim OffsetLoad As Double

        For Month As Short = 1 To 12
            ' Each month's offset is capped at the average load. Any excess is only reported in
            ' the warnings and is never carried to other months.
            If RenewableProduction.Item(Month) <= AverageLoad Then
                OffsetLoad = RenewableProduction.Item(Month)
            Else
                OffsetLoad = AverageLoad
                CalculationWarnings += String.Format("Ignoring {0:N0} Btu/hr excess renewable DHW heat for {1}. ", _
                                          RenewableProduction.Item(Month) - OffsetLoad, MonthArray.MonthAbbrev(Month))
            End If
            ' Remaining load is weighted by the hours in each month and divided by
            ' HoursInMonth(0). Example: load 2000 with 500 produced every month leaves 1500 when
            ' HoursInMonth(0) is the sum of the months.
            TotalOffsetLoad += (AverageLoad - OffsetLoad) * MonthArray.HoursInMonth(Month)
        Next
        Return CSng(TotalOffsetLoad / MonthArray.HoursInMonth(0))
    End Function
    ''' <summary>
    ''' Return a list of LevelInfo object with all upgrade levels for the specified heater
    ''' </summary>
    ''' <param name="cityCostLevel">number representing the distance of labor costs from base city</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetLevels(ByVal cityCostLevel As Integer) As List(Of EfficiencyLevelInfo) Implements IHasLibraryImprovementCosts.GetLevels
        Dim levels As New List(Of EfficiencyLevelInfo)
        ' Only one level is returned: the replacement package picked by ImprovementNew.ImproveID.
        ' LowCost and HighCost must have values.
        Dim dhwPackage As DHWReplacement = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of DHWReplacement)(ImprovementNew.ImproveID).Clone()
        Dim levelInfo As New EfficiencyLevelInfo
        levelInfo.ID = dhwPackage.ID
        levelInfo.DIYadjustment = CSng(EnergyUtil.ChgNull(dhwPackage.DIYAdjustment, 0.0))
        levelInfo.LevelDescription = dhwPackage.Name
        With dhwPackage
            ' Cost is interpolated between the low and high library costs using the city cost
            ' level. The low cost serves as the sort key.
            levelInfo.InitialCost = EnergyUtil.InterpolatedCost(.LowCost.Value, .HighCost.Value, cityCostLevel)
            levelInfo.EfficiencySortKey = dhwPackage.LowCost.Value
        End With
        levels.Add(levelInfo)
        Return levels
    End Function
    ''' <summary>
    ''' Report a resonable decsription of the DHW heater
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Description() As String

        Dim s As String = ""

        s = "Fuel Type: " & DataAttributes.Utilities.GetEnumDescription(Fuel) & vbCrLf
        s += "Location: " & DataAttributes.Utilities.GetEnumDescription(Location) & vbCrLf

        ' A user Energy Factor above 0 is shown; otherwise the library default is labelled as
        ' assumed.
        If EnergyFactor > 0 Then
            s += "Energy Factor: " & Format(EnergyFactor, "0.000") & vbCrLf
        Else
            s += "Assumed Energy Factor: " & Format(Output.EFDefault, "0.000") & vbCrLf
        End If

        If Output.HasTank Then
            s += "Tank R-Value: " & Format(Output.TankR, "0.0") & vbCrLf
        End If

        Return s

    End Function


End Class
''' <summary>
''' a List of Dghwaterheaters.
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class DHWheaterList
    Inherits List(Of DHWheater)

    Public Sub New(ByVal AddDefaultDHWHeaters As Boolean)
        If AddDefaultDHWHeaters Then CreateDefaultDHWHeaters()
    End Sub
    Public Sub New()
    End Sub
    Public Sub CreateDefaultDHWHeaters()
        ' Create a default hotwater heater if none exist
        If Me.Count = 0 Then Me.Add(New DHWheater)
    End Sub
End Class
''' <summary>
''' Score Output data in the DHW object based heater features
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class DHWheater_out
    Inherits SmartObject
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Energy Factor is the ratio of energy delivered by the water heater to the heater divided by the energy required to operate it. 
    ''' </summary>
    ''' <remarks></remarks>
    Public EFDefault As Single = 0
    ''' <summary>
    ''' Recovery efficiency is a measure of how efficiently the system transfers heat to the water. It takes no account of storage losses.
    ''' For example 95% Recovery efficiency means the heater delivers 95 Btu to the water for every 100 Btu consumed.
    ''' </summary>
    ''' <remarks></remarks>
    Public RecoveryEffic As Single = 0
    ''' <summary>
    ''' Whether the water heater has a storage tank
    ''' </summary>
    ''' <remarks></remarks>
    Public HasTank As Boolean = True
    ''' <summary>
    ''' The heat resistance of the water heater tank
    ''' </summary>
    ''' <remarks></remarks>
    Public TankR As Single = 0
    ''' <summary>
    ''' The Hot water heater is it a Heat Pump Water Heater if so what type.
    ''' </summary>
    ''' <remarks></remarks>
    Public HPType As Heater_out.HeatPumpType = Heater_out.HeatPumpType.Missing
End Class

    <Serializable()>
    Public Class AkWarmLoadImprovement
        Implements IImprovement

        Public Enum ElectricalRetrofitCategory
            PowerRetrofit
            ControlsRetrofit
            CombinedRetrofit
        End Enum

        Private _ParentLoad As AkWarmLoad
        Private _ImprovementCategory As ElectricalRetrofitCategory
        Private _Applied As Boolean = False

        Public Sub New(ByVal ParentLoad As AkWarmLoad, ByVal ImprovementCategory As ElectricalRetrofitCategory)
            _ParentLoad = ParentLoad
            _ImprovementCategory = ImprovementCategory
        End Sub

        Public Function Available() As Boolean Implements IImprovement.Available
            ' When retrofits are linked only the combined item is offered. The separate items
            ' appear only when unlinked and different from existing. Combined needs at least one
            ' part to differ.
            Select Case _ImprovementCategory
                Case ElectricalRetrofitCategory.PowerRetrofit
                    Available = Not _ParentLoad.PowerRetrofitSameAsExisting And Not _ParentLoad.RetrofitsAreLinked
                Case ElectricalRetrofitCategory.ControlsRetrofit
                    Available = Not _ParentLoad.ControlsRetrofitSameAsExisting And Not _ParentLoad.RetrofitsAreLinked
                Case ElectricalRetrofitCategory.CombinedRetrofit
                    Available = _ParentLoad.RetrofitsAreLinked And (Not _ParentLoad.PowerRetrofitSameAsExisting Or Not _ParentLoad.ControlsRetrofitSameAsExisting)
            End Select
        End Function

        Public Property Applied() As Boolean Implements IImprovement.Applied
            Get
                Return _Applied
            End Get
            Set(ByVal value As Boolean)
                _Applied = value
            End Set
        End Property

        Public Function Description() As String Implements IImprovement.Description
            Description = ""

            If _ImprovementCategory = ElectricalRetrofitCategory.PowerRetrofit Or _ImprovementCategory = ElectricalRetrofitCategory.CombinedRetrofit Then
                Description = "Replace with "
                If _ParentLoad.RetrofitLoad.NumberOfUnits > 1 Then
                    Description = Description & _ParentLoad.RetrofitLoad.NumberOfUnits & " "
                End If
                Description = Description & _ParentLoad.RetrofitLoad.EquipmentType
            End If

            If _ImprovementCategory = ElectricalRetrofitCategory.ControlsRetrofit Or _ImprovementCategory = ElectricalRetrofitCategory.CombinedRetrofit Then
                Dim ExistingControls As List(Of LoadControlSavings) = _ParentLoad.ExistingLoad.LoadControls
                Dim RemoveControls As String = ""
                Dim AddControls As String = ""
                Dim ImproveControls As String = ""

                For Each RetrofitControl As LoadControlSavings In _ParentLoad.RetrofitLoad.LoadControls
                    Dim ControlType = RetrofitControl.ControlType
                    Dim FoundControl As LoadControlSavings = ExistingControls.Find(Function(x As LoadControlSavings) x.ControlType = ControlType)

                    'does the extant load contain this control type
                    'if not, will we be adding one
                    'does the existing control differ from the proposed control?
                    'is it being removed or changed?

                    If Not FoundControl.IsIdenticalTo(RetrofitControl) Then
                        If FoundControl.ControlIsUsed AndAlso Not RetrofitControl.ControlIsUsed Then

                            ' Every name is added with a leading ", " that Substring(2) strips
                            ' when the text is built.
                            RemoveControls = RemoveControls & ", " & ControlType
                        ElseIf RetrofitControl.ControlIsUsed AndAlso Not FoundControl.ControlIsUsed Then

                            AddControls = AddControls & ", " & ControlType
                        Else
                            ImproveControls = ImproveControls & ", " & ControlType
                        End If
                    End If
                Next

                Dim ControlsDescription As String = ""
                If RemoveControls <> "" Then
                    ControlsDescription = ControlsDescription & "Remove " & RemoveControls.Substring(2)
                End If
                If AddControls <> "" Then
                    If ControlsDescription <> "" Then ControlsDescription = ControlsDescription & " and "
                    ControlsDescription = ControlsDescription & "Add new " & AddControls.Substring(2)
                End If
                If ImproveControls <> "" Then
                    If ControlsDescription <> "" Then ControlsDescription = ControlsDescription & " and "
                    ControlsDescription = ControlsDescription & "Improve " & ImproveControls.Substring(2)
                End If
                ' All retrofit controls match the existing ones, so generic text is used.
                If ControlsDescription = "" Then
                    ControlsDescription = "Controls retrofit"
                End If

                If _ImprovementCategory = ElectricalRetrofitCategory.ControlsRetrofit Then
                    Description = ControlsDescription
                ElseIf _ImprovementCategory = ElectricalRetrofitCategory.CombinedRetrofit Then
                    Description = Description & " and " & ControlsDescription
                End If
            End If
        End Function

        Public Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
            ' The category follows the type of the existing load; anything other than lighting or
            ' refrigeration counts as other electrical.
            If TypeOf _ParentLoad.ExistingLoad Is LightingLoad Then
                Category = ImprovementItemResults.ImproveCategory.Lighting
            ElseIf TypeOf _ParentLoad.ExistingLoad Is RefrigerationLoad Then
                Category = ImprovementItemResults.ImproveCategory.Refrigeration
            Else
                Category = ImprovementItemResults.ImproveCategory.Other_Electrical
            End If
        End Function

        Public Function SubCategory() As String Implements IImprovement.SubCategory
            If _ImprovementCategory = ElectricalRetrofitCategory.ControlsRetrofit Then
                SubCategory = "Controls Retrofit"
            ElseIf _ImprovementCategory = ElectricalRetrofitCategory.PowerRetrofit Then
                SubCategory = "Power Retrofit"
            ElseIf _ImprovementCategory = ElectricalRetrofitCategory.CombinedRetrofit Then
                SubCategory = "Combined Retrofit"
            Else
                SubCategory = ""
            End If
        End Function

        Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
            ExistingSysDescription = ""

            If _ParentLoad.ExistingLoad.NumberOfUnits > 1 Then
                ExistingSysDescription = _ParentLoad.ExistingLoad.NumberOfUnits & " "
            End If
            ExistingSysDescription = ExistingSysDescription & _ParentLoad.ExistingLoad.EquipmentType

            Dim ControlDescription As String = ""
            For Each ExistingControl As LoadControlSavings In _ParentLoad.ExistingLoad.LoadControls
                If ExistingControl.ControlIsUsed Then
                    ControlDescription = ControlDescription & ", " & ExistingControl.ControlType
                End If
            Next

            If ControlDescription <> "" Then
                ExistingSysDescription = ExistingSysDescription & " with " & ControlDescription.Substring(2)
            End If

        End Function

        ''' <summary>
        ''' City cost level is not used; costs come straight from the parent load.
        ''' </summary>
        Public Function InitialCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
            Select Case _ImprovementCategory
                Case ElectricalRetrofitCategory.PowerRetrofit
                    Return CSng(_ParentLoad.PowerRetrofitCost)
                Case ElectricalRetrofitCategory.ControlsRetrofit
                    Return CSng(_ParentLoad.ControlsRetrofitCost)
                Case ElectricalRetrofitCategory.CombinedRetrofit
                    Return CSng(_ParentLoad.PowerRetrofitCost + _ParentLoad.ControlsRetrofitCost)
            End Select
        End Function

        Public Function Life() As Integer Implements IImprovement.Life
            Select Case _ImprovementCategory
                Case ElectricalRetrofitCategory.PowerRetrofit
                    Return CInt(_ParentLoad.PowerRetrofitLife)
                Case ElectricalRetrofitCategory.ControlsRetrofit
                    Return CInt(_ParentLoad.ControlsRetrofitLife)
                Case ElectricalRetrofitCategory.CombinedRetrofit
                    ' Life is the cost-weighted average of the two lives. Example: power 1000 at
                    ' 10 years and controls 250 at 20 years give (10000 + 5000)/1250 = 12. CInt
                    ' rounds the result.
                    Return CInt(((_ParentLoad.PowerRetrofitCost * _ParentLoad.PowerRetrofitLife) + (_ParentLoad.ControlsRetrofitCost * _ParentLoad.ControlsRetrofitLife)) / (_ParentLoad.PowerRetrofitCost + _ParentLoad.ControlsRetrofitCost))
            End Select
        End Function

        Public Function MaintenanceCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
            Select Case _ImprovementCategory
                Case ElectricalRetrofitCategory.PowerRetrofit
                    ' Maintenance savings are returned as a negative cost.
                    Return CSng(-1 * _ParentLoad.PowerRetrofitMaintenanceSavings)
                Case ElectricalRetrofitCategory.ControlsRetrofit
                    Return CSng(-1 * _ParentLoad.ControlsRetrofitMaintenanceSavings)
                Case ElectricalRetrofitCategory.CombinedRetrofit
                    Return CSng(-1 * (_ParentLoad.PowerRetrofitMaintenanceSavings + _ParentLoad.ControlsRetrofitMaintenanceSavings))
            End Select
        End Function

        Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile
            DescriptionFile = ""
        End Function

        ''' <summary>
        ''' -99 marks an improvement that is not taken from the library.
        ''' </summary>
        Public Function ImproveID() As Short Implements IImprovement.ImproveID
            ImproveID = -99
        End Function

        Public Function OptimalID() As Short Implements IImprovement.OptimalID
            OptimalID = -99
        End Function

        Public Function Location() As String Implements IImprovement.Location
            Location = _ParentLoad.ExistingLoad.UserDescription
        End Function

        Public Function Note() As String Implements IImprovement.Note
            Note = _ParentLoad.RetrofitLoad.Notes
        End Function

        Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
            SelectedBoilerplate = New List(Of String)
        End Function

        Public Sub OptimizeEfficiencyLevel(energyCalculator As IEnergyCalculator, cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel

        End Sub

    End Class
