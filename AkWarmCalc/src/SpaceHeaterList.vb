' Keeps a household's space heaters in fixed slots: index 0 is the primary heater, 1 the secondary
' and 2 the electric backup, matching the HeaterUsage values. CreateDefaultHeaters fills empty
' slots in that order and passes existing heaters to UpgradeInputs. UpgradeInputs fills unset load
' fractions, the improvement fuel and heat pump ratings. ValidateData then keeps the primary
' fraction equal to one minus the secondary fraction. UpgradeInputs and ValidateData index slots
' directly, so the slots they touch must already exist.
Imports AkWarmCalc.EnergyUtil
Imports DataAttributes

<Serializable>
Public Class SpaceHeaterList : Inherits List(Of Heater)
    ''' <summary>
    ''' The members are used as list indices through Item(SystemID): Primary is 0, Secondary 1 and
    ''' Electric_Backup 2.
    ''' </summary>
    Enum HeaterUsage
        Primary
        Secondary
        Electric_Backup

    End Enum

    Public Sub New(ByVal AddDefaultHeaters As Boolean)
        If AddDefaultHeaters Then
            CreateDefaultHeaters()
        End If
    End Sub

    Public Sub New()

    End Sub

    Public Sub CreateDefaultHeaters()
        ' The Count checks run one after another, so an empty list ends with three heaters and a
        ' one-heater list gets a secondary and a backup. With three or more heaters, the backup is
        ' neither added nor upgraded.
        If Count = 0 Then
            Add(New Heater(True) With {
                                         .UsageCase = Heater.HeaterUsageCase.Essential,
                                         .ActsAsBackupForOtherSystems = True,
                                         .FractionLoadServed = 1})
        Else
            UpgradeInputs(HeaterUsage.Primary)
        End If
        If Count = 1 Then
            Add(New Heater(True) With {
                                         .Fuel = FuelType.None,
                                         .UsageCase = Heater.HeaterUsageCase.Voluntary,
                                         .ActsAsBackupForOtherSystems = False,
                                         .FractionLoadServed = 0})
        Else
            UpgradeInputs(HeaterUsage.Secondary)
        End If
        If Count = 2 Then
            ' The backup serves no share of the load but is Essential and acts as backup, with
            ' plant and distribution efficiency 1, no auxiliary power, and heat delivered direct
            ' to the space.
            Dim newHeater As New Heater() With {.Fuel = FuelType.Electric, .Equip = 1, .ActsAsBackupForOtherSystems = True, .FractionLoadServed = 0, .UsageCase = Heater.HeaterUsageCase.Essential}
            newHeater.SetEfficiencyPlant(1)
            newHeater.SetAuxPowerPct(0)
            newHeater.Distribution.SetEfficiency(1)
            newHeater.Distribution.DistribType = HtrDistribution.DistributionType.Direct_to_Space
            Add(newHeater)

        End If
    End Sub
    ''' <summary>
    ''' Item(SystemID) must exist. Only unset fractions are filled, so values the user entered are
    ''' kept.
    ''' </summary>
    Public Sub UpgradeInputs(ByVal SystemID As HeaterUsage)
        If SystemID = HeaterUsage.Primary Then
            With Item(0)
                .UsageCase = Heater.HeaterUsageCase.Essential
                If Not .FractionLoadServed.HasValue Then
                    .FractionLoadServed = 1
                End If
            End With
        ElseIf SystemID = HeaterUsage.Secondary Then
            With Item(1)
                If Not .FractionLoadServed.HasValue Then
                    If .Fuel = FuelType.None Then
                        .FractionLoadServed = 0
                    Else
                        ' For example, CInt(.Use) = 2 gives 2 * 0.15 + 0.1 = 0.4 for the
                        ' secondary, and the primary is set to 0.6.
                        .FractionLoadServed = CInt(.Use) * 0.15 + 0.1
                        Item(0).FractionLoadServed = 1 - .FractionLoadServed
                    End If
                End If

            End With
        End If
        ' Runs for every slot, including Electric_Backup. The improvement fuel defaults to the
        ' current fuel unless NoneOrMissing reports that fuel.
        With Item(SystemID)
            If Not NoneOrMissing(.Fuel) Then
                If .ImprovementNewFuel = FuelType.Missing Then
                    .ImprovementNewFuel = .Fuel
                End If
            End If
            If .Fuel = FuelType.Electric Then
                If .Equip > 0 Then
                    If Not .HeatPumpRatingType.HasValue Then
                        ' The heat pump rating is derived from the library entry only when none is
                        ' set. HeatPump code 1 leaves it unset.
                        Dim spaceHtgList = .LibraryInfo
                        If spaceHtgList IsNot Nothing Then
                            If spaceHtgList.HeatPump = 1 Then
                            ElseIf spaceHtgList.HeatPump = 4 Then
                                If .AFUE > 0 Then
                                    .HeatPumpRatingType = Heater.HeatPumpRating.HSPF2_RegionV
                                    ' If AFUE is 250, then 250 / 100 * 3.413 = 8.53, which rounds
                                    ' to an HSPF of 8.5. If the heater's AFUE is not above 0, the
                                    ' library AFUE is used, and it defaults to 100, giving 3.4.
                                    .HeatPumpRatedHSPF = Math.Round(CSng(.AFUE) / 100 * 3.413, 1)
                                Else
                                    .HeatPumpRatingType = Heater.HeatPumpRating.HSPF2_RegionIV
                                    .HeatPumpRatedHSPF = Math.Round(spaceHtgList.AFUE.GetValueOrDefault(100) / 100 * 3.413, 1)
                                End If
                                If .Distribution.DistribType = HtrDistribution.DistributionType.Hydronic Then
                                    ' For hydronic distribution, the HSPF rating is replaced by a
                                    ' COP taken from PlantEfficiencyAndCapacity(5.0, 70).
                                    Dim ef = .PlantEfficiencyAndCapacity(5.0, 70)
                                    .HeatPumpRatedCOP = Math.Round(ef.Item1, 2)
                                    .HeatPumpRatingType = Heater.HeatPumpRating.COP_5F_OAT
                                End If
                            ElseIf spaceHtgList.HeatPump = 2 Then
                                .HeatPumpRatingType = Heater.HeatPumpRating.COP_32F_EWT
                                If .AFUE > 0 Then
                                    ' If AFUE is 300, the COP is 3.0. A library default of 100
                                    ' gives 1.0.
                                    .HeatPumpRatedCOP = Math.Round(CSng(.AFUE) / 100, 1)
                                Else
                                    .HeatPumpRatedCOP = Math.Round(spaceHtgList.AFUE.GetValueOrDefault(100) / 100, 1)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Reading .Value throws when FractionLoadServed is unset, so UpgradeInputs or ValidateData
    ''' should have filled it first.
    ''' </summary>
    Overloads Function FractionHeatLoadForHPXML(ByVal heaterIndex As Integer) As Double
        Dim ssh = Item(heaterIndex)
        Return ssh.FractionLoadServed.Value
    End Function
    ''' <summary>
    ''' A secondary heater with no fuel is forced to a fraction of 0. The primary then gets the
    ''' rest; for example, a secondary of 0.25 leaves 0.75, and an unset secondary leaves 1.
    ''' </summary>
    <CheckDataAttribute>
    Public Sub ValidateData(msgs As MessageList)
        With Item(HeaterUsage.Secondary)
            If .Fuel = FuelType.None Then
                If .FractionLoadServed > 0 Then
                    .FractionLoadServed = 0
                End If
            End If
            Dim frac2 = 1 - .FractionLoadServed.GetValueOrDefault(0)
            If Item(HeaterUsage.Primary).FractionLoadServed <> frac2 Then
                Item(HeaterUsage.Primary).FractionLoadServed = frac2
            End If

        End With
        With Item(HeaterUsage.Primary)
            ' The primary is made a backup whenever the secondary has no fuel or is only
            ' voluntary.
            If Not .ActsAsBackupForOtherSystems Then
                If Item(HeaterUsage.Secondary).Fuel = FuelType.None OrElse Item(HeaterUsage.Secondary).UsageCase = Heater.HeaterUsageCase.Voluntary Then
                    .ActsAsBackupForOtherSystems = True
                End If
            End If
        End With
    End Sub
End Class
