Imports AkWarmCalc

''' <summary>
''' A building's cooking, clothes drying and other (generic) loads, each with its existing
''' equipment and, when it differs, its retrofit. Cooking and drying use AnyFuelLoadListControl;
''' the other loads are listed with a GenericLoadControl for the selected load.
''' </summary>
Public Class OtherCommercialLoadsControl
    Inherits UserControl

    ''' <summary>
    ''' Raised for the status texts of every child editor, so an owner needs to handle only this one
    ''' event.
    ''' </summary>
    Public Event UpdateStatusText(ByVal theText As String)

    Private ReadOnly TabControlLoads As New TabControl With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Cooking and drying use the same editor class and differ only in the load type passed to
    ''' their lists.
    ''' </summary>
    Private ReadOnly CookingEditor As New AnyFuelPrePostEditor(AnyFuelLoadListControl.AnyFuelLoadTypes.Cooking)
    Private ReadOnly DryingEditor As New AnyFuelPrePostEditor(AnyFuelLoadListControl.AnyFuelLoadTypes.Dryer)
    Private ReadOnly TabPageOther As New TabPage("Other Loads")
    Private ReadOnly ListBoxGenericLoads As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False, .DisplayMember = "Description"}
    Private WithEvents ButtonAddGeneric As New ToolStripButton("Add Load")
    Private WithEvents ButtonDeleteGeneric As New ToolStripButton("Delete")
    Private ReadOnly CheckBoxGenericSame As New CheckBox With {.Text = "Retrofit is the same as existing", .Dock = DockStyle.Top}
    Private ReadOnly TabControlGeneric As New TabControl With {.Dock = DockStyle.Fill}
    Private ReadOnly GenericExisting As New GenericLoadControl With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' The retrofit editor is flagged as the retrofit load, and the existing editor keeps the
    ''' default.
    ''' </summary>
    Private ReadOnly GenericRetrofit As New GenericLoadControl With {.Dock = DockStyle.Fill, .IsRetrofitLoad = True}
    Private _BldgInputs As BuildingInputs
    Private _ScheduleList As UsageSchedulesList

    Public Sub New()
        Dim cooking As New TabPage("Cooking")
        cooking.Controls.Add(CookingEditor)
        Dim drying As New TabPage("Clothes Drying")
        drying.Controls.Add(DryingEditor)
        ' Panel1 is fixed, so the list of other loads keeps its 200-pixel width when the control
        ' is resized.
        Dim split As New SplitContainer With {.Dock = DockStyle.Fill, .SplitterDistance = 200, .FixedPanel = FixedPanel.Panel1}
        Dim tools As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
        tools.Items.AddRange(New ToolStripItem() {ButtonAddGeneric, ButtonDeleteGeneric})
        split.Panel1.Controls.Add(ListBoxGenericLoads)
        ' The tool strip is added after the Fill-docked list, so it takes the top edge above the
        ' list.
        split.Panel1.Controls.Add(tools)
        Dim existingPage As New TabPage("Existing")
        existingPage.Controls.Add(GenericExisting)
        Dim retrofitPage As New TabPage("Retrofit")
        retrofitPage.Controls.Add(GenericRetrofit)
        TabControlGeneric.TabPages.AddRange({existingPage, retrofitPage})
        split.Panel2.Controls.Add(TabControlGeneric)
        ' The check box is added after the Fill-docked tabs, so it docks at the top above them.
        split.Panel2.Controls.Add(CheckBoxGenericSame)
        TabPageOther.Controls.Add(split)
        TabControlLoads.TabPages.AddRange({cooking, drying, TabPageOther})
        Controls.Add(TabControlLoads)
        ' Forwards status text from all four any-fuel lists, the existing and retrofit lists of
        ' both cooking and drying. The array holds Objects, so each item is cast before its event
        ' can be hooked.
        For Each c As Object In {CookingEditor.ExistingList, CookingEditor.RetrofitList, DryingEditor.ExistingList, DryingEditor.RetrofitList}
            AddHandler CType(c, AnyFuelLoadListControl).UpdateStatusText, Sub(t) RaiseEvent UpdateStatusText(t)
        Next
        AddHandler GenericExisting.UpdateStatusText, Sub(t) RaiseEvent UpdateStatusText(t)
        AddHandler GenericRetrofit.UpdateStatusText, Sub(t) RaiseEvent UpdateStatusText(t)
        AddHandler ListBoxGenericLoads.SelectedIndexChanged, Sub() ShowSelectedGenericLoad()
        ' Click is used rather than CheckedChanged because setting Checked in code raises no
        ' Click. Only a user's click writes the flag back to the load.
        AddHandler CheckBoxGenericSame.Click, AddressOf CheckBoxGenericSame_Click
    End Sub

    ''' <summary>The building whose cooking, drying and other loads are edited.</summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property BldgInputs As BuildingInputs
        Get
            Return _BldgInputs
        End Get
        Set(value As BuildingInputs)
            _BldgInputs = value
            ' Assigning Nothing only clears the stored building; the editors keep showing the
            ' previous building's data.
            If value Is Nothing Then Return
            ' The schedule list is passed on before the loads, so the editors have the building's
            ' schedules when their data arrives.
            ScheduleList = value.UsageSchedules
            CookingEditor.DataSource = value.CookingPrePost
            DryingEditor.DataSource = value.ClothesDryingPrePost
            ' Clearing the data source first forces a rebind even when the same list is assigned,
            ' and the display member is then set again.
            ListBoxGenericLoads.DataSource = Nothing
            ListBoxGenericLoads.DataSource = value.OtherGenericLoads
            ListBoxGenericLoads.DisplayMember = "Description"
            ShowSelectedGenericLoad()
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property ScheduleList As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(value As UsageSchedulesList)
            _ScheduleList = value
            ' Every editor uses the same schedule list; each any-fuel editor passes it on to both
            ' its existing and retrofit lists.
            CookingEditor.ScheduleList = value
            DryingEditor.ScheduleList = value
            GenericExisting.ScheduleList = value
            GenericRetrofit.ScheduleList = value
        End Set
    End Property

    ''' <summary>Shows the Other Loads tab with the given load selected.</summary>
    Public Sub SelectLoad(ByVal theLoad As GenericLoadPrePost)
        TabControlLoads.SelectedTab = TabPageOther
        ' ShowSelectedGenericLoad is called directly after the selection, because choosing the
        ' item that is already selected raises no SelectedIndexChanged.
        ListBoxGenericLoads.SelectedItem = theLoad
        ShowSelectedGenericLoad()
    End Sub

    Private Sub ShowSelectedGenericLoad()
        Dim load = TryCast(ListBoxGenericLoads.SelectedItem, GenericLoadPrePost)
        ' With no load selected, the inputs are disabled but keep showing the last load's data.
        TabControlGeneric.Enabled = load IsNot Nothing
        CheckBoxGenericSame.Enabled = load IsNot Nothing
        If load Is Nothing Then Return
        ' Setting Checked here raises no Click, so showing a load never changes its flag.
        CheckBoxGenericSame.Checked = load.ExistingAndProposedSame
        GenericExisting.DataSource = load.ExistingSystem
        ' When the retrofit is the same as existing, both tabs show the existing system. Only the
        ' existing tab can then edit it, because the retrofit editor is disabled.
        GenericRetrofit.DataSource = If(load.ExistingAndProposedSame, load.ExistingSystem, load.ProposedSystem)
        GenericRetrofit.Enabled = Not load.ExistingAndProposedSame
    End Sub

    Private Sub CheckBoxGenericSame_Click(sender As Object, e As EventArgs)
        Dim load = TryCast(ListBoxGenericLoads.SelectedItem, GenericLoadPrePost)
        If load Is Nothing Then Return
        ' By the time Click runs, the check box has already toggled, so Checked holds the state
        ' the user just chose.
        load.ExistingAndProposedSame = CheckBoxGenericSame.Checked
        ' Showing the load again points the retrofit tab at the existing or proposed system to
        ' match the new flag.
        ShowSelectedGenericLoad()
    End Sub

    Private Sub ButtonAddGeneric_Click(sender As Object, e As EventArgs) Handles ButtonAddGeneric.Click
        If _BldgInputs Is Nothing Then Return
        Dim load As New GenericLoadPrePost With {.Description = "New Load"}
        _BldgInputs.OtherGenericLoads.Add(load)
        ' Shows the Other Loads tab with the new load selected, so it opens in the editors at
        ' once.
        SelectLoad(load)
    End Sub

    Private Sub ButtonDeleteGeneric_Click(sender As Object, e As EventArgs) Handles ButtonDeleteGeneric.Click
        Dim load = TryCast(ListBoxGenericLoads.SelectedItem, GenericLoadPrePost)
        If load Is Nothing OrElse _BldgInputs Is Nothing Then Return
        If MsgBox("Do you want to delete " & load.Description & "?", MsgBoxStyle.OkCancel, "Delete Load") = MsgBoxResult.Ok Then
            _BldgInputs.OtherGenericLoads.Remove(load)
            ' The editors then follow the load now selected, or are disabled when no loads remain.
            ShowSelectedGenericLoad()
        End If
    End Sub

    ''' <summary>Existing and retrofit lists of one kind of any-fuel load.</summary>
    Private Class AnyFuelPrePostEditor
        Inherits Panel

        ''' <summary>
        ''' These lists are public so that the owning control can forward their status text.
        ''' </summary>
        Public ReadOnly ExistingList As New AnyFuelLoadListControl With {.Dock = DockStyle.Fill}
        Public ReadOnly RetrofitList As New AnyFuelLoadListControl With {.Dock = DockStyle.Fill}
        Private ReadOnly CheckBoxSame As New CheckBox With {.Text = "Retrofit is the same as existing", .Dock = DockStyle.Top}
        Private _DataSource As AnyFuelLoadPrePost

        ''' <summary>
        ''' Both lists are given the same load type, so existing and retrofit equipment are entered
        ''' alike.
        ''' </summary>
        Public Sub New(loadType As AnyFuelLoadListControl.AnyFuelLoadTypes)
            Dock = DockStyle.Fill
            ExistingList.LoadType = loadType
            RetrofitList.LoadType = loadType
            Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
            Dim existingPage As New TabPage("Existing")
            existingPage.Controls.Add(ExistingList)
            Dim retrofitPage As New TabPage("Retrofit")
            retrofitPage.Controls.Add(RetrofitList)
            tabs.TabPages.AddRange({existingPage, retrofitPage})
            Controls.Add(tabs)
            Controls.Add(CheckBoxSame)
            AddHandler CheckBoxSame.Click, Sub()
                                               ' Before a data source is set, clicking the check
                                               ' box changes nothing.
                                               If _DataSource Is Nothing Then Return
                                               _DataSource.ExistingAndProposedSame = CheckBoxSame.Checked
                                               ShowRetrofit()
                                           End Sub
        End Sub

        Public WriteOnly Property ScheduleList As UsageSchedulesList
            Set(value As UsageSchedulesList)
                ExistingList.ScheduleList = value
                RetrofitList.ScheduleList = value
            End Set
        End Property

        Public WriteOnly Property DataSource As AnyFuelLoadPrePost
            Set(value As AnyFuelLoadPrePost)
                _DataSource = value
                ' _DataSource is stored before ShowRetrofit runs, because ShowRetrofit reads the
                ' flag and systems from it.
                ExistingList.LoadList = value.ExistingSystem
                CheckBoxSame.Checked = value.ExistingAndProposedSame
                ShowRetrofit()
            End Set
        End Property

        Private Sub ShowRetrofit()
            ' When the flag is set, the retrofit list shows the existing system and is disabled,
            ' so the retrofit can't be edited apart from the existing equipment.
            RetrofitList.LoadList = If(_DataSource.ExistingAndProposedSame, _DataSource.ExistingSystem, _DataSource.ProposedSystem)
            RetrofitList.Enabled = Not _DataSource.ExistingAndProposedSame
        End Sub
    End Class
End Class
