' Defines energy-library records for shell, miscellaneous and heater-replacement improvements,
' plus heater upgrade devices and the cost calculator they share. Shell and heater improvements
' hold per-level records, picked from a shared list of all levels by matching ID and the Active
' flag. DetermineCosts builds an ImproveCostCalc for every loaded level, and Costs and Description
' then read through SelectedLevel, so SelectedLevel must be set to a level whose Costs were
' computed. MiscellaneousImprovement has no levels and keeps one ImproveCostCalc built from its
' own cost fields. LibUtil supplies the null-defaulting and reflection helpers the classes use.
Imports DataAttributes

<Serializable()> _
Public Class ShellImprovement
    Inherits AkWarmEnergyLibraryEntities.EnergyLibraryObject
    Implements AkWarmEnergyLibraryEntities.IImprovementInfo

    Public Const SHELL_ADD As Short = 1
    Public Const SHELL_REPLACE As Short = 2

    ''' <summary>
    ''' Location of perimeter insulation, read through PerimInsulLocation; NA (-99) is what a
    ''' missing LocationId becomes.
    ''' </summary>
    Enum PerimInsulLoc
        From_0to2ft = 1
        From_2to4ft = 2
        From_0to4ft = 3
        NA = -99
    End Enum
    ''' <summary>
    ''' Shared by every ShellImprovement and read by ValidateData, so it must be assigned before
    ''' validation runs; it holds the levels of all improvements, each tied to its owner by
    ''' ImproveId.
    ''' </summary>
    Public Shared AllLevels As List(Of ShellImprovementLevel)

    'Perimeter insulation location
    '   This information is embedded in the improvement name - but I'm pulling it out here for easier coding
    Private mPerimInsulLocation As Integer

    ''' <summary>
    ''' Reports an error when no active level in the shared AllLevels list points at this
    ''' improvement, and checks that Life lies between 3 and 30.
    ''' </summary>
    <CheckData()> Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)

        ' A level with no ImproveId is compared as -99, so it matches no improvement whose ID
        ' differs from -99; inactive levels never count.
        If Not AllLevels.Exists(Function(x) (LibUtil.ChgNull(x.ImproveId, -99) = Me.ID) And (x.Active)) Then
            msgs.AddMessage("R-value Levels", "The improvement must have at least one active R-value level.", True)
        End If

        DataAttributes.Utilities.CheckBetween(Me.Life, 3, 30, "Life", msgs, False)

    End Sub

    ''' <summary>
    ''' A missing LocationId gives NA; otherwise the stored number is returned as the enum, so a
    ''' value outside 1 to 3 comes back with no named member.
    ''' </summary>
    Public ReadOnly Property PerimInsulLocation() As PerimInsulLoc
        Get
            Return LibUtil.ChgNull(Me.LocationId, PerimInsulLoc.NA)
        End Get
    End Property

    Private mLevels As List(Of ShellImprovementLevel)
    ''' <summary>
    ''' Rebuilds mLevels from the given list, keeping only active levels whose ImproveId equals this
    ''' ID, and adds each one's Clone result instead of the listed instance; the parameter hides the
    ''' shared AllLevels field.
    ''' </summary>
    Public Sub FillLevels(ByVal AllLevels As List(Of ShellImprovementLevel))
        mLevels = New List(Of ShellImprovementLevel)

        ' IIf evaluates both branches, and the Nothing test picks False for levels with no
        ' ImproveId, so those levels are left out.
        For Each it As ShellImprovementLevel In AllLevels.FindAll(Function(x) IIf(x.ImproveId Is Nothing, False, (x.ImproveId = Me.ID) And (x.Active)))
            mLevels.Add(it.Clone)
        Next
    End Sub
    ''' <summary>
    ''' Stays Nothing until FillLevels has run, so DetermineCosts, which loops over it, must come
    ''' after FillLevels.
    ''' </summary>
    Public ReadOnly Property Levels() As List(Of ShellImprovementLevel)
        Get
            Return mLevels
        End Get
    End Property

    Private mSelectedLevel As ShellImprovementLevel
    ''' <summary>
    ''' XmlIgnore keeps the selection out of XML serialization, so it must be set again after the
    ''' object is read back.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> Public Property SelectedLevel() As ShellImprovementLevel
        Get
            Return mSelectedLevel
        End Get
        Set(ByVal Value As ShellImprovementLevel)
            mSelectedLevel = Value
        End Set
    End Property

    'The Costs property only exists to simplify the coding for the 
    '  shell improvement report.  When we get deal with shell improvements as their own concept,
    '  this probably should go away
    Public ReadOnly Property Costs() As ImproveCostCalc Implements IImprovementInfo.Costs
        Get
            ' Returns the Costs of the selected level, so SelectedLevel must be set and
            ' DetermineCosts must already have filled that level's Costs; otherwise the result is
            ' Nothing or the access fails.
            Return Me.SelectedLevel.Costs
        End Get
    End Property

    ''' <summary>
    ''' Substitutes the selected level's text at the "~" marker in the base description; for example
    ''' "Add ~ to attic" with LevelText "R-38" gives "Add R-38 to attic".
    ''' </summary>
    Public Overloads ReadOnly Property Description() As String Implements IImprovementInfo.Description
        Get
            Dim rv As String
            Dim s As String = LibUtil.ChgNull(MyBase.Description, "")
            If s.Contains("~") Then
                ' With one "~" the split yields two parts, and a "~" at the very end leaves
                ' subs(1) empty; SelectedLevel is read only on this path, so a description without
                ' "~" needs no selection.
                Dim subs() As String = s.Split("~")
                rv = subs(0) & LibUtil.ChgNull(Me.SelectedLevel.LevelText, "") & subs(1)
            Else
                rv = s
            End If
            Return rv
        End Get
    End Property

    ''' <summary>
    ''' Gives the detailed description, or an empty string when it is missing.
    ''' </summary>
    Public ReadOnly Property DescriptionFile() As String Implements IImprovementInfo.DescriptionFile
        Get
            Return LibUtil.ChgNull(Me.DetailedDescription, "")
        End Get
    End Property
    ''' <summary>
    ''' Computes a separate ImproveCostCalc for every loaded level, all sharing the improvement's
    ''' Life and the same city, DIY and user adjustments, so the caller can switch SelectedLevel
    ''' without recomputing.
    ''' </summary>
    Public Sub DetermineCosts(ByVal CityCostLevel As Short, _
                            ByVal UseDIY As Boolean, _
                            ByVal CostAdj As Single, _
                            ByVal CostAdjAbsolute As Single, _
                            ByVal SizeMult As Single, _
                            ByVal CalcPV As BusUtil.CostPV) Implements IImprovementInfo.DetermineCosts
        For Each iLevel As ShellImprovementLevel In Me.Levels
            ' Life.Value fails on an empty Life, so Life must be set; SizeMult is passed through
            ' unchanged here.
            iLevel.Costs = New ImproveCostCalc(iLevel, CityCostLevel, UseDIY, CostAdj, CostAdjAbsolute, SizeMult, Me.Life.Value, CalcPV)
        Next
    End Sub

    Private _active As Boolean
    Public Property Active() As Boolean
        Get
            Return Me._active
        End Get
        Set(ByVal Value As Boolean)
            Me._active = Value
        End Set
    End Property

    Private _compTypeId As System.Nullable(Of Short)
    Public Property CompTypeId() As System.Nullable(Of Short)
        Get
            Return Me._compTypeId
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._compTypeId = Value
        End Set
    End Property

    Private _order As System.Nullable(Of Short)
    Public Property Order() As System.Nullable(Of Short)
        Get
            Return Me._order
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._order = Value
        End Set
    End Property

    Private _addOrReplace As System.Nullable(Of Short)
    Public Property AddOrReplace() As System.Nullable(Of Short)
        Get
            Return Me._addOrReplace
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._addOrReplace = Value
        End Set
    End Property

    Private _locationId As System.Nullable(Of Short)
    Public Property LocationId() As System.Nullable(Of Short)
        Get
            Return Me._locationId
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._locationId = Value
        End Set
    End Property

    Private _life As System.Nullable(Of Short)
    Public Property Life() As System.Nullable(Of Short)
        Get
            Return Me._life
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._life = Value
        End Set
    End Property

    Private _notes As String
    Public Property Notes() As String
        Get
            Return Me._notes
        End Get
        Set(ByVal Value As String)
            Me._notes = Value
        End Set
    End Property

    Private _detailedDescription As String

    Public Property DetailedDescription() As String
        Get
            Return Me._detailedDescription
        End Get
        Set(ByVal Value As String)
            Me._detailedDescription = Value
        End Set
    End Property

End Class
''' <summary>
''' Derives installed cost, annual maintenance and its present value from a library record's cost
''' fields and the user's adjustments, and records whether the costs differ from their originals.
''' </summary>
<Serializable()> Public Class ImproveCostCalc

    ''' <summary>
    ''' Every field is set only by a constructor and exposed read-only, so a new instance is needed
    ''' whenever an input changes.
    ''' </summary>
    Private mInstalled As Single
    Private mMaintAnnual As Single
    Private mMaintPV As Single
    Private mModifiedCost As Boolean
    Private mLife As Short

    ''' <summary>
    ''' LibRecord is late-bound and must provide LowCost, HighCost, OriginalLowCost,
    ''' OriginalHighCost, DIYAdjustment and MaintenanceFraction. The city factor is
    ''' (HighCost/LowCost)^0.25 raised to (CityCostLevel-1): with LowCost 1 and HighCost 16 it is 1
    ''' at level 1, 4 at level 3 and 16 at level 5, so level 5 reaches HighCost. Installed is
    ''' ((LowCost*city*(1+CostAdj/100)*DIY)+CostAdjAbsolute)*SizeMult; LowCost 10, level 1, CostAdj
    ''' 20, DIY 0.5, adder 2 and SizeMult 3 give ((10*1*1.2*0.5)+2)*3 = 24.
    ''' </summary>
    Public Sub New(ByVal LibRecord As Object, _
                    ByVal CityCostLevel As Short, _
                    ByVal UseDIY As Boolean, _
                    ByVal CostAdj As Single, _
                    ByVal CostAdjAbsolute As Single, _
                    ByVal SizeMult As Single, _
                    ByVal Life As Short, _
                    ByVal CalcPV As BusUtil.CostPV)


        'Determine do-it-yourself adjustment
        Dim DIYAdjust As Single
        ' The DIY adjustment is a fraction added to 1, so -0.5 halves the cost; a missing value
        ' leaves the factor at 1.
        If UseDIY Then
            ' ChgNull returns Object, and the addition converts it back to a number through late
            ' binding.
            DIYAdjust = 1.0F + LibUtil.ChgNull(LibRecord.DIYAdjustment, 0.0F)
        Else
            ' Without DIY the record's DIYAdjustment is ignored completely.
            DIYAdjust = 1
        End If

        'Determine user-specified cost adjustment
        Dim UserAdjust As Single = 1 + (CostAdj / 100)

        'Get increase due to city cost level
        Dim CityCostAdjust As Single = CSng((LibRecord.HighCost / LibRecord.LowCost) ^ 0.25F) ^ (CityCostLevel - 1)

        'Installed cost
        Me.mInstalled = ((LibRecord.LowCost * CityCostAdjust * UserAdjust * DIYAdjust) + CostAdjAbsolute) * SizeMult

        'Maintenance cost
        Dim MaintBase As Single = LibRecord.LowCost * CityCostAdjust * DIYAdjust * SizeMult
        ' The base leaves out the user percentage and the absolute adder, so neither changes
        ' maintenance; in the example above it is 10*1*0.5*3 = 15, and a fraction of 0.02 gives
        ' 0.3 per year, while a missing fraction gives zero.
        Me.mMaintAnnual = MaintBase * LibUtil.ChgNull(LibRecord.MaintenanceFraction, 0.0F) 'Don't make more eff w/ adders
        ' The caller's CalcPV delegate turns the annual maintenance into a present value over
        ' Life, so the discounting rules belong to the caller.
        Me.mMaintPV = CalcPV(Me.mMaintAnnual, Life)

        'Test whether the cost has been modified from the provided default
        If (LibRecord.LowCost <> LibRecord.OriginalLowCost) Or _
            (LibRecord.HighCost <> LibRecord.OriginalHighCost) Then
            ' Set when either LowCost or HighCost differs from its stored original;
            ' ShellImprovementLevel.ValidateData makes the same comparison.
            Me.mModifiedCost = True
        Else
            Me.mModifiedCost = False
        End If

        ' Keeps the life used for the present value so that later readers see the matching period.
        Me.mLife = Life

    End Sub

    ''' <summary>
    ''' Builds costs directly from an installed amount, with no maintenance and no modified flag;
    ''' the life arrives as Single and is stored in a Short field.
    ''' </summary>
    Public Sub New(ByVal InstalledCost As Single, ByVal ImprovementLife As Single)
        mInstalled = InstalledCost
        mMaintAnnual = 0
        mMaintPV = 0
        mModifiedCost = False
        mLife = ImprovementLife
    End Sub

    Public ReadOnly Property Installed() As Single
        Get
            Return Me.mInstalled
        End Get
    End Property

    Public ReadOnly Property MaintAnnual() As Single
        Get
            Return Me.mMaintAnnual
        End Get
    End Property

    Public ReadOnly Property MaintPV() As Single
        Get
            Return Me.mMaintPV
        End Get
    End Property

    Public ReadOnly Property ModifiedCost() As Boolean
        Get
            Return Me.mModifiedCost
        End Get
    End Property

    Public ReadOnly Property Life() As Short
        Get
            Return mLife
        End Get
    End Property
End Class
''' <summary>
''' One selectable level of a shell improvement, tied to its owner by ImproveId, whose cost fields
''' ImproveCostCalc reads late-bound and whose Costs the owner's DetermineCosts sets.
''' </summary>
<Serializable()> Public Class ShellImprovementLevel
    Inherits AkWarmEnergyLibraryEntities.EnergyLibraryObject
    Implements IComparable

    Private mCosts As ImproveCostCalc
    ''' <summary>
    ''' Computed rather than stored, so XmlIgnore keeps it out of XML, and it must be recomputed
    ''' after loading.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> Public Property Costs() As ImproveCostCalc
        Get
            Return Me.mCosts
        End Get
        Set(ByVal Value As ImproveCostCalc)
            Me.mCosts = Value
        End Set
    End Property

    ''' <summary>
    ''' Checks R-value and cost ranges, then reports an error whenever a cost differs from its
    ''' original, so an edit to LowCost or HighCost must be copied to the matching original before
    ''' validation passes.
    ''' </summary>
    <CheckData()> Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        DataAttributes.Utilities.CheckBetween(Me.RValue, 0.65, 65, "R-Value", msgs, False)
        DataAttributes.Utilities.CheckBetween(Me.LowCost, 0.2, 80, "Low Cost", msgs, False)
        DataAttributes.Utilities.CheckBetween(Me.HighCost, 0.2, 150, "High Cost", msgs, False)
        If Me.LowCost <> Me.OriginalLowCost Then
            msgs.AddMessage("Low Cost", "Original Low Cost not updated.", True)
        End If
        If Me.HighCost <> Me.OriginalHighCost Then
            msgs.AddMessage("High Cost", "Original High Cost not updated.", True)
        End If
    End Sub

    ''' <summary>
    ''' Orders levels by ascending R-value, which lets a sort of Levels run from lowest to highest.
    ''' </summary>
    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
        ' The argument is converted implicitly, so comparing with anything other than a
        ' ShellImprovementLevel raises a cast error.
        Dim other As ShellImprovementLevel = obj
        ' A missing R-value counts as Single.MaxValue, so such levels sort last; R-values 11,
        ' missing, 19 sort to 11, 19, missing.
        Return CSng(LibUtil.ChgNull(Me.RValue, Single.MaxValue)).CompareTo(CSng(LibUtil.ChgNull(other.RValue, Single.MaxValue)))
    End Function

    Private _improveId As System.Nullable(Of Integer)
    Public Property ImproveId() As System.Nullable(Of Integer)
        Get
            Return Me._improveId
        End Get
        Set(ByVal Value As System.Nullable(Of Integer))
            Me._improveId = Value
        End Set
    End Property

    Private _active As Boolean
    Public Property Active() As Boolean
        Get
            Return Me._active
        End Get
        Set(ByVal Value As Boolean)
            Me._active = Value
        End Set
    End Property

    Private _rValue As System.Nullable(Of Single)
    Public Property RValue() As System.Nullable(Of Single)
        Get
            Return Me._rValue
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._rValue = Value
        End Set
    End Property

    Private _shadeCoefficient As System.Nullable(Of Single)
    Public Property ShadeCoefficient() As System.Nullable(Of Single)
        Get
            Return Me._shadeCoefficient
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._shadeCoefficient = Value
        End Set
    End Property

    Private _levelText As String
    Public Property LevelText() As String
        Get
            Return Me._levelText
        End Get
        Set(ByVal Value As String)
            Me._levelText = Value
        End Set
    End Property

    Private _lowCost As System.Nullable(Of Single)
    Public Property LowCost() As System.Nullable(Of Single)
        Get
            Return Me._lowCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._lowCost = Value
        End Set
    End Property

    Private _highCost As System.Nullable(Of Single)
    Public Property HighCost() As System.Nullable(Of Single)
        Get
            Return Me._highCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._highCost = Value
        End Set
    End Property

    Private _originalLowCost As System.Nullable(Of Single)
    Public Property OriginalLowCost() As System.Nullable(Of Single)
        Get
            Return Me._originalLowCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._originalLowCost = Value
        End Set
    End Property

    Private _originalHighCost As System.Nullable(Of Single)
    Public Property OriginalHighCost() As System.Nullable(Of Single)
        Get
            Return Me._originalHighCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._originalHighCost = Value
        End Set
    End Property

    Private _dIYAdjustment As System.Nullable(Of Single)
    Public Property DIYAdjustment() As System.Nullable(Of Single)
        Get
            Return Me._dIYAdjustment
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._dIYAdjustment = Value
        End Set
    End Property

    Private _maintenanceFraction As System.Nullable(Of Single)
    Public Property MaintenanceFraction() As System.Nullable(Of Single)
        Get
            Return Me._maintenanceFraction
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._maintenanceFraction = Value
        End Set
    End Property

