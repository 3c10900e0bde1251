''' <summary>
''' Reads a binary file with a fixed field order into a new Project, filling client and house
''' inputs, version info, shell components, stored results and an improvement list.
''' ReadOldAkWarmFile opens the file and walks it front to back once. It pulls each field with one
''' of the small FGet readers, which all read at the current file position, so the order of the
''' reads is the file format itself. Fields the Project has no place for are still read and
''' discarded so that later fields stay aligned. Counts stored in the file drive the shell-component
''' and improvement loops, and the handle is closed in a Finally block whether parsing succeeds or
''' throws.
''' </summary>
Public Class OldFileDefs
    ''' <summary>
    ''' Wrapper used only by FGetString: reading a structure lets FileGet take the string field's
    ''' length from the file data, while a bare string would be read to its preset length.
    ''' </summary>
    Structure str_T
        Dim s As String
    End Structure
    ''' <summary>
    ''' Source buffer for FGetStringFixed: a prefix of this string sets how many characters FileGet
    ''' reads. Its content is overwritten by the file data and never matters.
    ''' </summary>
    Private Shared LongString As String = "****************************************************************************************************"
    ''' <summary>
    ''' Returns a fully populated Project or throws. On any failure after the file opens, the handle
    ''' is still closed and no partial Project is returned.
    ''' </summary>
    Public Shared Function ReadOldAkWarmFile(ByVal FileName As String) As Project
        Dim outProj As New Project(True)

        ' File number from FreeFile. Every FGet helper takes it and advances the same shared read
        ' position.
        Dim fh As Integer
        ' Scratch holder, reused first for the stored integer date and later as the space-heater
        ' loop index.
        Dim int1 As Integer
        Dim short1 As Short
        Dim single1 As Single
        Dim single2 As Single
        Dim bool1 As Boolean
        Try
            ' The open sits in its own Try, which only rethrows, so a failed open never reaches
            ' the later Finally and FileClose is not called on a number that was never opened.
            fh = FreeFile()

            FileOpen(fh, FileName, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
        Catch
            Throw
        End Try
        Try
            '---- File validity stuff (ignore)
            FGetStringFixed(fh, 15) ' file type designator
            FGetSingle(fh) ' loaded version (v1.7)
            ' The second header single is kept because it becomes the version text for all three
            ' version records below.
            single1 = FGetSingle(fh)
            ' Kept for LibraryVersion, where it is read as an OLE Automation date day count.
            int1 = FGetInteger(fh)

            outProj.FileName = FileName
            Dim CurrentAppVers As VersionInfo = outProj.OriginalVersionInfo

            '---- Determine Original Version (the one that created the file)
            With CurrentAppVers
                .AppName = "AkWarm"
                .AppVersion = single1.ToString()
                ' The last digit of the version text becomes a letter: 96 plus the digit gives its
                ' code. For example, 1.73 gives "1.73", SM = 3, Chr(99) = "c", so the result is
                ' "1.7c". The last character is always replaced, whatever the number's form.
                Dim SM As Integer = CInt(Right(.AppVersion, 1))
                .AppVersion = Left(.AppVersion, .AppVersion.Length - 1) & Chr(96 + SM)
                .AkWarmCalcVersion = .AppVersion
                ' An integer day count gives midnight of that day, since FromOADate gets no
                ' fractional part here.
                .LibraryVersion = DateTime.FromOADate(int1)
            End With
            '---- The projects has "Modified Version". At this point, the original was cloned
            outProj.ModifiedVersionInfo = CType(CurrentAppVers.Clone(), VersionInfo)
            '---- Likewise, the results files also has an original and modified version
            outProj.Hm.EnrgResults.CalcVersionInfo = CType(CurrentAppVers.Clone(), VersionInfo)
            ' The local reference is cleared after both clones are taken; later code reads the
            ' version info only through the project.
            CurrentAppVers = Nothing

            '---- Filter index and version number (ignore)
            FGetShort(fh)
            FGetShort(fh)

            '--- Transfer data from old records to inputs record 
            With outProj.Hm.HmInputs

                .ClientLast = FGetString(fh)
                .ClientFirst = FGetString(fh)
                .HomeAddr = FGetString(fh)
                ' The stored text gets "99" put in front, so a stored "123" becomes "99123". A
                ' missing string becomes just "99", because FGetString returns "" for Nothing.
                .HomeZip = "99" & FGetString(fh)
                .HomeCity = FGetString(fh)
                .HomeState = FGetString(fh)
                ' This and the following numeric codes are stored as read, with no range check, so
                ' bad values flow into the inputs unchanged.
                .ReferenceCity = FGetShort(fh)

                .ElectricUtility = FGetShort(fh)
                .GasUtility = FGetShort(fh)

                ' Any nonzero short counts as True.
                bool1 = (FGetShort(fh) <> 0)
                .ClientAddrSame = bool1
                .ClientAddr1 = FGetString(fh)
                .ClientAddr2 = FGetString(fh)
                .ClientZip = FGetString(fh)
                .ClientCity = FGetString(fh)
                .ClientState = FGetString(fh)
                .ClientPhone = FGetString(fh)
                .RatingPoints = FGetSingle(fh)
                ' The stored double is an OLE Automation date, so its fraction carries the time of
                ' day.
                .RatingDateTime = DateTime.FromOADate(FGetDouble(fh))
                .ID = FGetString(fh)
                .RatingType = FGetShort(fh)

                ' A skipped short sits before the rater block; removing this read would shift
                ' every rater string.
                FGetShort(fh)
                .Rater.FirstLastName = FGetString(fh)
                .Rater.Company = FGetString(fh)
                .Rater.Address = FGetString(fh)
                .Rater.CityStateZip = FGetString(fh)
                .Rater.Phone = FGetString(fh)
                .Rater.Fax = FGetString(fh)

                ' Another short is discarded here, and the next one becomes the rater ID.
                FGetShort(fh)
                outProj.OfficialRaterID = FGetShort(fh)
                ' Every project loaded through this path is marked official, whatever the file
                ' holds.
                outProj.IsOfficial = True

                .Occupants = FGetSingle(fh)
                .OccupancyType = FGetShort(fh)
                .HouseType = FGetShort(fh)
                .UnitLoc = FGetShort(fh)
                .MobileSN = FGetString(fh)
                .LivingUnits = FGetShort(fh)
                .YearBuilt = FGetString(fh)
                ' The floor area is stored as an integer but set as expression text, so it is
                ' evaluated like user-typed input.
                .FloorArea.Expression = FGetInteger(fh).ToString
                .Bedrooms = FGetShort(fh)
                .WindShielding = FGetShort(fh)
                .Mass = FGetShort(fh)
                .ElectricCost = FGetInteger(fh)
                .FuelCost = FGetInteger(fh)
                ' Both note strings are trimmed, which removes the padding that fixed-width
                ' storage can leave.
                .AHFCNotes = FGetString(fh).Trim
                .HomeownerNotes = FGetString(fh).Trim
                .CeilingHeight = FGetSingle(fh)
                .EnBlowerTestOrEst = FGetShort(fh)
                ' This single is held until the volume expression has been read, because CFM50
                ' needs both.
                single1 = FGetSingle(fh)
                .EnVolumeExpression.Expression = FGetString(fh)
                ' The expression text must be set before Value is read, or Value would reflect the
                ' old expression. For example, a single of 5 and a volume of 12000 give 5 * 12000
                ' / 60 = 1000.
                .CFM50 = CType(single1 * .EnVolumeExpression.Value / 60, Single)

                .VentilationSys.VentType = FGetShort(fh)
                .AirImprovement.ImproveID = FGetShort(fh)
                .AirReduction = FGetSingle(fh)
                .AirCost = FGetSingle(fh)

                .HtgSetpoint.SetpointTemp = FGetSingle(fh)
                .HtgSetpoint.Setback = FGetShort(fh)
                .HtgSetpoint.ImpTherm.ImproveID = FGetShort(fh)
                .HtgSetpoint.ImpTherm.CostAdj = FGetSingle(fh)
                .HtgSetpoint.ImpTherm.DIYcost = CBool(FGetShort(fh))
                ' An 8-byte fixed block and a string follow the thermostat improvement and are
                ' skipped. The same pattern trails each improvement record below.
                FGetStringFixed(fh, CShort(8))
                FGetString(fh)
                ' Exactly two space-heater records are read, so SpaceHeaters must already hold
                ' entries 0 and 1 when the Project is built.
                For int1 = 0 To 1
                    '---- First part of record is space heat system and input to the system
                    .SpaceHeaters(int1).Fuel = FGetShort(fh)
                    .SpaceHeaters(int1).Equip = FGetShort(fh)
                    '---- Non-heating system data are next (damper, modul, burner, AFUE,%, use, distr type...)
                    short1 = FGetShort(fh)
                    If (short1 And 128) <> 0 Then .SpaceHeaters(int1).UpgradeDeviceFromType(HtrUpgradeDevice.Upgrade.VentDamper).Installed = True
                    If (short1 And 64) <> 0 Then .SpaceHeaters(int1).UpgradeDeviceFromType(HtrUpgradeDevice.Upgrade.ModulatingAquastat).Installed = True
                    If (short1 And 32) <> 0 Then .SpaceHeaters(int1).UpgradeDeviceFromType(HtrUpgradeDevice.Upgrade.FlameRetentionBurner).Installed = True

                    .SpaceHeaters(int1).AFUE = FGetSingle(fh)
                    .SpaceHeaters(int1).CombustEffic = FGetSingle(fh)
                    .SpaceHeaters(int1).Use = FGetShort(fh)
                    .SpaceHeaters(int1).Distribution.DistribType = FGetShort(fh)
                    .SpaceHeaters(int1).Distribution.LocationPctUnCondx = FGetSingle(fh)
                    .SpaceHeaters(int1).Distribution.LocationPctSemiCondx = FGetSingle(fh)
                    .SpaceHeaters(int1).Distribution.InsulatedUnCondx = CBool(FGetShort(fh))
                    .SpaceHeaters(int1).Distribution.InsulatedSemiCondx = CBool(FGetShort(fh))
                    .SpaceHeaters(int1).Distribution.DuctQuality = FGetShort(fh)
                    .SpaceHeaters(int1).Distribution.DuctLeakTest = FGetSingle(fh)
                    ' 12 bytes of fixed padding are skipped between the distribution data and the
                    ' improvement fields.
                    FGetStringFixed(fh, CShort(12))
                    .SpaceHeaters(int1).ImproveType = FGetShort(fh)
                    .SpaceHeaters(int1).ImprovementNew.ImproveID = FGetShort(fh)
                    .SpaceHeaters(int1).ImprovementNew.CostAdj = FGetSingle(fh)
                    .SpaceHeaters(int1).ImprovementNew.DIYcost = CBool(FGetShort(fh))
                    FGetStringFixed(fh, CShort(8))
                    FGetString(fh)
                    ' Six upgrade slots follow in a fixed order. The slot index is cast straight
                    ' to HtrUpgradeDevice.Upgrade, so slot n maps to enum value n.
                    For temp_int2 As Integer = 0 To 5
                        Dim tempupgrade As New ImprovementInputs
                        tempupgrade.ImproveID = FGetShort(fh)
                        tempupgrade.CostAdj = FGetSingle(fh)
                        tempupgrade.DIYcost = CBool(FGetShort(fh))
                        FGetStringFixed(fh, CShort(8))
                        FGetString(fh)
                        ' A zero ID means the slot is empty and nothing is attached. Any nonzero
                        ' ID is replaced by -1 before the record is stored on the device, so the
                        ' file's own ID value is not kept.
                        If tempupgrade.ImproveID <> 0 Then
                            tempupgrade.ImproveID = -1
                            Dim upgradekey As HtrUpgradeDevice.Upgrade = CType(temp_int2, HtrUpgradeDevice.Upgrade)
                            .SpaceHeaters(int1).UpgradeDeviceFromType(upgradekey).ImprovementInfo = tempupgrade
                        End If
                    Next
                    ' A 16-byte fixed block and a string close the upgrade section before the
                    ' output values.
                    FGetStringFixed(fh, CShort(16))
                    FGetString(fh)
                    '----- Then we have HTR_OUTS data
                    .SpaceHeaters(int1).Output.AFUEdefault = FGetSingle(fh)
                    ' This single is read only to keep the position. single2 is never used
                    ' afterwards.
                    single2 = FGetSingle(fh)
                    .SpaceHeaters(int1).Output.AuxPowerPct = FGetSingle(fh)
                    .SpaceHeaters(int1).Output.HPType = FGetShort(fh)
                    ' Six discarded groups of three singles plus 8 bytes (20 bytes each) end each
                    ' heater record.
                    For temp_int2 As Integer = 0 To 5
                        single2 = FGetSingle(fh)
                        single2 = FGetSingle(fh)
                        single2 = FGetSingle(fh)
                        FGetStringFixed(fh, CShort(8))
                    Next
                Next

                '--- Water heater
                .DHWheaters(0).Fuel = FGetShort(fh)
                .DHWheaters(0).EquipType = FGetShort(fh)
                .DHWheaters(0).EnergyFactor = FGetSingle(fh)
                .DHWheaters(0).Blanket = CBool(FGetShort(fh))
                .DHWheaters(0).Location = FGetShort(fh)
                .DHWheaters(0).ImprovementNew.ImproveID = FGetShort(fh)
                .DHWheaters(0).ImprovementNew.CostAdj = FGetSingle(fh)
                .DHWheaters(0).ImprovementNew.DIYcost = CBool(FGetShort(fh))
                FGetStringFixed(fh, CShort(8))
                FGetString(fh)
                FGetStringFixed(fh, CShort(12))
                FGetString(fh)
                '----- Then we have DHW_OUTS data
                .DHWheaters(0).Output.EFDefault = FGetSingle(fh)
                .DHWheaters(0).Output.RecoveryEffic = FGetSingle(fh)
                .DHWheaters(0).Output.HasTank = CBool(FGetShort(fh))
                .DHWheaters(0).Output.TankR = FGetSingle(fh)
                .DHWheaters(0).Output.HPType = FGetShort(fh)

                '---- The appliances are next on the list (use, fuels, prices)
                '     Prices might belong somewhere else (with electric and oil prices)
                .OtherUse = FGetShort(fh)
                .RangeFuel = FGetShort(fh)
                .DryerFuel = FGetShort(fh)
                With .FuelPrices
                    '--- AkWarm didn't validate fuel prices against heating cities. Now it does (the area limitations prevent it from doing
                    '      much good, but they thought that they needed to do it.
                    If .CityID = FGetShort(fh) Then
                        .SetUserPrice(EnergyUtil.FuelType.Propane, FGetSingle(fh))
                        .SetUserPrice(EnergyUtil.FuelType.Oil_No_1, FGetSingle(fh))
                        .SetUserPrice(EnergyUtil.FuelType.Oil_No_2, FGetSingle(fh))
                        .SetUserPrice(EnergyUtil.FuelType.Birch, FGetSingle(fh))
                        .SetUserPrice(EnergyUtil.FuelType.Spruce, FGetSingle(fh))
                        .SetUserPrice(EnergyUtil.FuelType.Coal, FGetSingle(fh))
                    Else
                        ' The mismatch branch still reads the same six singles, so both branches
                        ' leave the position at the same place; dropping any read would misalign
                        ' everything that follows.
                        FGetSingle(fh)
                        FGetSingle(fh)
                        FGetSingle(fh)
                        FGetSingle(fh)
                        FGetSingle(fh)
                        FGetSingle(fh)
                    End If
                End With

                '---- Now get the possible, needed improvements and notes (a bit redundant here)
                FGetStringFixed(fh, CShort(50))
                FGetString(fh)
                FGetString(fh)
                FGetString(fh)
                FGetString(fh)
                FGetString(fh)
                FGetString(fh)
                FGetSingle(fh)

                '---- Now, the shell component information (throw most of it away)
                Dim shellItems As Integer = FGetShort(fh)
                For i As Integer = 1 To shellItems
                    Dim compID As Short = FGetShort(fh)
                    Dim CompType As ShellComponent.ShellCompType = FGetShort(fh)
                    Dim shellItem As ShellComponent = Nothing
                    ' Only the ten listed types are allowed. Any other value throws, which aborts
                    ' the whole load, and the Finally still closes the file.
                    Select Case CompType
                        Case ShellComponent.ShellCompType.Above_grade_Wall
                            shellItem = New Sh_AboveWall

                        Case ShellComponent.ShellCompType.Below_grade_Wall
                            shellItem = New Sh_BelowWall

                        Case ShellComponent.ShellCompType.External_Door
                            shellItem = New Sh_ExternalDoor

                        Case ShellComponent.ShellCompType.Garage_Door
                            shellItem = New Sh_GarageDoor

                        Case ShellComponent.ShellCompType.Window
                            shellItem = New Sh_Window

                        Case ShellComponent.ShellCompType.Ceiling_with_Attic
                            shellItem = New Sh_CeilingAttic

                        Case ShellComponent.ShellCompType.Cathedral_Ceiling
                            shellItem = New Sh_CeilingCathedral

                        Case ShellComponent.ShellCompType.Above_grade_Floor
                            shellItem = New Sh_AboveFloor

                        Case ShellComponent.ShellCompType.Below_grade_Floor_Perimeter
                            shellItem = New Sh_BelowFloorPerim

                        Case ShellComponent.ShellCompType.Below_grade_Floor_Center
                            shellItem = New Sh_BelowFloorCenter

                        Case Else
                            Throw New ApplicationException("Illegal Shell Component type")
                    End Select
                    ' Every component shares this head: ID and type, then name, temperature code
                    ' and size expression, in that order.
                    With shellItem
                        .ID = compID
                        .CompTypeID = CompType
                        .IDname = FGetString(fh)
                        .Temp = FGetShort(fh)
                        .Size.Expression = FGetString(fh)
                    End With
                    ' Each type-specific block plus its trailing padding takes 60 bytes. For
                    ' example, an external door reads 2 shorts (4 bytes) and skips 56, and a
                    ' window reads 7 shorts and 1 single (18 bytes) and skips 42. New fields must
                    ' come out of the padding.
                    Select Case CompType
                        Case ShellComponent.ShellCompType.Above_grade_Wall
                            ' 13 shorts (26 bytes) and 5 singles (20 bytes) are read, plus 14
                            ' padding bytes, making 60.
                            With CType(shellItem, Sh_AboveWall)
                                .WallType = FGetShort(fh)
                                .HasHeaderInsul = CBool(FGetShort(fh))
                                .LogDiameter = FGetSingle(fh)
                                .SidingConfig = FGetShort(fh)
                                .InsulSheathing.InsulID = FGetShort(fh)
                                .InsulSheathing.Thickness = FGetSingle(fh)
                                .MainWall.FrameType = FGetShort(fh)
                                .MainWall.Spacing = FGetShort(fh)
                                .MainWall.Insulation.InsulID = FGetShort(fh)
                                .MainWall.Insulation.Thickness = FGetSingle(fh)
                                .MidWall.Thickness = FGetSingle(fh)
                                .MidWall.InsulID = FGetShort(fh)
                                .OtherWall.FrameType = FGetShort(fh)
                                .OtherWall.Spacing = FGetShort(fh)
                                .OtherWall.Insulation.InsulID = FGetShort(fh)
                                .OtherWall.Insulation.Thickness = FGetSingle(fh)
                                .OtherID = FGetShort(fh)
                                ' InsulQuality is set through shellItem because it belongs to the
                                ' base ShellComponent and not only to the cast type.
                                shellItem.InsulQuality = FGetShort(fh)
                                FGetStringFixed(fh, CShort(14))
                            End With

                        Case ShellComponent.ShellCompType.Below_grade_Wall
                            ' 7 shorts and 4 singles make 30 bytes, plus 30 padding bytes, for 60.
                            With CType(shellItem, Sh_BelowWall)
                                .WallHeight = FGetSingle(fh)
                                .GradeDistance = FGetSingle(fh)
                                .WallType = FGetShort(fh)
                                .InsulSheathing.InsulID = FGetShort(fh)
                                .InsulSheathing.Thickness = FGetSingle(fh)
                                .Masonry = FGetShort(fh)
                                .FrameSection.FrameType = FGetShort(fh)
                                .FrameSection.Spacing = FGetShort(fh)
                                .FrameSection.Insulation.InsulID = FGetShort(fh)
                                .FrameSection.Insulation.Thickness = FGetSingle(fh)
                                shellItem.InsulQuality = FGetShort(fh)
                                FGetStringFixed(fh, CShort(30))
                            End With

                        Case ShellComponent.ShellCompType.External_Door
                            With CType(shellItem, Sh_ExternalDoor)
                                .DoorID = FGetShort(fh)
                                .Leakage = FGetShort(fh)
                                FGetStringFixed(fh, 56)
                            End With

                        Case ShellComponent.ShellCompType.Garage_Door
                            With CType(shellItem, Sh_GarageDoor)
                                .DoorID = FGetShort(fh)
                                .InsulBlanket = CBool(FGetShort(fh))
                                .Leakage = FGetShort(fh)
                                FGetStringFixed(fh, 54)
                            End With

                        Case ShellComponent.ShellCompType.Window
                            With CType(shellItem, Sh_Window)
                                .Orientation = FGetShort(fh)
                                .Shading = FGetShort(fh)
                                .GlassID = FGetShort(fh)
                                .CertifiedUValue = FGetSingle(fh)
                                .FrameID = FGetShort(fh)
                                .Gap = FGetShort(fh)
                                .Gas = FGetShort(fh)
                                .Leakage = FGetShort(fh)
                                FGetStringFixed(fh, 42)
                            End With

                        ' Both ceiling types read the same layout through the Sh_CeilingAttic
                        ' cast, so the cast relies on a cathedral ceiling object being usable as
                        ' an Sh_CeilingAttic.
                        Case ShellComponent.ShellCompType.Ceiling_with_Attic, ShellComponent.ShellCompType.Cathedral_Ceiling
                            With CType(shellItem, Sh_CeilingAttic)
                                .FrameType = FGetShort(fh)
                                .FrameSpacing = FGetShort(fh)
                                .InsulSheathing.InsulID = FGetShort(fh)
                                .InsulSheathing.Thickness = FGetSingle(fh)
                                .InsideInsul.InsulID = FGetShort(fh)
                                .InsideInsul.Thickness = FGetSingle(fh)
                                .OutsideInsul.InsulID = FGetShort(fh)
                                .OutsideInsul.Thickness = FGetSingle(fh)
                                shellItem.InsulQuality = FGetShort(fh)
                                FGetStringFixed(fh, CShort(36))
                            End With

                        Case ShellComponent.ShellCompType.Above_grade_Floor
                            With CType(shellItem, Sh_AboveFloor)
                                .Exposure = FGetShort(fh)
                                .FrameType = FGetShort(fh)
                                .InsulSheathing.InsulID = FGetShort(fh)
                                .InsulSheathing.Thickness = FGetSingle(fh)
                                .InsideInsul.InsulID = FGetShort(fh)
                                .InsideInsul.Thickness = FGetSingle(fh)
                                .OutsideInsul.InsulID = FGetShort(fh)
                                .OutsideInsul.Thickness = FGetSingle(fh)
                                shellItem.InsulQuality = FGetShort(fh)
                                FGetStringFixed(fh, CShort(36))
                            End With

                        Case ShellComponent.ShellCompType.Below_grade_Floor_Perimeter
                            ' 4 shorts and 3 singles make 20 bytes, plus 40 padding bytes, for 60.
                            With CType(shellItem, Sh_BelowFloorPerim)
                                .DistanceBelow = FGetSingle(fh)
                                .EdgeInsul = CBool(FGetShort(fh))
                                .Insul_0to2.InsulID = FGetShort(fh)
                                .Insul_0to2.Thickness = FGetSingle(fh)
                                .Insul_2to4.InsulID = FGetShort(fh)
                                .Insul_2to4.Thickness = FGetSingle(fh)
                                shellItem.InsulQuality = FGetShort(fh)
                                FGetStringFixed(fh, CShort(40))
                            End With

                        Case ShellComponent.ShellCompType.Below_grade_Floor_Center
                            ' 2 singles and 2 shorts make 12 bytes, plus 48 padding bytes, for 60.
                            With CType(shellItem, Sh_BelowFloorCenter)
                                .DistanceBelow = FGetSingle(fh)
                                .Insul.InsulID = FGetShort(fh)
                                .Insul.Thickness = FGetSingle(fh)
                                shellItem.InsulQuality = FGetShort(fh)
                                FGetStringFixed(fh, CShort(48))
                            End With
                    End Select
                    ' A common tail follows for every component: the improvement record with its
                    ' skipped blocks, then seven output singles. The second and last of these
                    ' singles are discarded.
                    With shellItem
                        .ShellImprovement.ImproveID = FGetShort(fh)
                        .ShellImprovement.CostAdj = FGetSingle(fh)
                        .ShellImprovement.DIYcost = CBool(FGetShort(fh))
                        FGetStringFixed(fh, CShort(8))
                        FGetString(fh)
                        FGetStringFixed(fh, CShort(12))
                        FGetString(fh)

                        .Output.GrossArea = FGetSingle(fh)
                        single1 = FGetSingle(fh)
                        .Output.Comp1R = FGetSingle(fh)
                        .Output.Comp2R = FGetSingle(fh)
                        .Output.TotalR = FGetSingle(fh)
                        .Output.SHGC = FGetSingle(fh)
                        single1 = FGetSingle(fh)

                    End With

                    ' The component is added only after its whole record has been read, so a throw
                    ' partway through leaves it out.
                    .ShellComponents.Add(shellItem)
                Next

                '---- Now the summary information
                outProj.Hm.RateResults.RatingPoints = FGetSingle(fh)
                outProj.Hm.RateResults.RatingStars = FGetSingle(fh)
                outProj.Hm.EnrgResults.CO2 = FGetSingle(fh)
                outProj.Hm.EnrgResults.EnergyCost = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.Floor = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.WallDoor = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.Window = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.Ceiling = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.Air = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.HeatingSystem = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.DHW = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByComponent.Appliances = FGetSingle(fh)
                ' Eight singles in the middle of the cost block have no destination and are read
                ' only to stay aligned.
                single1 = FGetSingle(fh)
                single1 = FGetSingle(fh)
                single1 = FGetSingle(fh)
                single1 = FGetSingle(fh)
                single1 = FGetSingle(fh)
                single1 = FGetSingle(fh)
                single1 = FGetSingle(fh)
                single1 = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByEndUse.Space = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByEndUse.DHW = FGetSingle(fh)
                outProj.Hm.EnrgResults.CostByEndUse.Appliances = FGetSingle(fh)

                outProj.Hm.EnrgResults.SpaceFuel.Electric = FGetSingle(fh)
                outProj.Hm.EnrgResults.SpaceFuel.Gas = FGetSingle(fh)
                outProj.Hm.EnrgResults.SpaceFuel.Propane = FGetSingle(fh)
                outProj.Hm.EnrgResults.SpaceFuel.Oil1 = FGetSingle(fh)
                outProj.Hm.EnrgResults.SpaceFuel.Oil2 = FGetSingle(fh)
                outProj.Hm.EnrgResults.SpaceFuel.Birch = FGetSingle(fh)
                outProj.Hm.EnrgResults.SpaceFuel.Spruce = FGetSingle(fh)
                outProj.Hm.EnrgResults.SpaceFuel.Coal = FGetSingle(fh)

                outProj.Hm.EnrgResults.DHWFuel.Electric = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWFuel.Gas = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWFuel.Propane = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWFuel.Oil1 = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWFuel.Oil2 = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWFuel.Birch = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWFuel.Spruce = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWFuel.Coal = FGetSingle(fh)

                outProj.Hm.EnrgResults.AppFuel.Electric = FGetSingle(fh)
                outProj.Hm.EnrgResults.AppFuel.Gas = FGetSingle(fh)
                outProj.Hm.EnrgResults.AppFuel.Propane = FGetSingle(fh)
                outProj.Hm.EnrgResults.AppFuel.Oil1 = FGetSingle(fh)
                outProj.Hm.EnrgResults.AppFuel.Oil2 = FGetSingle(fh)
                outProj.Hm.EnrgResults.AppFuel.Birch = FGetSingle(fh)
                outProj.Hm.EnrgResults.AppFuel.Spruce = FGetSingle(fh)
                outProj.Hm.EnrgResults.AppFuel.Coal = FGetSingle(fh)

                outProj.Hm.EnrgResults.GarageSize = FGetShort(fh)
                outProj.Hm.EnrgResults.AvgR.FloorR = FGetSingle(fh)
                outProj.Hm.EnrgResults.AvgR.FloorHasGroundR = CBool(FGetShort(fh))
                outProj.Hm.EnrgResults.AvgR.WallDoorR = FGetSingle(fh)
                outProj.Hm.EnrgResults.AvgR.WallHasGroundR = CBool(FGetShort(fh))
                outProj.Hm.EnrgResults.AvgR.WindowR = FGetSingle(fh)
                ' This short and the one after the ceiling value are discarded.
                FGetShort(fh)
                outProj.Hm.EnrgResults.AvgR.CeilingR = FGetSingle(fh)
                FGetShort(fh)
                outProj.Hm.EnrgResults.WinWallRatio = FGetSingle(fh)
                outProj.Hm.EnrgResults.SouthWinArea = FGetSingle(fh)
                outProj.Hm.EnrgResults.NaturalACH = FGetSingle(fh)
                outProj.Hm.EnrgResults.HtgSysEffic = FGetSingle(fh)
                outProj.Hm.EnrgResults.DHWenergyFactor = FGetSingle(fh)
                outProj.Hm.EnrgResults.VentMsgGiven = CBool(FGetShort(fh))
                outProj.Hm.RateResults.FailsBEES = CBool(FGetShort(fh))

                ' A 50-byte block and a string are skipped before the general note is read.
                FGetStringFixed(fh, CShort(50))
                FGetString(fh)
                outProj.Hm.HmInputs.GeneralImprovementNote = FGetString(fh).Trim

                '---- Finally, pick up cost effective improvement list
                Dim improveItems As Integer
                ' The item count is stored before the two totals blocks but is used only after
                ' them, so it must be read here.
                improveItems = FGetShort(fh)
                With outProj.Hm.ImpResults.TotalsCostEffective
                    .InstallCost = FGetSingle(fh)
                    .SavingsAnnual = FGetSingle(fh)
                    .SavingsPV = FGetSingle(fh)
                    .MaintCostPV = FGetSingle(fh)
                    .BCratio = FGetSingle(fh)
                    .EnergyCost = FGetSingle(fh)
                    .RatingPoints = FGetSingle(fh)
                    .CO2 = FGetSingle(fh)
                    .RatingPtIncrease = FGetSingle(fh)
                    .CO2reduction = FGetSingle(fh)
                End With
                ' Each totals block is followed by a 24-byte fixed block and a string. Two more
                ' skips follow the second block.
                FGetStringFixed(fh, CShort(24))
                FGetString(fh)
                With outProj.Hm.ImpResults.TotalsAll
                    .InstallCost = FGetSingle(fh)
                    .SavingsAnnual = FGetSingle(fh)
                    .SavingsPV = FGetSingle(fh)
                    .MaintCostPV = FGetSingle(fh)
                    .BCratio = FGetSingle(fh)
                    .EnergyCost = FGetSingle(fh)
                    .RatingPoints = FGetSingle(fh)
                    .CO2 = FGetSingle(fh)
                    .RatingPtIncrease = FGetSingle(fh)
                    .CO2reduction = FGetSingle(fh)
                End With
                FGetStringFixed(fh, CShort(24))
                FGetString(fh)
                FGetStringFixed(fh, CShort(16))
                FGetString(fh)

                ' Each item is fully read before it is matched, so the position stays correct even
                ' when the item is later dropped.
                For i As Integer = 1 To improveItems
                    Dim ImproveItem As New ImprovementItemResults
                    ImproveItem.ImproveCat = FGetShort(fh)
                    ImproveItem.AppliedToID = FGetShort(fh)
                    ImproveItem.ImproveID = FGetShort(fh)
                    ImproveItem.OptimalID = FGetShort(fh)
                    ImproveItem.InstallCost = FGetSingle(fh)
                    ImproveItem.ModifiedCost = CBool(FGetShort(fh))
                    ImproveItem.SavingsAnnual = FGetSingle(fh)
                    ImproveItem.MaintCostPV = FGetSingle(fh)
                    ImproveItem.SavingsPV = FGetSingle(fh)
                    ImproveItem.BCratio = FGetSingle(fh)
                    ImproveItem.EnergyCost = FGetSingle(fh)
                    ImproveItem.RatingPoints = FGetSingle(fh)
                    ImproveItem.CO2 = FGetSingle(fh)
                    ImproveItem.RatingPtIncrease = FGetSingle(fh)
                    ImproveItem.Note = FGetString(fh).Trim
                    FGetStringFixed(fh, CShort(12))
                    FGetString(fh)
                    Try
                        ' The item's note is copied onto the matching improvement input. If the
                        ' lookup yields Nothing, the NullReferenceException skips the Add, so that
                        ' item is silently left out of ImprovementList. Other exception types
                        ' still propagate.
                        outProj.Hm.HmInputs.GetImprovementInputs(CType(ImproveItem.ImproveCat, Improvement.ImproveCategory), ImproveItem.AppliedToID, ImproveItem.ImproveID).Note = ImproveItem.Note
                        outProj.Hm.ImpResults.ImprovementList.Add(ImproveItem)
                    Catch ex As NullReferenceException
                    End Try
                Next

            End With
        Finally
            ' Runs after success and after any exception raised once the file is open. The
            ' exception still propagates to the caller.
            FileClose(fh)
        End Try

        Return outProj
    End Function

    ''' <summary>
    ''' Each reader passes record number -1, which reads at the current position. The widths are 2
    ''' bytes for Short, 4 for Integer, 4 for Single and 8 for Double.
    ''' </summary>
    Private Shared Function FGetShort(ByVal fh As Integer) As Short
        Dim temp As Short
        FileGet(fh, temp, -1)
        Return temp
    End Function
    Private Shared Function FGetInteger(ByVal fh As Integer) As Integer
        Dim temp As Integer
        FileGet(fh, temp, -1)
        Return temp
    End Function

    Private Shared Function FGetSingle(ByVal fh As Integer) As Single
        Dim temp As Single
        FileGet(fh, temp, -1)
        Return temp
    End Function
    Private Shared Function FGetDouble(ByVal fh As Integer) As Double
        Dim temp As Double
        FileGet(fh, temp, -1)
        Return temp
    End Function


    Private Shared Function FGetString(ByVal fh As Integer) As String
        Dim stemp As New str_T 'Visual Basic cannot read fixed strings
        FileGet(fh, stemp)
        ' An absent string comes back as Nothing and is turned into "", so callers can call Trim
        ' or concatenate without a null check.
        If (stemp.s Is Nothing) Then stemp.s = ""
        Return stemp.s
    End Function

    Private Shared Function FGetStringFixed(ByVal fh As Integer, ByVal strLength As Short) As String
        ' Requests over 100 characters are rejected with ArgumentException before any bytes are
        ' read, so the file position is unchanged.
        If strLength > 100 Then
            Throw New ArgumentException()
        End If
        ' The buffer's length sets how many characters FileGet reads. For example, a length of 12
        ' reads exactly 12 characters, and the contents returned are the file's data, not the
        ' asterisks.
        Dim str As String = Left(LongString, strLength)
        FileGet(fh, str, -1, True)     'Visual Basic cannot read fixed strings
        Return str
    End Function
End Class
