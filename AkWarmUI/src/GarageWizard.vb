' Collects four radio-button choices about a garage (size, how many walls are exposed, stud
' framing and how much ceiling is exposed) and, on OK, turns them into four or five preset shell
' components appended to ShellComponents. The caller reads that list after the dialog returns OK.
' The area helpers map the chosen size, and where relevant the exposed wall count, to square-foot
' strings through fixed lookup tables; these strings become each component's Size.Expression.
' Cancel closes the form without touching the list.
Imports System.ComponentModel
Imports AkWarmCalc
Imports BoilerplateLib
Imports AkWarmCalc.DoorComponent

Friend Class GarageWizard
    Inherits System.Windows.Forms.Form

    Const defaultName As String = "Garage"
    ''' <summary>
    ''' Every component the wizard builds shares this temperature and the default name, so they show
    ''' up as one "Garage" group.
    ''' </summary>
    Const defaultTemp As ShellComponent.IndoorTemp = ShellComponent.IndoorTemp.Cool
    ''' <summary>
    ''' Starts as an empty list, but a caller may assign its own list first; the OK handler then
    ''' appends to that list rather than replacing it.
    ''' </summary>
    Private mShellComponents As New List(Of ShellComponent)
    Public Property ShellComponents As List(Of ShellComponent)
        Get
            Return mShellComponents
        End Get
        Set(Value As List(Of ShellComponent))
            mShellComponents = Value
        End Set
    End Property
    ''' <summary>
    ''' Looks up the full floor area for the size (1 to 4) and scales it by the exposed fraction;
    ''' Format "0" rounds to a whole number. For example, size 2 with half exposure gives 462 * 0.5
    ''' = 231, returned as "231". Any other size leaves the area at 0, giving "0".
    ''' </summary>
    Private Function CeilingArea(ByRef theSize As Short, ByRef ExpCeilingFrac As Single) As String

        Dim sqftTemp As Single
        Dim returnTemp As String

        Select Case theSize
            Case 1
                sqftTemp = 252
            Case 2
                sqftTemp = 462
            Case 3
                sqftTemp = 714
            Case 4
                sqftTemp = 924
        End Select

        returnTemp = Format(sqftTemp * ExpCeilingFrac, "0")
        CeilingArea = returnTemp

    End Function
    ''' <summary>
    ''' The slab center area is the floor area minus the perimeter strip, so for each size
    ''' CenterArea plus PerimArea equals the CeilingArea base. For example, with size 1: 204 + 48 =
    ''' 252 and 52 + 200 = 252.
    ''' </summary>
    Private Function CenterArea(ByRef theSize As Short, ByRef ExpWalls As Short) As String

        Dim sqftTemp(3) As Short

        Select Case theSize
            Case 1
                sqftTemp(0) = 204
                sqftTemp(1) = 136
                sqftTemp(2) = 104
                sqftTemp(3) = 52
            Case 2
                sqftTemp(0) = 374
                sqftTemp(1) = 306
                sqftTemp(2) = 234
                sqftTemp(3) = 182
            Case 3
                sqftTemp(0) = 578
                sqftTemp(1) = 510
                sqftTemp(2) = 390
                sqftTemp(3) = 338
            Case 4
                sqftTemp(0) = 748
                sqftTemp(1) = 680
                sqftTemp(2) = 520
                sqftTemp(3) = 468
        End Select

        ' ExpWalls must be 1 to 4, because it becomes the array index 0 to 3. More exposed walls
        ' means a larger perimeter strip and a smaller center. Size 1 with 4 exposed walls reads
        ' index 3 and gives 52.
        Return sqftTemp(ExpWalls - 1).ToString

    End Function
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' All four option groups are checked before anything is created, so a missing choice shows a
    ''' message and exits with the list unchanged and the form still open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        'read garage options
        Dim theSize As Short
        If optSize1.Checked Then
            theSize = 1
        ElseIf optSize2.Checked Then
            theSize = 2
        ElseIf optSize3.Checked Then
            theSize = 3
        ElseIf optSize4.Checked Then
            theSize = 4
        Else
            MsgBox("No size checked")
            Exit Sub
        End If

        Dim ExpWalls As Short
        ' The attached-wall option N maps to 4 - N exposed walls. A fully detached garage
        ' (optAttached0) therefore uses the last column of each area table.
        If optAttached0.Checked Then
            ExpWalls = 4
        ElseIf optAttached1.Checked Then
            ExpWalls = 3
        ElseIf optAttached2.Checked Then
            ExpWalls = 2
        ElseIf optAttached3.Checked Then
            ExpWalls = 1
        Else
            MsgBox("No wall attachement option checked")
            Exit Sub
        End If

        Dim WallConst As Short
        If optWall2x4.Checked Then
            WallConst = 0
        ElseIf optWall2x6.Checked Then
            WallConst = 1
        Else
            MsgBox("No wall construction choice checked")
            Exit Sub
        End If

        ' A fraction of 0 does not produce a zero-area ceiling. It suppresses the ceiling
        ' component altogether (see below).
        Dim ceilingExposureFrac As Single
        If optExposedAll.Checked = True Then
            ceilingExposureFrac = 1
        ElseIf optExposedHalf.Checked = True Then
            ceilingExposureFrac = 0.5
        ElseIf optExposedNone.Checked = True Then
            ceilingExposureFrac = 0
        Else
            MsgBox("No ceiling exposure option checked")
            Exit Sub
        End If

        Me.UseWaitCursor = True

        'create the 4 components always present in a garage
        Dim grgPerim As New Sh_BelowFloorPerim
        With grgPerim
            .IDname = defaultName
            .Temp = defaultTemp

            .Size.Expression = PerimArea(theSize, ExpWalls)
            .DistanceBelow = 0
            .EdgeInsul = False

            With .Insul_0to2
                ' InsulID -9 is always paired with zero thickness here. The same pattern marks
                ' each empty insulation layer on the floor, wall and ceiling components.
                .InsulID = -9
                .Thickness = 0
            End With

            With .Insul_2to4
                .InsulID = -9
                .Thickness = 0
            End With

            .InsulQuality = EnergyUtil.InsulationQuality.OK

        End With 'grgperim
        Me.ShellComponents.Add(grgPerim)

        Dim grgCenter As New Sh_BelowFloorCenter
        With grgCenter
            .IDname = defaultName
            .Temp = defaultTemp
            .Size.Expression = CenterArea(theSize, ExpWalls)
            .DistanceBelow = 0
            With .Insul
                .InsulID = -9
                .Thickness = 0
            End With
            .InsulQuality = EnergyUtil.InsulationQuality.OK
        End With
        Me.ShellComponents.Add(grgCenter)

        Dim GrgWall As New Sh_AboveWall
        Dim GrgDoor As Sh_GarageDoor
        With GrgWall
            .IDname = defaultName
            .Temp = defaultTemp
            .Size.Expression = WallArea(theSize, ExpWalls)

            .WallType = Sh_AboveWall.AboveWallType.Single_Stud
            .HasHeaderInsul = False
            .SidingConfig = Sh_AboveWall.SidingConfiguration.Siding_and_Sheathing

            With .InsulSheathing
                .InsulID = -9
                .Thickness = 0
            End With

            ' The FrameType and insulation values in each branch must stay in step with the wall
            ' description in the summary message further down. The summary calls the first branch
            ' a 2x4 wall with R-11 and the second a 2x6 wall with R-19.
            With .MainWall
                .Spacing = 16
                If WallConst = 0 Then
                    .FrameType = 3
                    With .Insulation
                        .InsulID = 2
                        .Thickness = 3.5
                    End With
                Else
                    .FrameType = 4
                    With .Insulation
                        .InsulID = 5
                        .Thickness = 5.5
                    End With
                End If
            End With

            .InsulQuality = EnergyUtil.InsulationQuality.OK

        End With 'grgWall
        Me.ShellComponents.Add(GrgWall)

        'Add uninsulated garage door
        GrgDoor = New Sh_GarageDoor
        With GrgDoor
            .IDname = defaultName
            .Temp = defaultTemp
            ' The door area depends only on size, not on how many walls are exposed. The wall area
            ' is passed the exposed-wall count separately.
            .Size.Expression = DoorArea(theSize)
            .InsulBlanket = False
            .InsulQuality = EnergyUtil.InsulationQuality.OK
            .Leakage = ShellComponent.LeakageAmount.Average
            .DoorID = 32

        End With 'grgDoor
        Me.ShellComponents.Add(GrgDoor)

        'create the garage ceiling (only if a ceiling exposure is selected)
        If ceilingExposureFrac <> 0 Then
            Dim GrgCeiling As New Sh_CeilingAttic
            With GrgCeiling
                .IDname = defaultName
                .Temp = defaultTemp
                .Size.Expression = CeilingArea(theSize, ceilingExposureFrac)

                .FrameType = ShellComponent.FramingType.Standard
                .FrameSpacing = 24
                With .InsulSheathing
                    .InsulID = -9
                    .Thickness = 0
                End With

                ' The summary message describes this inside layer as R-19. Changing the ID or
                ' thickness here means updating that text as well.
                With .InsideInsul
                    .InsulID = 5
                    .Thickness = 6
                End With

                With .OutsideInsul
                    .InsulID = -9
                    .Thickness = 0
                End With

            End With 'grgCeiling
            Me.ShellComponents.Add(GrgCeiling)
        End If

        'return to the interface
        Me.UseWaitCursor = False

        Dim msgTemp As String
        ' This text is built by hand rather than read back from the created components. Every item
        ' number and description must be kept in line with the settings above.
        msgTemp = "The Garage Wizard created the following components:" + vbCrLf + vbCrLf
        msgTemp += "1) Uninsulated Slab Floor, Perimeter Section" + vbCrLf
        msgTemp += "2) Uninsulated Slab Floor, Center Section" + vbCrLf
        If WallConst = 0 Then
            msgTemp += "3) 2x4 Above-Grade Wall with R-11 insulation" + vbCrLf
        Else
            msgTemp += "3) 2x6 Above-Grade Wall with R-19 insulation" + vbCrLf
        End If
        msgTemp += "4) Uninsulated Wood Panel Garage Door" + vbCrLf
        If ceilingExposureFrac <> 0 Then
            msgTemp += "5) R-19 Ceiling with Attic, 24"" OC framing" + vbCrLf
        End If
        msgTemp += vbCrLf + "Please review each component to ensure that the choices "
        msgTemp += "made by the Garage Wizard are correct."
        MsgBox(msgTemp, MsgBoxStyle.Information, "Garage Wizard Finished")

        ' DialogResult is set only after all components have been added. A caller that checks for
        ' OK can therefore rely on ShellComponents being complete.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub cmdOK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Enter
    End Sub
    ''' <summary>
    ''' Returns fixed door areas per size as strings. Any size outside 1 to 4 gives "0" rather than
    ''' failing.
    ''' </summary>
    Private Function DoorArea(ByRef theSize As Short) As String

        Dim returnTemp As String

        Select Case theSize
            Case 1
                returnTemp = "63"
            Case 2
                returnTemp = "112"
            Case 3
                returnTemp = "175"
            Case 4
                returnTemp = "224"
            Case Else
                returnTemp = "0"
        End Select

        returnTemp = returnTemp

        Return returnTemp

    End Function
    ''' <summary>
    ''' Perimeter slab area, indexed by ExpWalls - 1 like CenterArea. For size 3, the values rise
    ''' from 136 (one exposed wall) to 376 (four exposed walls).
    ''' </summary>
    Private Function PerimArea(ByRef theSize As Short, ByRef ExpWalls As Short) As String

        Dim sqftTemp(3) As Short

        Select Case theSize
            Case 1
                sqftTemp(0) = 48
                sqftTemp(1) = 116
                sqftTemp(2) = 148
                sqftTemp(3) = 200
            Case 2
                sqftTemp(0) = 88
                sqftTemp(1) = 156
                sqftTemp(2) = 228
                sqftTemp(3) = 280
            Case 3
                sqftTemp(0) = 136
                sqftTemp(1) = 204
                sqftTemp(2) = 324
                sqftTemp(3) = 376
            Case 4
                sqftTemp(0) = 176
                sqftTemp(1) = 244
                sqftTemp(2) = 404
                sqftTemp(3) = 456
        End Select

        Return sqftTemp(ExpWalls - 1).ToString

    End Function
    ''' <summary>
    ''' Exposed wall area, indexed by ExpWalls - 1. For size 1, one exposed wall gives 102 and four
    ''' give 561. Sizes outside 1 to 4 leave every entry at 0.
    ''' </summary>
    Private Function WallArea(ByRef theSize As Short, ByRef ExpWalls As Short) As String

        Dim sqftTemp(3) As Short

        Select Case theSize
            Case 1
                sqftTemp(0) = 102
                sqftTemp(1) = 281
                sqftTemp(2) = 383
                sqftTemp(3) = 561
            Case 2
                sqftTemp(0) = 187
                sqftTemp(1) = 366
                sqftTemp(2) = 553
                sqftTemp(3) = 731
            Case 3
                sqftTemp(0) = 289
                sqftTemp(1) = 468
                sqftTemp(2) = 757
                sqftTemp(3) = 935
            Case 4
                sqftTemp(0) = 374
                sqftTemp(1) = 553
                sqftTemp(2) = 927
                sqftTemp(3) = 1105
        End Select

        Return sqftTemp(ExpWalls - 1).ToString

    End Function

    ''' <summary>
    ''' Setting Cancel stops Windows Forms from switching to its context-help cursor after the
    ''' title-bar help button opens the garage-wizard topic.
    ''' </summary>
    Private Sub GarageWizard_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ShowAkWarmHelp("garage-wizard")
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Handles F1, opening the same help topic as the title-bar help button.
    ''' </summary>
    Private Sub GarageWizard_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ShowAkWarmHelp("garage-wizard")
    End Sub

End Class