End Class
''' <summary>
''' An improvement with a single set of cost fields of its own and no levels; its Costs is Nothing
''' until DetermineCosts runs.
''' </summary>
<Serializable()> Public Class MiscellaneousImprovement
    Inherits AkWarmEnergyLibraryEntities.EnergyLibraryObject
    Implements AkWarmEnergyLibraryEntities.IImprovementInfo

    <CheckData()> Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        ' Only Life is range-checked (3 to 30); the cost fields go unvalidated here.
        DataAttributes.Utilities.CheckBetween(Me.Life, 3, 30, "Life", msgs, False)
    End Sub

    Private mCosts As ImproveCostCalc
    Public ReadOnly Property Costs() As ImproveCostCalc Implements IImprovementInfo.Costs
        Get
            Return Me.mCosts
        End Get
    End Property

    Public Overloads ReadOnly Property Description() As String Implements IImprovementInfo.Description
        Get
            Return LibUtil.ChgNull(MyBase.Description, "")
        End Get
    End Property

    Public ReadOnly Property DescriptionFile() As String Implements IImprovementInfo.DescriptionFile
        Get
            Return LibUtil.ChgNull(Me.DetailedDescription, "")
        End Get
    End Property


    ''' <summary>
    ''' Passes the object itself as the cost record and a fixed 1 for SizeMult, so the SizeMult
    ''' argument has no effect; Life must be set because Life.Value is read.
    ''' </summary>
    Public Sub DetermineCosts(ByVal CityCostLevel As Short, _
                            ByVal UseDIY As Boolean, _
                            ByVal CostAdj As Single, _
                            ByVal CostAdjAbsolute As Single, _
                            ByVal SizeMult As Single, _
                            ByVal CalcPV As BusUtil.CostPV) Implements IImprovementInfo.DetermineCosts
        'Improvement Costs
        Me.mCosts = New ImproveCostCalc(Me, CityCostLevel, UseDIY, CostAdj, CostAdjAbsolute, 1, Me.Life.Value, CalcPV)
    End Sub

    Private _life As System.Nullable(Of Short)
    Public Property Life() As System.Nullable(Of Short)
        Get
            Return Me._life
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._life = Value
        End Set
    End Property

    Private _lowCost As System.Nullable(Of Single)
    Public Property LowCost() As System.Nullable(Of Single)
        Get
            Return Me._lowCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._lowCost = Value
        End Set
    End Property

    Private _highCost As System.Nullable(Of Single)
    Public Property HighCost() As System.Nullable(Of Single)
        Get
            Return Me._highCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._highCost = Value
        End Set
    End Property

    Private _originalLowCost As System.Nullable(Of Single)
    Public Property OriginalLowCost() As System.Nullable(Of Single)
        Get
            Return Me._originalLowCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._originalLowCost = Value
        End Set
    End Property

    Private _originalHighCost As System.Nullable(Of Single)
    Public Property OriginalHighCost() As System.Nullable(Of Single)
        Get
            Return Me._originalHighCost
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._originalHighCost = Value
        End Set
    End Property

    Private _dIYAdjustment As System.Nullable(Of Single)
    Public Property DIYAdjustment() As System.Nullable(Of Single)
        Get
            Return Me._dIYAdjustment
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._dIYAdjustment = Value
        End Set
    End Property

    Private _maintenanceFraction As System.Nullable(Of Single)
    Public Property MaintenanceFraction() As System.Nullable(Of Single)
        Get
            Return Me._maintenanceFraction
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._maintenanceFraction = Value
        End Set
    End Property

    Private _notes As String
    Public Property Notes() As String
        Get
            Return Me._notes
        End Get
        Set(ByVal Value As String)
            Me._notes = Value
        End Set
    End Property

    Private _detailedDescription As String
    Public Property DetailedDescription() As String
        Get
            Return Me._detailedDescription
        End Get
        Set(ByVal Value As String)
            Me._detailedDescription = Value
        End Set
    End Property

