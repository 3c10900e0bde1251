' Models one space-heating system: it holds the user inputs, validates them, and computes plant,
' distribution and total efficiency into Output. The inputs are fuel, a library equipment ID,
' capacities, rated efficiencies and upgrade choices. The equipment ID is looked up in the energy
' library on every use, and that entry supplies defaults, the heat-pump type and the upgrade
' devices that apply. Calculate must run before Output, EfficiencyPlant or AuxPowerPct are read,
' because the private efficiency and aux-power fields start at -99. PlantEfficiencyAndCapacity
' reuses those stored values and the rated heat-pump figures to give an efficiency and capacity
' that depend on temperature. Most input setters raise PropertyChanged only when the value really
' changes.
Imports System.ComponentModel
Imports DataAttributes

<Serializable()>
Public Class Heater : Inherits SmartObject : Implements IHasLibraryImprovementCosts, INotifyPropertyChanged

    ''' <summary>
    ''' The attribute keeps subscribed listeners out of serialization, so a serialized heater
    ''' carries no references to UI or other handler objects.
    ''' </summary>
    <NonSerialized>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' CallerMemberName fills in the calling property's name, so each setter can call this with no
    ''' argument and listeners still get the right property name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(<Runtime.CompilerServices.CallerMemberName> Optional ByVal propertyName As String = Nothing)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
    Private mFuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Missing
    <InvalidValue(-99, Message:="Please enter the Fuel Type for the Space Heating System.")> Public Property Fuel As EnergyUtil.FuelType
        Get
            Return mFuel
        End Get
        Set(value As EnergyUtil.FuelType)
            ' Comparing first means that assigning the current value again raises no event. The
            ' same pattern is used by every notifying setter below.
            If mFuel <> value Then
                mFuel = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' -99 marks "no equipment selected". ValidateData and Calculate both test for it, and
    ''' LibraryInfo then finds no entry.
    ''' </summary>
    Private mEquip As Short = -99
    Public Property Equip As Short
        Get
            Return mEquip
        End Get
        Set(value As Short)
            If mEquip <> value Then
                mEquip = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mModelName As String = ""
    Public Property ModelName As String
        Get
            Return mModelName
        End Get
        Set(value As String)
            If mModelName <> value Then
                mModelName = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nothing means no rating was entered. PlantEfficiencyAndCapacity then treats the capacity as
    ''' infinite.
    ''' </summary>
    Private mOutputRating As Single? = Nothing
    'Maximum output capacity (BTU/hr) of the heating system.
    <ValidNumberRange(1000, 10000000, Message:="Please enter a heating system output rating (between 1,000 and 10,000,000 BTU/hr).")> Property OutputRating As Single?
        Get
            Return mOutputRating
        End Get
        Set(value As Single?)
            ' Nullable.Equals compares both HasValue and the value, so Nothing to Nothing is no
            ' change, while Nothing to 5000 or 5000 to Nothing is a change.
            If Not Nullable.Equals(mOutputRating, value) Then
                mOutputRating = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mMinOutput As Single? = Nothing
    'Minimum output capacity (BTU/hr) of a modulating heating system.
    <ValidNumberRange(0, 10000000, Message:="Please enter the heating system minimum output rating (between 0 and 10,000,000 BTU/hr).")> Property MinOutput As Single?
        Get
            ' A single-stage system has one output level, so its minimum is reported as the full
            ' rating. This lets the min-versus-max check in ValidateData pass automatically.
            If IsModulating Then
                Return mMinOutput
            Else
                Return OutputRating
            End If
        End Get
        Set(value As Single?)
            If Not Nullable.Equals(mMinOutput, value) Then
                mMinOutput = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mIsModulating As Boolean = False
    Public Property IsModulating As Boolean
        Get
            Return mIsModulating
        End Get
        Set(value As Boolean)
            If mIsModulating <> value Then
                mIsModulating = value
                RaisePropertyChanged()
            End If
            ' This runs on every assignment of False, even when the flag was already False, so any
            ' stored minimum output is cleared whenever modulation is turned off.
            If Not value Then
                MinOutput = Nothing
            End If
        End Set
    End Property
    ''' <summary>
    ''' AFUE and CombustEffic are percentages (for example 85 means 85%). Zero means "not
    ''' available", and CalcPlantEfficiency then falls back to another source of efficiency.
    ''' </summary>
    Private mAFUE As Single = 0
    Public Property AFUE As Single
        Get
            Return mAFUE
        End Get
        Set(ByVal value As Single)
            If mAFUE <> value Then
                mAFUE = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mCombustEffic As Single = 0
    'Combustion efficiency measured by a pro
    Public Property CombustEffic As Single
        Get
            Return mCombustEffic
        End Get
        Set(ByVal value As Single)
            If mCombustEffic <> value Then
                mCombustEffic = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Filled with one device per upgrade type by the initializing constructor.
    ''' UpgradeDeviceFromType searches this list by type.
    ''' </summary>
    Private mUpgradeDevices As New List(Of HtrUpgradeDevice)
    Public Property UpgradeDevices As List(Of HtrUpgradeDevice)
        Get
            Return mUpgradeDevices
        End Get
        Set(ByVal value As List(Of HtrUpgradeDevice))
            mUpgradeDevices = value
        End Set
    End Property
    Public Enum HeaterUse
        <EnumDescription("Small (10%)")> Low
        <EnumDescription("Some (25%)")> Some
        <EnumDescription("Moderate (40%)")> Moderate
    End Enum
    ''' <summary>
    ''' Unlike most setters in this class, this one raises no PropertyChanged.
    ''' </summary>
    Private mUse As HeaterUse = HeaterUse.Some
    Public Property Use As HeaterUse
        Get
            Return mUse
        End Get
        Set(value As HeaterUse)
            mUse = value
        End Set
    End Property
    Public Enum HeaterUsageCase
        <EnumDescription("Essential for heating a portion of the home's floor space")> Essential
        <EnumDescription("Voluntarily operated (e.g. fireplace or wood stove)")> Voluntary
    End Enum
    Private mUsageCase As HeaterUsageCase = HeaterUsageCase.Voluntary
    Public Property UsageCase As HeaterUsageCase
        Get
            Return mUsageCase
        End Get
        Set(value As HeaterUsageCase)
            If mUsageCase <> value Then
                mUsageCase = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mFractionLoadServed As Single?
    Public Property FractionLoadServed As Single?
        Get
            Return mFractionLoadServed
        End Get
        Set(ByVal value As Single?)
            If Not Nullable.Equals(mFractionLoadServed, value) Then
                mFractionLoadServed = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mActsAsBackupForOtherSystems As Boolean = True
    Public Property ActsAsBackupForOtherSystems As Boolean
        Get
            Return mActsAsBackupForOtherSystems
        End Get
        Set(ByVal value As Boolean)
            If mActsAsBackupForOtherSystems <> value Then
                mActsAsBackupForOtherSystems = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mHeatPumpRatedHSPF As Single?
    ''' <summary>
    ''' HeatPumpRatedHSPF and HeatPumpRatedCOP are read according to HeatPumpRatingType.
    ''' ValidateData clears whichever of the two does not match the chosen rating type.
    ''' </summary>
    <ValidNumberRange(5, 20, Message:="Please enter a HSPF value (between 5 and 20).")> Public Property HeatPumpRatedHSPF As Single?
        Get
            Return mHeatPumpRatedHSPF
        End Get
        Set(ByVal value As Single?)
            If Not Nullable.Equals(mHeatPumpRatedHSPF, value) Then
                mHeatPumpRatedHSPF = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Private mHeatPumpRatedCOP As Single?
    <ValidNumberRange(1.0, 6.0, Message:="Please enter a Heat Pump COP (between 1 and 6).")> Public Property HeatPumpRatedCOP As Single?
        Get
            Return mHeatPumpRatedCOP
        End Get
        Set(ByVal value As Single?)
            If Not Nullable.Equals(mHeatPumpRatedCOP, value) Then
                mHeatPumpRatedCOP = value
                RaisePropertyChanged()
            End If
        End Set
    End Property
    Enum HeatPumpRating
        <EnumDescription("HSPF2 Region V (preferred)")> HSPF2_RegionV
        <EnumDescription("HSPF2 Region IV")> HSPF2_RegionIV
        <EnumDescription("HSPF (Legacy)")> HSPF
        <EnumDescription("COP at 5°F Outside Air Temp.")> COP_5F_OAT
        <EnumDescription("COP at 32°F Entering Water Temp.")> COP_32F_EWT
    End Enum
    Private mHeatPumpRatingType As HeatPumpRating?
    Public Property HeatPumpRatingType As HeatPumpRating?
        Get
            Return mHeatPumpRatingType
        End Get
        Set(ByVal value As HeatPumpRating?)
            If Not Nullable.Equals(mHeatPumpRatingType, value) Then
                mHeatPumpRatingType = value
                RaisePropertyChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Converts the rated HSPF to the HSPF2 Region V scale. For example, 10 rated as Region IV
    ''' gives 10 × 0.991 − 1.7 = 8.21. It returns Nothing when no HSPF or rating type is set, or
    ''' when the rating type is one of the COP types.
    ''' </summary>
    Private ReadOnly Property HeatPumpHSPF2regV As Single?
        Get
            If Me.HeatPumpRatedHSPF Is Nothing Then
                Return Nothing
            ElseIf Me.HeatPumpRatingType Is Nothing Then
                Return Nothing
            Else
                Select Case Me.HeatPumpRatingType
                    Case HeatPumpRating.HSPF2_RegionV
                        Return Me.HeatPumpRatedHSPF
                    Case HeatPumpRating.HSPF2_RegionIV
                        Return CType((Me.HeatPumpRatedHSPF * 0.991) - 1.7, Single?)
                    Case HeatPumpRating.HSPF
                        Return CType((Me.HeatPumpRatedHSPF * 1.178) - 4.9, Single?)
                    Case Else
                        Return Nothing
                End Select
            End If
        End Get
    End Property

    ''' <summary>
    ''' Converts the rated HSPF to the legacy HSPF scale. For example, a Region V rating of 8 gives
    ''' 8 × 0.8489 + 4.1596 ≈ 10.95. A Region IV value is first moved to the Region V scale with the
    ''' same step used above.
    ''' </summary>
    Private ReadOnly Property HeatPumpHSPFlegacy As Single?
        Get
            If Me.HeatPumpRatedHSPF Is Nothing Then
                Return Nothing
            ElseIf Me.HeatPumpRatingType Is Nothing Then
                Return Nothing
            Else
                Select Case Me.HeatPumpRatingType
                    Case HeatPumpRating.HSPF2_RegionV
                        Return CType(((Me.HeatPumpRatedHSPF * 0.8488964346349746) + 4.159592529711376), Single?)
                    Case HeatPumpRating.HSPF2_RegionIV
                        Return CType(((((Me.HeatPumpRatedHSPF * 0.991) - 1.7) * 0.8488964346349746) + 4.159592529711376), Single?)
                    Case HeatPumpRating.HSPF
                        Return Me.HeatPumpRatedHSPF
                    Case Else
                        Return Nothing
                End Select
            End If
        End Get
    End Property

    ''' <summary>
    ''' When True, Calculate skips CalcPlantEfficiency. Plant efficiency and aux power then keep
    ''' whatever SetEfficiencyPlant and SetAuxPowerPct stored.
    ''' </summary>
    Private mEfficManuallySet As Boolean = False
    Public Property EfficManuallySet As Boolean
        Get
            Return mEfficManuallySet
        End Get
        Set(value As Boolean)
            mEfficManuallySet = value
        End Set
    End Property
    Private mDistribution As New HtrDistribution
    Public Property Distribution As HtrDistribution
        Get
            Return mDistribution
        End Get
        Set(value As HtrDistribution)
            mDistribution = value
        End Set
    End Property

    Enum HtrImproveType
        None
        Uprade_Existing
        New_System
    End Enum
    Private mImproveType As HtrImproveType = HtrImproveType.None
    Public Property ImproveType As HtrImproveType
        Get
            Return mImproveType
        End Get
        Set(value As HtrImproveType)
            mImproveType = value
        End Set
    End Property
    Private mImprovementNew As New ImprovementInputs
    Public Property ImprovementNew As ImprovementInputs
        Get
            Return mImprovementNew
        End Get
        Set(value As ImprovementInputs)
            mImprovementNew = value
        End Set
    End Property
    Private mImprovementNewFuel As EnergyUtil.FuelType = EnergyUtil.FuelType.Missing
    Public Property ImprovementNewFuel As EnergyUtil.FuelType
        Get
            ' When no separate fuel was chosen for the new system, the new system is assumed to
            ' burn the current fuel.
            If Constants.NoneOrMissing(CInt(mImprovementNewFuel)) Then
                Return mFuel
            Else
                Return mImprovementNewFuel
            End If
        End Get
        Set(value As EnergyUtil.FuelType)
            mImprovementNewFuel = value
        End Set
    End Property
    Property HasOSAandTightDampers As Boolean = False
    Property IsSmallestSizeAvailable As Boolean = False


    ''' <summary>
    ''' Filled by Calculate. It holds -99 sentinels when the heater has no fuel, no equipment, or no
    ''' matching library entry.
    ''' </summary>
    Public Output As New Heater_out

    Public ReadOnly Property Name As String
        Get
            ' LibraryInfo does a fresh library lookup on each read, so Name always follows the
            ' current Equip.
            Dim Equipment = LibraryInfo
            If Equipment IsNot Nothing Then
                Return Equipment.Name
            Else
                Return "[Missing]"
            End If
        End Get
    End Property
    Public ReadOnly Property NeedsOSAandTightDampers As Boolean
        Get
            Dim equipment = Me.LibraryInfo
            If equipment IsNot Nothing Then
                Return equipment.OSAandTightDampersRequired
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property LibraryInfo As AkWarmEnergyLibraryEntities.SpaceHeatingEquipment
        Get
            ' Equip is the library key for the equipment record. A value with no matching record
            ' yields Nothing, which callers here treat as "missing".
            Dim result = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.SpaceHeatingEquipment)(CInt(Equip))
            Return If(result IsNot Nothing, result, Nothing)
        End Get
    End Property

    <CheckData()>
    Public Sub ValidateData(msgs As MessageList)
        ' With no fuel, the heater is absent and every check below is skipped.
        If Me.Fuel <> EnergyUtil.FuelType.None Then
            ' Both -99 and -9 are treated as "no equipment chosen".
            If Me.Equip = -99 Or Me.Equip = -9 Then
                msgs.AddMessage("Equip", "Please select the type of Space Heating System.", True)
            Else
                'a specific equipment is selected
                Dim equipment = Me.LibraryInfo
                If equipment Is Nothing Then
                    msgs.AddMessage("Equip", "Please select a valid Space Heating System.", True)
                ElseIf equipment.Active = False Then
                    msgs.AddMessage("Equip", "Please select a valid Space Heating System. The selected equipment <" & equipment.Name & "> is no longer supported.", True)
                Else
                    ' Heat-pump rating checks apply only to library entries whose HeatPump code is
                    ' above 1, and only when the library version is newer than a fixed cutoff. The
                    ' same cutoff also gates the rated-COP branch in CalcPlantEfficiency.
                    If equipment.HeatPump > 1 AndAlso EnergyUtil.EnergyLibraryVersion > #7/1/2026# Then
                        ' Validation also edits data: it clears whichever rated value does not
                        ' belong to the chosen rating type, so later calculations cannot pick up a
                        ' stale HSPF or COP.
                        Select Case Me.HeatPumpRatingType
                            Case HeatPumpRating.COP_32F_EWT, HeatPumpRating.COP_5F_OAT
                                'heat pump using the new COP ratings
                                If Me.HeatPumpRatedHSPF IsNot Nothing Then
                                    Me.HeatPumpRatedHSPF = Nothing
                                End If
                                If Me.HeatPumpRatedCOP Is Nothing Then
                                    msgs.AddMessage("HeatPumpRatedCOP", "Please enter the Heat Pump rated efficiency.", True)
                                End If
                            Case HeatPumpRating.HSPF2_RegionV, HeatPumpRating.HSPF2_RegionIV, HeatPumpRating.HSPF
                                'heat pump not using the new COP ratings
                                If Me.HeatPumpRatedCOP IsNot Nothing Then
                                    Me.HeatPumpRatedCOP = Nothing
                                End If
                                If Me.HeatPumpRatedHSPF Is Nothing Then
                                    msgs.AddMessage("HeatPumpRatedHSPF", "Please enter the Heat Pump rated efficiency.", True)
                                End If
                            Case Else
                                ' A rating type of Nothing falls through to this branch.
                                If Me.HeatPumpRatingType Is Nothing Then
                                    msgs.AddMessage("HeatPumpRatingType", "Please enter the Heat Pump rated efficiency.", True)
                                End If
                        End Select
                    End If
                End If
            End If
            If Me.IsModulating Then
                'has output range
                If Me.OutputRating IsNot Nothing AndAlso Me.MinOutput Is Nothing Then
                    msgs.AddMessage("MinOutput", "Minimum output rating is required for modulating heating systems.", True)
                End If
            End If
            ' Both sides are nullable. If either is Nothing the comparison yields Nothing, which
            ' If treats as False, so no message is added.
            If Me.MinOutput > Me.OutputRating Then
                msgs.AddMessage("MinOutput", "Minimum output rating must not be greater than the maximum output rating.", True)
            End If
            Select Case Me.Fuel
                ' Electric systems have no combustion losses, so any AFUE or combustion efficiency
                ' entered for them is reset to 0 rather than reported.
                Case EnergyUtil.FuelType.Electric
                    If Me.AFUE > 0 Then Me.AFUE = 0
                    If Me.CombustEffic > 0 Then Me.CombustEffic = 0
                Case Else
                    If Me.AFUE > 99.9 Then
                        msgs.AddMessage("AFUE", "Please enter an AFUE of 99.9% or less, or enter 0 if no Certified AFUE is available.", True)
                    End If
                    If Me.CombustEffic > 99.9 Then
                        msgs.AddMessage("CombustEffic", "Please enter a Combustion Efficiency of 99.9% or less, or enter 0 if a Combustion Efficiency test was not done.", True)
                    End If
                    ' Only electric equipment can be a heat pump here, so rated heat-pump figures
                    ' are dropped for all other fuels.
                    If Me.HeatPumpRatedHSPF IsNot Nothing Then
                        Me.HeatPumpRatedHSPF = Nothing
                    End If
                    If Me.HeatPumpRatedCOP IsNot Nothing Then
                        Me.HeatPumpRatedCOP = Nothing
                    End If
                    Select Case Me.Fuel
                        Case EnergyUtil.FuelType.Birch, EnergyUtil.FuelType.Spruce, EnergyUtil.FuelType.Coal,
                             EnergyUtil.FuelType.Wood_Pellets
                            ' Zero stays allowed as "not available". Solid fuels accept values
                            ' from 5%, while all other fuels require at least 25%.
                            If (Me.AFUE <> 0) And (Me.AFUE < 5) Then
                                msgs.AddMessage("AFUE", "Please enter an AFUE of 5% or greater or enter 0 if no Certified AFUE is available.", True)
                            End If
                            If (Me.CombustEffic <> 0) And (Me.CombustEffic < 5) Then
                                msgs.AddMessage("CombustEffic", "Please enter a Combustion Efficiency of 5% or greater or enter 0 if a Combustion Efficiency test was not done.", True)
                            End If
                        Case Else
                            If (Me.AFUE <> 0) And (Me.AFUE < 25) Then
                                msgs.AddMessage("AFUE", "Please enter an AFUE of 25% or greater or enter 0 if no Certified AFUE is available.", True)
                            End If
                            If (Me.CombustEffic <> 0) And (Me.CombustEffic < 25) Then
                                msgs.AddMessage("CombustEffic", "Please enter a Combustion Efficiency of 25% or greater or enter 0 if a Combustion Efficiency test was not done.", True)
                            End If
                    End Select
            End Select
            ' -99 is the ImproveID set by the initializing constructor, meaning no replacement
            ' system has been picked.
            If Me.ImproveType = HtrImproveType.New_System And Me.ImprovementNew.ImproveID = -99 Then
                msgs.AddMessage("ImprovementNew.ImproveID", "Please select a New Heating System to Evaluate, or select the 'None' option for 'Improvement Type to Evaluate'.", True)
            End If
            If Me.ImproveType = HtrImproveType.Uprade_Existing Then
                Dim found = False
                ' An upgrade counts as selected when the matching device in UpgradeDevices has a
                ' nonzero ImproveID. Only devices that the library lists for this equipment are
                ' checked.
                For Each item In PossibleHeaterUpradeDevices()
                    If UpgradeDeviceFromType(item.UpgradeType).ImprovementInfo.ImproveID <> 0 Then
                        found = True
                    End If
                Next
                If Not found Then
                    msgs.AddMessage("ImproveType", "Please select at least one Heater Upgrade to Evaluate, or select the 'None' option for 'Improvement Type to Evaluate'.", True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds -99 until CalcPlantEfficiency or SetEfficiencyPlant sets it.
    ''' </summary>
    Private mEfficiencyPlant As Single = -99
    Public ReadOnly Property EfficiencyPlant As Single
        Get
            ' High-temperature hydronic distribution caps the stored efficiency. For example, gas
            ' at 0.95 is reported as 0.87, oil at 0.95 as 0.91, and an electric value of 2.5 as
            ' 2.25. The field itself stays unchanged.
            If Me.Distribution.DistribType = HtrDistribution.DistributionType.Hydronic And Me.Distribution.DistribTemperature = HtrDistribution.DistributionTemperature.High_Temp Then
                Select Case Fuel
                    Case EnergyUtil.FuelType.Electric
                        If mEfficiencyPlant > 1.0 Then
                            Return CSng(mEfficiencyPlant * 0.9) 'fraction of electricity generated to improve Plant effic.
                        Else
                            Return mEfficiencyPlant
                        End If
                    Case EnergyUtil.FuelType.Natural_Gas, EnergyUtil.FuelType.Propane
                        Return CSng(Math.Min(mEfficiencyPlant, 0.87))
                    Case Else
                        Return CSng(Math.Min(mEfficiencyPlant, 0.91))
                End Select
            Else
                Return mEfficiencyPlant
            End If
        End Get
    End Property
    ''' <summary>
    ''' Used when the efficiency is entered by hand (see EfficManuallySet), because Calculate then
    ''' does not overwrite the field.
    ''' </summary>
    Public Sub SetEfficiencyPlant(ByVal effic As Single)
        mEfficiencyPlant = effic
    End Sub
    Private mAuxPowerPct As Single = -99
    Public ReadOnly Property AuxPowerPct As Single
        Get
            Return mAuxPowerPct
        End Get
    End Property
    Public Sub SetAuxPowerPct(ByVal pct As Single)
        mAuxPowerPct = pct
    End Sub

    Public Sub Calculate()
        ' Any of these conditions leaves nothing to compute, so every output field gets the -99
        ' sentinel and the distribution is not calculated.
        If Me.Fuel = EnergyUtil.FuelType.None Or Me.Equip = -99 OrElse Me.LibraryInfo Is Nothing Then
            With Me.Output
                .AFUEdefault = -99
                .AuxPowerPct = -99
                .HPType = Heater_out.HeatPumpType.Missing
                .EfficiencyDistribution = -99
                .EfficiencyPlant = -99
                .EfficiencyTotal = -99
            End With
            Exit Sub
        End If
        ' When efficiency is set manually, Output.AFUEdefault and Output.HPType are not refreshed
        ' either, since only CalcPlantEfficiency writes them.
        If Not Me.EfficManuallySet Then
            'get steady state efficiency
            CalcPlantEfficiency()
        End If
        'Get distribution efficiency
        Me.Distribution.Calculate()
        'Transfer results to output. 
        TransferToOutput()
    End Sub

    ''' <summary>
    ''' Picks a steady-state efficiency from the first available source: measured combustion
    ''' efficiency, a rated COP for a water-to-air heat pump, the AFUE, or the library's adjusted
    ''' default. It then applies installed upgrades and stores the result with the library aux-power
    ''' percentage.
    ''' </summary>
    Private Sub CalcPlantEfficiency()
        'Get Specific Equipment Information from the Energy Library
        Dim EnergyLibrary = EnergyUtil.EnergyLibrary
        ' This method calls LibraryInfo again and reads the heat-pump type from it, so it assumes
        ' Equip has a library entry. Calculate checks this before calling.
        Dim Weather As New Weather(EnergyUtil.Location.CityID)
        Dim Equip = EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.SpaceHeatingEquipment)(CInt(Me.Equip))

        Dim effic, SteadyAdjust As Single

        'Determine SteadyAdjust
        SteadyAdjust = CSng(Equip.SteadyAdjust / 100)

        'Get SteadyEfficiency
        If Me.CombustEffic > 0 And Me.Fuel <> EnergyUtil.FuelType.Electric Then
            ''measured combustion efficiency
            effic = Me.CombustEffic / 100 - SteadyAdjust
            ' The adjustment can at most halve the measured value. For example, 85% with a steady
            ' adjustment of 0.05 gives max(0.80, 0.425) = 0.80.
            effic = CSng(Math.Max(effic, Me.CombustEffic / 100.0 / 2))
        ElseIf Me.LibraryInfo.HeatPump = 2 AndAlso EnergyUtil.EnergyLibraryVersion > #7/1/2026# AndAlso Me.HeatPumpRatedCOP IsNot Nothing Then
            ''water to air heat pump with a rated COP
            'Adjust for ground temp
            Dim ConvertedGrndTemp As Double = Weather.GroundTemperature
            ' The ground temperature is lowered by 6 before the linear correction. For example,
            ' ground at 40 becomes 34, and a rated COP of 3.5 becomes 3.5 × (1 + 0.0113 × 2) ≈
            ' 3.58.
            ConvertedGrndTemp -= 6.0
            effic = CSng(Me.HeatPumpRatedCOP * (1.0 + 0.0113 * (ConvertedGrndTemp - 32)))
        ElseIf Me.AFUE > 0 Then
            effic = Me.AFUE / 100
            Dim maxAllowedEffic As Single = 0.999
            ' Library versions older than a fixed cutoff use a lower ceiling of 0.97.
            If EnergyUtil.EnergyLibraryVersion < New Date(2016, 8, 9) Then
                maxAllowedEffic = 0.97F
            End If
            'Adjust for combustion efficiency greater than allowed 
            If Me.Fuel <> EnergyUtil.FuelType.Electric And effic + SteadyAdjust > maxAllowedEffic Then
                SteadyAdjust = maxAllowedEffic - effic
            End If
        Else
            ''Estimate efficiency from equipment type
            effic = Equip.AdjustedEfficiency(Weather.HtDesignTemp, Weather.GroundTemperature, EnergyUtil.EnergyLibraryVersion) / 100
        End If

        'Generic upgrades - Subtracts from SteadyAdjust
        Dim PLpctReduction As Single = 1 'The product of all of the PLpctReductions
        ' Upgrade values are stored as percentages and divided by 100 here. Percentage reductions
        ' multiply together, while absolute reductions and steady-state increases add up.
        Dim PLabsReduction As Single = 0 'The sum of all of the PLabsReductions
        Dim SSabsIncrease As Single = 0
        For Each device In PossibleHeaterUpradeDevices()
            If UpgradeDeviceFromType(device.UpgradeType).Installed Then
                PLpctReduction *= (1 - (device.PLpctReduction / 100))
                PLabsReduction += device.PLabsReduction / 100
                SSabsIncrease += device.SSabsIncrease / 100
            End If
        Next
        'Determine autovariable to add to SteadyAdjust (PkAdjust will be subtracted from Peak Efficiency)
        Dim saVar As Single = SteadyAdjust
        ' The part of SteadyAdjust that the upgrades recover is added back to the efficiency. For
        ' example, an adjustment of 0.05, an absolute reduction of 0.02 and a 50% reduction give
        ' PkAdjust = 0.015, so 0.80 becomes 0.835. With no upgrades, PkAdjust equals saVar and
        ' nothing is added.
        Dim PkAdjust As Single = (saVar - PLabsReduction) * PLpctReduction
        If PkAdjust < 0 Then PkAdjust = 0
        effic = effic + SSabsIncrease + (saVar - PkAdjust)

        'Set Heat System Outputs
        mEfficiencyPlant = effic
        ' The aux-power percentage always comes from the library entry here, replacing any value
        ' given earlier through SetAuxPowerPct.
        mAuxPowerPct = Equip.AuxPowerPct

        With Me.Output
            ' The output reports the library's adjusted default efficiency even when the
            ' calculation used a measured or rated value.
            .AFUEdefault = Equip.AdjustedEfficiency(Weather.HtDesignTemp, Weather.GroundTemperature, EnergyUtil.EnergyLibraryVersion)
            .HPType = CType(Equip.HeatPump, Heater_out.HeatPumpType)
        End With

    End Sub
    Private Sub TransferToOutput()
        With Output
            ' This reads the EfficiencyPlant property, so the hydronic high-temperature caps
            ' apply. The total is the product of plant and distribution efficiency, for example
            ' 0.835 × 0.9 = 0.7515.
            .EfficiencyPlant = Me.EfficiencyPlant
            .EfficiencyDistribution = Me.Distribution.Efficiency
            .EfficiencyTotal = .EfficiencyPlant * .EfficiencyDistribution
            .AuxPowerPct = Me.AuxPowerPct
        End With
    End Sub

    ''' <summary>
    ''' One upgrade device that the library offers for this equipment. The three effect values are
    ''' percentages, with missing library values read as 0.
    ''' </summary>
    Public Structure UpgradeInfo
        Public UpgradeType As HtrUpgradeDevice.Upgrade
        Public PLpctReduction As Single
        Public PLabsReduction As Single
        Public SSabsIncrease As Single
    End Structure
    ''' <summary>
    ''' Returns an empty list when there is no fuel. Otherwise it returns every library upgrade
    ''' device whose HeaterID matches Equip.
    ''' </summary>
    Public Function PossibleHeaterUpradeDevices() As List(Of UpgradeInfo)
        Dim result As New List(Of UpgradeInfo)
        If Me.Fuel = EnergyUtil.FuelType.None Then Return result
        ' Lib is a Visual Basic keyword, so the variable name needs brackets.
        Dim [lib] = EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.HeaterUpgradeDevice)()
        For Each replace As AkWarmEnergyLibraryEntities.HeaterUpgradeDevice In [lib].FindAll(Function(d) d.HeaterID = Equip)
            Dim newItem As New UpgradeInfo
            newItem.UpgradeType = CType(replace.DeviceID, HtrUpgradeDevice.Upgrade)
            newItem.PLpctReduction = CType(EnergyUtil.ChgNull(replace.PLpctReduction, 0F), Single)
            newItem.PLabsReduction = CType(EnergyUtil.ChgNull(replace.PLabsReduction, 0F), Single)
            newItem.SSabsIncrease = CType(EnergyUtil.ChgNull(replace.SSabsIncrease, 0F), Single)
            result.Add(newItem)
        Next
        Return result
    End Function
    ''' <summary>
    ''' Returns the first device of that type, or Nothing when the list has none, as happens after
    ''' the parameterless constructor.
    ''' </summary>
    Public Function UpgradeDeviceFromType(ByVal deviceType As HtrUpgradeDevice.Upgrade) As HtrUpgradeDevice
        Return UpgradeDevices.Find(Function(d) d.UpgradeType = deviceType)
    End Function

    ''' <summary>
    ''' Initialization creates one HtrUpgradeDevice for each Upgrade enum value, so lookups by type
    ''' succeed. It also marks the new-system choice as unselected with -99.
    ''' </summary>
    Public Sub New(ByVal PerformInitialization As Boolean)
        If PerformInitialization Then
            Me.ImprovementNew.ImproveID = -99
            Dim newDevice As HtrUpgradeDevice
            For Each upgrade As HtrUpgradeDevice.Upgrade In [Enum].GetValues(GetType(HtrUpgradeDevice.Upgrade))
                newDevice = New HtrUpgradeDevice()
                newDevice.UpgradeType = upgrade
                Me.UpgradeDevices.Add(newDevice)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Leaves UpgradeDevices empty and ImprovementNew with whatever ImproveID its own initializer
    ''' gives.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds the cost levels of the chosen replacement system, with the cost for each level
    ''' interpolated between its low and high cost by the city cost level. Returns an empty list
    ''' when no replacement is selected.
    ''' </summary>
    Public Function GetLevels(ByVal cityCostLevel As Integer) As List(Of EfficiencyLevelInfo) Implements IHasLibraryImprovementCosts.GetLevels
        Dim result As New List(Of EfficiencyLevelInfo)
        If Constants.NoneOrMissing(Me.ImprovementNew.ImproveID) Then Return result
        ' FillLevels is called on the result of Clone, not on the object returned by the library
        ' lookup.
        Dim Replacement As AkWarmEnergyLibraryEntities.HeaterReplacement = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.HeaterReplacement)(Me.ImprovementNew.ImproveID).Clone
        Replacement.FillLevels(EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.HeaterReplacementLevel)())
        Dim newLevel As EfficiencyLevelInfo
        For Each lvl In Replacement.Levels
            newLevel = New EfficiencyLevelInfo
            newLevel.ID = lvl.ID
            newLevel.DIYadjustment = EnergyUtil.ChgNull(lvl.DIYAdjustment, 0.0)
            newLevel.LevelDescription = lvl.LevelText
            With newLevel
                .InitialCost = EnergyUtil.InterpolatedCost(lvl.LowCost, lvl.HighCost, cityCostLevel)
                ' Levels are ordered by their AFUE through EfficiencyLevelInfo's own sort.
                .EfficiencySortKey = lvl.AFUE
                result.Add(newLevel)
            End With
        Next lvl
        result.Sort()
        Return result
    End Function

    'output capacity BTU/hr to be used in air infiltration calc
    Public Function PlantEfficiencyAndCapacity(ByVal OutdoorTemperature As Single, Optional IndoorTemperature As Single = 70.0F) As (Single, Single)
        Dim resultPlantEfficiency As Single
        Dim resultCapacity As Single
        Dim hpType As Integer? = Nothing
        ' Only electric equipment with a library entry can reach the heat-pump branches.
        ' Everything else uses the steady-state efficiency.
        If Fuel = EnergyUtil.FuelType.Electric And LibraryInfo IsNot Nothing Then
            hpType = LibraryInfo.HeatPump
        End If
        Select Case hpType
            Case 2 'heat pump - Heating Output may be a function of OAT for older entries without Rated COP data.
                'base output & effic can be modified for MAT different than DAT
                resultPlantEfficiency = Me.EfficiencyPlant
                ' The capacity is scaled by plant efficiency over rated COP. For example, a rating
                ' of 30,000 with an efficiency of 3.58 and a COP of 3.5 gives about 30,690.
                resultCapacity = mOutputRating.GetValueOrDefault(Single.PositiveInfinity)
                'use COP to provide efficiency.
                If HeatPumpRatedCOP IsNot Nothing Then
                    resultCapacity = resultCapacity * (resultPlantEfficiency / HeatPumpRatedCOP)
                End If
            Case 4 'heat pump - mini split
                'base output & effic can be modified for MAT different than DAT
                Dim OATtoCOPmultiple As Func(Of Single, Single) = Function(OutdoorTemp As Single)
                                                                      ' A linear COP multiplier by outdoor temperature:
                                                                      ' 1.775 at 5 and 2.075 at 17.
                                                                      Return OutdoorTemp * 0.025 + 1.65
                                                                  End Function
                Dim BaseCOP As Single = 1.0
                ' A derived HSPF2 Region V value takes precedence. A value of 8 gives a base COP
                ' of 1, and 12.5 gives 1.25. A COP rated at 5 is used only when no HSPF applies.
                ' For example, 3.0 / 1.775 ≈ 1.69.
                If HeatPumpHSPF2regV IsNot Nothing Then
                    BaseCOP = CSng((HeatPumpHSPF2regV / 8.0) ^ 0.5)
                ElseIf Me.HeatPumpRatingType = HeatPumpRating.COP_5F_OAT AndAlso HeatPumpRatedCOP IsNot Nothing Then
                    BaseCOP = HeatPumpRatedCOP / OATtoCOPmultiple(5) 'OAT=5
                End If
                ' Indoor temperatures below 70 raise the effective outdoor temperature. For
                ' example, 17 outdoors with 65 indoors is treated as 22.
                Dim MATtoOATadjustment As Double = OutdoorTemperature - (IndoorTemperature - 70.0)
                'Adjust the efficiency for the temperature difference between the heating and outside
                resultPlantEfficiency = CSng(Math.Max(OATtoCOPmultiple(MATtoOATadjustment) * BaseCOP, 1))
                'adjust the capacity for operating temperature.
                resultCapacity = CSng(OutputRating.GetValueOrDefault(Single.PositiveInfinity))
                ' Capacity is scaled relative to the rating at 5. At 17 with any base COP it
                ' becomes the rating × 2.075 / 1.775 ≈ 1.17 × the rating, unless the floor of 1
                ' took effect.
                resultCapacity *= resultPlantEfficiency / (OATtoCOPmultiple(5) * BaseCOP) 'OAT = 5
            Case Else
                ' else not a heat pump modeled using steady state efficiency.
                'current temp is not used for resistance heating or fossil fuel heating
                resultPlantEfficiency = Me.EfficiencyPlant
                resultCapacity = mOutputRating.GetValueOrDefault(Single.PositiveInfinity)
        End Select
        'Include effect of heating distribution efficiency and auxiliary power.
        resultCapacity *= (1 - (1 / mDistribution.Efficiency - 1))
        ' Aux power adds to the delivered heat. For example, 5% gives a factor of 1.05. If the aux
        ' percentage is still the initial -99, the factor is 0.01.
        resultCapacity *= (1 + mAuxPowerPct / 100)
        Return (resultPlantEfficiency, resultCapacity)
    End Function

    Public Function Description() As String
        ' Calculate runs first so that the efficiencies in the text reflect the current inputs. P1
        ' formatting shows 0.835 as 83.5%, with a percent sign that depends on the culture.
        Me.Calculate()
        Dim result As String = vbCrLf
        Return "Name: " & Me.Name & result _
        & "Fuel Type: " & Utilities.GetEnumDescription(Me.Fuel) & result _
        & "Distribution Type: " & Utilities.GetEnumDescription(Me.Distribution.DistribType) & result _
        & "Plant Efficiency: " & Output.EfficiencyPlant.ToString("P1") & result _
        & "Distribution Efficiency: " & Output.EfficiencyDistribution.ToString("P1") & result
    End Function

    Enum HeatingEffic
        Plant
        Distribution
    End Enum

End Class
