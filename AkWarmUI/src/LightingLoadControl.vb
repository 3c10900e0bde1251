' A WinForms control for editing one lighting load, built on the shared electrical hourly load
' control. It binds each lighting input to a property of the load, then fills the fixture tree
' once from the energy library. Picking a lighting type writes that value and rebuilds the lamp
' tree, filtered by the type. Picking a lamp writes the lamp and turns on manual equipment and
' watts entry only for the "Other" lamp. The same lamp handler also shows or hides the ballast
' inputs and limits their choices.
Imports AkWarmCalc
Imports AkWarmEnergyLibraryEntities

Public Class LightingLoadControl
    Inherits ElectricalHourlyLoadControl

    ''' <summary>
    ''' The base class gets the data source before InitializeComponent runs, and
    ''' SetUpLightingLoadControls must come after InitializeComponent because it uses the controls
    ''' that the designer creates.
    ''' </summary>
    Public Sub New(ByVal theDataSource As AkWarmCalc.AkWarmLoad)
        MyBase.New(theDataSource)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetUpLightingLoadControls()

    End Sub

    'AkWarmLoads found in the project when it opens do not yet exist as objects.
    'after they are cast to load objects, they become the datasource,
    'then we can use them to set up our controls
    Private Sub SetUpLightingLoadControls()

        'End use loads of lighting category do not have equipment input,
        'since the equipment type is determined by lighting type, ballast and lamp selection
        Me.TextBoxEquipmentType.Enabled = False
        ' These two stay disabled until the lamp handler finds the "Other" lamp (LampType -9) and
        ' turns them on.
        Me.NumericTextBoxWatts.Enabled = False

        ' Only the three ballast combo boxes fill the fourth and fifth arguments, with "Enum" and
        ' a nested enum name in the .NET "Outer+Inner" form, such as LightingLoad+BallastTypes.
        Me.SetControlProperties(Me.ComboBoxLightingType, "General Lighting Type", "LightingType", "", "", "comm-lighting-power-consumption")
        Me.SetControlProperties(Me.DropDownTreeControlFixture, "Type of Lighting Fixture", "FixtureType", "", "", "comm-lighting-power-consumption")
        Me.SetControlProperties(Me.DropDownTreeControlLamp, "Type of Lamp", "LampType", "", "", "comm-lighting-power-consumption")
        Me.SetControlProperties(Me.NumericTextBoxLampsPerFixture, "# of Lamps per Fixture", "LampsPerFixture", "", "", "comm-lighting-power-consumption")
        Me.SetControlProperties(Me.ComboBoxBallastType, "Type of Ballast", "BallastType", "Enum", "LightingLoad+BallastTypes", "comm-lighting-power-consumption")
        Me.SetControlProperties(Me.ComboBoxBallastOutputLevel, "Output level of the Ballast", "BallastOutput", "Enum", "LightingLoad+BallastOutputLevel", "comm-lighting-power-consumption")
        Me.SetControlProperties(Me.ComboBoxBallastStartMethod, "Start Method of the Ballast", "StartMethod", "Enum", "LightingLoad+BallastStartMethods", "comm-lighting-power-consumption")
        Me.SetControlProperties(Me.NumericTextBoxBallastsPerFixture, "# of Ballasts per Fixture", "BallastsPerFixture", "", "", "comm-lighting-power-consumption")

        ' The lamp tree can't be built until this combo has a selected value, because
        ' BuildLampTypeSelectorTree filters by it.
        Call UI_Helpers.ListControl_SetEnumDatasource(Me.ComboBoxLightingType, GetType(LightingLoad.LightingTypes), "", Nothing, True, Nothing, Nothing)

        ' The fixture tree doesn't depend on any other selection, so it is built once here, while
        ' the lamp tree is rebuilt on each change of lighting type.
        BuildFixtureTypeSelectorTree()

        'begin set up controls custom control

        Me.SetControlProperties(Me.LightingControlControlManualSwitching, "Manual Switching Control Inputs", "ManualSwitchingSavings", "", "", "lighting-controls")
        Me.SetControlProperties(Me.LightingControlControlOccupancySensor, "Occupancy Sensor Control Inputs", "OccupancySensorSavings", "", "", "lighting-controls")
        Me.SetControlProperties(Me.LightingControlControlDaylightSensor, "Daylight Sensor Control Inputs", "DaylightSensorSavings", "", "", "lighting-controls")
        Me.SetControlProperties(Me.LightingControlControlManualDimmer, "Manual Dimmer Control Inputs", "ManualDimmerSavings", "", "", "lighting-controls")
        Me.SetControlProperties(Me.LightingControlControlMultiLevelSwitch, "Multi-Level Switch Control Inputs", "MultiLevelSwitchSavings", "", "", "lighting-controls")
        Me.SetControlProperties(Me.LightingControlControlClockScheduler, "Clock Scheduler Control Inputs", "ClockSchedulerSavings", "", "", "lighting-controls")
        Me.SetControlProperties(Me.LightingControlControlPhotoswitch, "Photoswitch Control Inputs", "PhotoswitchSavings", "", "", "lighting-controls")
        'End of controls custom control
    End Sub

    Private Sub LightingLoadControl_ElectricalLoadDataSourceChanged() Handles Me.ElectricalLoadDataSourceChanged

    End Sub

    Private Sub ComboBoxLightingType_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxLightingType.SelectedValueChanged

        ' The lamp tree filter calls ToString on SelectedValue, so with no binding or no selection
        ' the lamp picker is disabled and no rebuild is tried.
        If Me.ComboBoxLightingType.DataBindings.Count = 0 OrElse Me.ComboBoxLightingType.SelectedValue Is Nothing Then
            DropDownTreeControlLamp.Enabled = False
            Exit Sub
        End If

        ' write value so that save button will be enabled
        Try
            ' Any error from the write is swallowed so that the lamp tree is still rebuilt and
            ' enabled.
            Me.ComboBoxLightingType.DataBindings(0).WriteValue() 'the first DataBinding
        Catch ex As Exception
            'ignore error
        End Try

        Call BuildLampTypeSelectorTree()
        DropDownTreeControlLamp.Enabled = True

    End Sub

    Private Sub BuildFixtureTypeSelectorTree()
        Dim fixtureCategory As String = ""
        Dim fixtureCategoryNode As TreeNode = Nothing
        Dim fixtureNode As TreeNode = Nothing
        Dim fixtureCollection As Object = EnergyUtil.EnergyLibrary().GetEnergyLibraryObjectAllByName("LightFixture", AkWarmEnergyLibrary.LibraryEnumerations.IncludeTestObjectsOption.ExcludeTestObjects)

        ' Sorting by FixtureCategory makes each category's items contiguous, and the grouping loop
        ' below depends on that, since it opens a new category node only when the category text
        ' changes.
        EnergyUtil.EnergyLibrary().SortAndFilterList(fixtureCollection, "", "FixtureCategory, Order")

        With Me.DropDownTreeControlFixture.TreeViewSelector
            .BeginUpdate()
            .Nodes.Clear()

            Dim aFixture As LightFixture
            For Each aFixture In fixtureCollection
                ' When the category changes, the finished category node is added to the tree. For
                ' example, with categories A, A, All, B: both A items go under node A. At "All",
                ' node A is added and the All items go to the root. At B, nothing is pending, so a
                ' new node B is started and then added after the loop.
                If aFixture.FixtureCategory <> fixtureCategory Then
                    If Not fixtureCategoryNode Is Nothing Then .Nodes.Add(fixtureCategoryNode)
                    fixtureCategory = aFixture.FixtureCategory
                    If fixtureCategory <> "All" Then
                        fixtureCategoryNode = New Windows.Forms.TreeNode(aFixture.FixtureCategory)
                    Else
                        fixtureCategoryNode = Nothing
                    End If
                End If
                fixtureNode = New Windows.Forms.TreeNode
                fixtureNode.Text = aFixture.Name
                fixtureNode.ToolTipText = aFixture.Name
                ' The node shows the library name, while its Tag carries the library ID.
                fixtureNode.Tag = aFixture.ID
                If Not fixtureCategoryNode Is Nothing Then
                    fixtureCategoryNode.Nodes.Add(fixtureNode)
                Else
                    .Nodes.Add(fixtureNode)
                End If
            Next
            ' The last category node is still pending when the loop ends, so it is added here.
            If Not fixtureCategoryNode Is Nothing Then .Nodes.Add(fixtureCategoryNode)
            .EndUpdate()
        End With


    End Sub

    Private Sub BuildLampTypeSelectorTree()
        Dim lampCategory As String = ""
        Dim lampCategoryNode As TreeNode = Nothing
        Dim lampNode As TreeNode = Nothing
        Dim lampCollection As Object = EnergyUtil.EnergyLibrary().GetEnergyLibraryObjectAllByName("Lamp", AkWarmEnergyLibrary.LibraryEnumerations.IncludeTestObjectsOption.ExcludeTestObjects)


        ' The doubled quotes in the literal produce one quote each, so a selected value that
        ' prints as X gives the filter LightingType = "X".
        EnergyUtil.EnergyLibrary().SortAndFilterList(lampCollection, "LightingType = """ & Me.ComboBoxLightingType.SelectedValue.ToString & """", "LampCategory, Order")

        With Me.DropDownTreeControlLamp.TreeViewSelector
            .BeginUpdate()
            .Nodes.Clear()

            Dim aLamp As Lamp
            For Each aLamp In lampCollection
                If aLamp.LampCategory <> lampCategory Then
                    If Not lampCategoryNode Is Nothing Then .Nodes.Add(lampCategoryNode)
                    lampCategory = aLamp.LampCategory
                    If lampCategory <> "All" Then
                        lampCategoryNode = New Windows.Forms.TreeNode(aLamp.LampCategory)
                    Else
                        lampCategoryNode = Nothing
                    End If
                End If
                lampNode = New Windows.Forms.TreeNode
                lampNode.Text = aLamp.Name
                lampNode.ToolTipText = aLamp.Name
                lampNode.Tag = aLamp.ID
                If Not lampCategoryNode Is Nothing Then
                    lampCategoryNode.Nodes.Add(lampNode)
                Else
                    .Nodes.Add(lampNode)
                End If
            Next
            If Not lampCategoryNode Is Nothing Then .Nodes.Add(lampCategoryNode)
            ' "Other" is always appended at the root after the filtered lamps, even when no lamp
            ' matches. Its tag -9 is the value that DropDownTreeControlLamp_Value_Changed checks
            ' to allow manual entry.
            lampNode = New Windows.Forms.TreeNode
            lampNode.Text = "Other"
            lampNode.ToolTipText = "Manually enter power consumption values."
            lampNode.Tag = CShort(-9)
            .Nodes.Add(lampNode)

            .EndUpdate()
        End With
    End Sub

    Private Sub DropDownTreeControlLamp_Value_Changed() Handles DropDownTreeControlLamp.Value_Changed

        ' No work is done until the lamp picker is bound and holds a value.
        If Me.DropDownTreeControlLamp.DataBindings.Count = 0 OrElse Me.DropDownTreeControlLamp.Value = Nothing Then
            Exit Sub

        End If


        ' The current item of the binding source must be a LightingLoad, or DirectCast throws.
        Dim light As LightingLoad = DirectCast(Me.BindingToElectricalLoad.Current, LightingLoad)

        Try
            ' The value is written only when it differs from the stored lamp type, so the checks
            ' below read the lamp the user just picked. A failed write is reported and not
            ' rethrown.
            If Me.DropDownTreeControlLamp.Value <> light.LampType Then
                Me.DropDownTreeControlLamp.DataBindings(0).WriteValue() 'the first DataBinding
            End If
        Catch ex As Exception
            MsgBox("Failed to store lamp type")
        End Try


        With light
            ' -9 is the tag of the "Other" node, so only that choice enables the equipment and
            ' watts inputs.
            If .LampType = -9 Then
                Me.TextBoxEquipmentType.Enabled = True
                Me.NumericTextBoxWatts.Enabled = True
            Else

                TextBoxEquipmentType.Enabled = False
                Me.NumericTextBoxWatts.Enabled = False

            End If
            ' When there is no lamp info, or the lamp is self-ballasted, the ballast group is
            ' hidden and all four ballast fields on the load are set to zero.
            If .LampInfo Is Nothing Then
                Me.GroupBoxBallast.Visible = False
                .BallastType = 0
                .BallastOutput = 0
                .StartMethod = 0
                .BallastsPerFixture = 0

            ElseIf .LampInfo.SelfBallasted Then

                Me.GroupBoxBallast.Visible = False

                .BallastType = 0
                .BallastOutput = 0
                .StartMethod = 0
                .BallastsPerFixture = 0
            Else
                Me.GroupBoxBallast.Visible = True

                ' Each ballast combo is refilled with only the enum values that the load reports
                ' as valid for the current lamp, so the choices change with each new lamp.
                Call UI_Helpers.ListControl_SetEnumDatasource(Me.ComboBoxBallastType, GetType(LightingLoad.BallastTypes), "", Nothing, False, .ValidBallastTypes(), Nothing)
                Call UI_Helpers.ListControl_SetEnumDatasource(Me.ComboBoxBallastOutputLevel, GetType(LightingLoad.BallastOutputLevel), "", Nothing, False, .ValidBallastOutputLevels(), Nothing)
                Call UI_Helpers.ListControl_SetEnumDatasource(Me.ComboBoxBallastStartMethod, GetType(LightingLoad.BallastStartMethods), "", Nothing, False, .ValidStartTypes(), Nothing)

            End If
        End With

    End Sub

    Private Sub LightingLoadControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        ' On each layout, every input is sized with its label, using the same error provider. The
        ' Boolean differs for the two per-fixture count boxes.
        UI_Helpers.AutoSizeControl(Me.ComboBoxLightingType, Me.LabelLightingType, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.DropDownTreeControlFixture, Me.LabelFixtureType, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.DropDownTreeControlLamp, Me.LabelLampType, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxLampsPerFixture, Me.LabelLampsPerFixture, False, ErrorProviderElectricalLoad)


        'ballast group box
        UI_Helpers.AutoSizeControl(Me.ComboBoxBallastType, Me.LabelBallastType, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.ComboBoxBallastOutputLevel, Me.LabelBallastOutputLevel, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.ComboBoxBallastStartMethod, Me.LabelBallastStartMethod, True, ErrorProviderElectricalLoad)
        UI_Helpers.AutoSizeControl(Me.NumericTextBoxBallastsPerFixture, Me.LabelBallastsPerFixture, False, ErrorProviderElectricalLoad)

    End Sub


End Class