End Class
''' <summary>
''' Shared helpers for defaulting empty values and reading properties by name.
''' </summary>
Public Class LibUtil

    '''<summary>
    ''' Generic Nullable handling function.  Returns chgVal if val is nothing, otherwise returns val.
    ''' </summary>
    ''' <param name="val">Verified value</param>
    ''' <param name="chgVal">Default value</param>
    ''' <returns>Original if not nothing, default if original is nothing</returns>
    ''' <remarks>This really ought to be a VB intrinsic/part of language, shouldn't it?  Besides the syntactic vinegar...</remarks>
    Public Shared Function ChgNull(ByVal val As Object, _
                                   ByVal chgVal As Object) As Object
        ' A Nullable with no value becomes Nothing when boxed to Object, so this also defaults
        ' empty Nullable properties; the result is Object and the caller converts it.
        If val Is Nothing Then
            Return chgVal
        Else
            Return val
        End If
    End Function

    ''' <summary>
    ''' Treats zero the same as a missing value: ChgNullAndZero(0, 1) and ChgNullAndZero(Nothing, 1)
    ''' both return 1, while 2.5 returns 2.5.
    ''' </summary>
    Public Shared Function ChgNullAndZero(ByVal val As System.Nullable(Of Single), _
                               ByVal chgVal As Single) As Single
        If val Is Nothing Then
            Return chgVal
        Else
            If val = 0 Then
                Return chgVal
            Else
                Return val
            End If
        End If
    End Function


    ''' <summary>
    ''' nm must name a public instance property of obj's runtime type; otherwise GetProperty returns
    ''' Nothing and the GetValue call fails.
    ''' </summary>
    Public Shared Function PropFromName(ByVal obj As Object, ByVal nm As String) As Object
        Return obj.GetType().GetProperty(nm).GetValue(obj, Nothing)
    End Function

End Class
''' <summary>
''' A device that can be added to a heater, with reduction and increase values checked only for
''' range.
''' </summary>
Public Class HeaterUpgradeDevice
    Inherits AkWarmEnergyLibraryEntities.EnergyLibraryObject

    <CheckData()> Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        ' Each value must lie within its stated range: 0 to 90 for the percentage and 0 to 30 for
        ' the two absolute values.
        DataAttributes.Utilities.CheckBetween(Me.PLpctReduction, 0, 90, "Part Load % Reduction", msgs, True)
        DataAttributes.Utilities.CheckBetween(Me.PLabsReduction, 0, 30, "Part Load Absolute Reduction", msgs, True)
        DataAttributes.Utilities.CheckBetween(Me.SSabsIncrease, 0, 30, "Steady State Improvement", msgs, True)
    End Sub

    Private _heaterID As System.Nullable(Of Integer)
    Public Property HeaterID() As System.Nullable(Of Integer)
        Get
            Return Me._heaterID
        End Get
        Set(ByVal Value As System.Nullable(Of Integer))
            Me._heaterID = Value
        End Set
    End Property

    Private _deviceID As System.Nullable(Of Short)
    Public Property DeviceID() As System.Nullable(Of Short)
        Get
            Return Me._deviceID
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._deviceID = Value
        End Set
    End Property

    Private _pLpctReduction As System.Nullable(Of Single)
    Public Property PLpctReduction() As System.Nullable(Of Single)
        Get
            Return Me._pLpctReduction
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._pLpctReduction = Value
        End Set
    End Property

    Private _pLabsReduction As System.Nullable(Of Single)
    Public Property PLabsReduction() As System.Nullable(Of Single)
        Get
            Return Me._pLabsReduction
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._pLabsReduction = Value
        End Set
    End Property

    Private _sSabsIncrease As System.Nullable(Of Single)
    Public Property SSabsIncrease() As System.Nullable(Of Single)
        Get
            Return Me._sSabsIncrease
        End Get
        Set(ByVal Value As System.Nullable(Of Single))
            Me._sSabsIncrease = Value
        End Set
    End Property

End Class
''' <summary>
''' A heater replacement choice whose efficiency levels come from a shared list keyed by ReplaceId
''' and which follows the same fill, cost and select sequence as ShellImprovement.
''' </summary>
<Serializable()> Public Class HeaterReplacement
    Inherits AkWarmEnergyLibraryEntities.EnergyLibraryObject
    Implements AkWarmEnergyLibraryEntities.IImprovementInfo

    ''' <summary>
    ''' Shared across all instances and read by ValidateData, so it must be assigned before any
    ''' heater replacement is validated.
    ''' </summary>
    Public Shared AllLevels As List(Of HeaterReplacementLevel)
    <CheckData()> Public Sub ValidateData(ByVal msgs As DataAttributes.MessageList)
        ' A level with no ReplaceId is compared as -99, and only active levels count toward the
        ' required one.
        If Not AllLevels.Exists(Function(x) (LibUtil.ChgNull(x.ReplaceId, -99) = Me.ID) And (x.Active)) Then
            msgs.AddMessage("Efficiency Levels", "The improvement must have at least one active Efficiency level.", True)
        End If

        ' Equipment type and distribution type must both be present, in addition to the Life range
        ' check.
        DataAttributes.Utilities.CheckNull(Me.EquipTypeId, "Equipment Type", msgs)
        DataAttributes.Utilities.CheckNull(Me.DistributionType, "Distribution Type", msgs)
        DataAttributes.Utilities.CheckBetween(Me.Life, 3, 30, "Life", msgs, False)
    End Sub

    Private mLevels As List(Of HeaterReplacementLevel)
    ''' <summary>
    ''' Keeps the Clone result of each active level whose ReplaceId equals this ID; levels with no
    ''' ReplaceId are left out, and Levels is Nothing until this runs.
    ''' </summary>
    Public Sub FillLevels(ByVal AllLevels As List(Of HeaterReplacementLevel))
        mLevels = New List(Of HeaterReplacementLevel)

        For Each it As HeaterReplacementLevel In AllLevels.FindAll(Function(x) IIf(x.ReplaceId Is Nothing, False, (x.ReplaceId = Me.ID) And (x.Active)))
            mLevels.Add(it.Clone)
        Next
    End Sub
    Public ReadOnly Property Levels() As List(Of HeaterReplacementLevel)
        Get
            Return mLevels
        End Get
    End Property

    Private mSelectedLevel As HeaterReplacementLevel
    <Xml.Serialization.XmlIgnore()> Public Property SelectedLevel() As HeaterReplacementLevel
        Get
            Return mSelectedLevel
        End Get
        Set(ByVal Value As HeaterReplacementLevel)
            mSelectedLevel = Value
        End Set
    End Property

    'The Costs property only exists to simplify the coding for the 
    '  shell improvement report.  When we get deal with shell improvements as their own concept,
    '  this probably should go away
    Public ReadOnly Property Costs() As ImproveCostCalc Implements IImprovementInfo.Costs
        Get
            ' Needs SelectedLevel set to a level whose Costs DetermineCosts has filled.
            Return Me.SelectedLevel.Costs
        End Get
    End Property

    ''' <summary>
    ''' Same "~" substitution as ShellImprovement.Description, using the selected level's LevelText;
    ''' SelectedLevel is read only when the description contains "~".
    ''' </summary>
    Public ReadOnly Property Description() As String Implements IImprovementInfo.Description
        Get
            Dim rv As String
            Dim s As String = LibUtil.ChgNull(MyBase.Description, "")
            If s.Contains("~") Then
                Dim subs() As String = s.Split("~")
                rv = subs(0) & LibUtil.ChgNull(Me.SelectedLevel.LevelText, "") & subs(1)
            Else
                rv = s
            End If
            Return rv
        End Get
    End Property

    Public ReadOnly Property DescriptionFile() As String Implements IImprovementInfo.DescriptionFile
        Get
            Return LibUtil.ChgNull(Me.DetailedDescription, "")
        End Get
    End Property

    ''' <summary>
    ''' Computes costs for every loaded level with the improvement's Life; FillLevels must have run
    ''' first, because Levels is Nothing before then.
    ''' </summary>
    Public Sub DetermineCosts(ByVal CityCostLevel As Short, _
                            ByVal UseDIY As Boolean, _
                            ByVal CostAdj As Single, _
                            ByVal CostAdjAbsolute As Single, _
                            ByVal SizeMult As Single, _
                            ByVal CalcPV As BusUtil.CostPV) Implements IImprovementInfo.DetermineCosts
        For Each iLevel As HeaterReplacementLevel In Me.Levels
            ' Passes a fixed 1 as SizeMult, so heater replacement costs ignore the size argument
            ' given by the caller.
            iLevel.Costs = New ImproveCostCalc(iLevel, CityCostLevel, UseDIY, CostAdj, CostAdjAbsolute, 1, Me.Life.Value, CalcPV)
        Next
    End Sub

    Private _active As Boolean
    Public Property Active() As Boolean
        Get
            Return Me._active
        End Get
        Set(ByVal Value As Boolean)
            Me._active = Value
        End Set
    End Property

    Private _fuelTypeId As System.Nullable(Of Short)
    Public Property FuelTypeId() As System.Nullable(Of Short)
        Get
            Return Me._fuelTypeId
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._fuelTypeId = Value
        End Set
    End Property

    Private _equipTypeId As System.Nullable(Of Short)
    Public Property EquipTypeId() As System.Nullable(Of Short)
        Get
            Return Me._equipTypeId
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._equipTypeId = Value
        End Set
    End Property

    Private _distributionType As System.Nullable(Of Short)
    Public Property DistributionType() As System.Nullable(Of Short)
        Get
            Return Me._distributionType
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._distributionType = Value
        End Set
    End Property

    Private _order As System.Nullable(Of Short)
    Public Property Order() As System.Nullable(Of Short)
        Get
            Return Me._order
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._order = Value
        End Set
    End Property

    Private _life As System.Nullable(Of Short)
    Public Property Life() As System.Nullable(Of Short)
        Get
            Return Me._life
        End Get
        Set(ByVal Value As System.Nullable(Of Short))
            Me._life = Value
        End Set
    End Property

    Private _notes As String
    Public Property Notes() As String
        Get
            Return Me._notes
        End Get
        Set(ByVal Value As String)
            Me._notes = Value
        End Set
    End Property

    Private _detailedDescription As String
    Public Property DetailedDescription() As String
        Get
            Return Me._detailedDescription
        End Get
        Set(ByVal Value As String)
            Me._detailedDescription = Value
        End Set
    End Property

End Class
