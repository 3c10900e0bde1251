' Shows an AkWarmLoadsList in a list box, with one editor beside it for the selected load; the
' editor class is picked from the runtime type of the load's ExistingLoad. Selection changes and
' deletions go through ShowSelectedLoad, which disposes the old editor before building and wiring
' a new one. The new editor passes status text up, sends delete requests back to DeleteLoad, and
' refreshes the list text when its inputs change. ScheduleList goes to each new editor and to the
' current one when it changes. AddLoad and DeleteLoad do nothing until LoadsList is set.
Imports AkWarmCalc

''' <summary>
''' A building's electrical loads (lighting, refrigeration, other hourly and cycling loads): a list
''' with Add and Delete, and the editor for the selected load (LightingLoadControl for lighting,
''' RefrigerationLoadControl for refrigeration, ElectricalHourlyLoadControl for other hourly loads,
''' ElectricalLoadControl for cycling loads).
''' </summary>
Public Class ElectricalLoadsControl
    Inherits UserControl

    Public Event UpdateStatusText(ByVal theText As String)

    Private ReadOnly ListBoxLoads As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False, .FormattingEnabled = True}
    Private ReadOnly ToolStripLoads As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
    Private ReadOnly ButtonAdd As New ToolStripDropDownButton("Add Load")
    Private WithEvents ButtonDelete As New ToolStripButton("Delete")
    Private ReadOnly PanelEditor As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    Private _Editor As ElectricalLoadControl
    Private _LoadsList As AkWarmLoadsList
    Private _ScheduleList As UsageSchedulesList

    Public Sub New()
        ' FixedPanel keeps the list at 200 pixels wide when the control is resized, so only the
        ' editor side grows.
        Dim split As New SplitContainer With {.Dock = DockStyle.Fill, .SplitterDistance = 200, .FixedPanel = FixedPanel.Panel1}
        ToolStripLoads.Items.AddRange(New ToolStripItem() {ButtonAdd, ButtonDelete})
        ' Each menu item creates a new load wrapping the given calc type; cycling loads use
        ' CycleLoad.
        ButtonAdd.DropDownItems.Add("Lighting", Nothing, Sub() AddLoad(GetType(LightingLoad)))
        ButtonAdd.DropDownItems.Add("Refrigeration", Nothing, Sub() AddLoad(GetType(RefrigerationLoad)))
        ButtonAdd.DropDownItems.Add("Other Hourly Load", Nothing, Sub() AddLoad(GetType(OtherHourlyLoad)))
        ButtonAdd.DropDownItems.Add("Cycling Load", Nothing, Sub() AddLoad(GetType(CycleLoad)))
        split.Panel1.Controls.Add(ListBoxLoads)
        split.Panel1.Controls.Add(ToolStripLoads)
        split.Panel2.Controls.Add(PanelEditor)
        Controls.Add(split)
        AddHandler ListBoxLoads.Format, AddressOf ListBoxLoads_Format
        AddHandler ListBoxLoads.SelectedIndexChanged, Sub() ShowSelectedLoad()
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property LoadsList As AkWarmLoadsList
        Get
            Return _LoadsList
        End Get
        Set(value As AkWarmLoadsList)
            _LoadsList = value
            ' Clearing DataSource first makes the list box rebind even when the same list instance
            ' is assigned again.
            ListBoxLoads.DataSource = Nothing
            ListBoxLoads.DataSource = value
            ' This covers the case where binding leaves the selection unchanged; an empty or
            ' Nothing list removes the editor.
            ShowSelectedLoad()
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property ScheduleList As UsageSchedulesList
        Get
            Return _ScheduleList
        End Get
        Set(value As UsageSchedulesList)
            _ScheduleList = value
            ' Only the open editor is updated here; editors built later get the list in
            ' ShowSelectedLoad.
            If _Editor IsNot Nothing Then _Editor.ScheduleList = value
        End Set
    End Property

    Private Sub ListBoxLoads_Format(sender As Object, e As ListControlConvertEventArgs)
        Dim load = TryCast(e.ListItem, AkWarmLoad)
        ' Leaving e.Value unset keeps the list box's default text for the item.
        If load Is Nothing OrElse load.ExistingLoad Is Nothing Then Return
        Dim name = load.ExistingLoad.UserDescription
        ' A lighting load with no description shows as "(LightingLoad)".
        e.Value = If(String.IsNullOrEmpty(name), "(" & load.ExistingLoad.GetType.Name & ")", name)
    End Sub

    Private Sub ShowSelectedLoad()
        Dim load = TryCast(ListBoxLoads.SelectedItem, AkWarmLoad)
        ' The editor is kept when the same load is selected again, so its unsaved state is not
        ' thrown away.
        If _Editor IsNot Nothing AndAlso _Editor.DataSource Is load Then Return
        If _Editor IsNot Nothing Then
            ' Left with errors, the old editor may have its load deleted, which shows the selection
            ' again from within here.
            Dim oldEditor = _Editor
            _Editor = Nothing
            PanelEditor.Controls.Remove(oldEditor)
            oldEditor.Dispose()
            ' If a re-entrant call already built an editor, this call stops so that two editors
            ' are not added.
            If _Editor IsNot Nothing Then Return
        End If
        If load Is Nothing Then Return
        ' The tests run in order and the first match wins; a load matching none of the three gets
        ' the generic ElectricalLoadControl.
        If TypeOf load.ExistingLoad Is LightingLoad Then
            _Editor = New LightingLoadControl(load)
        ElseIf TypeOf load.ExistingLoad Is RefrigerationLoad Then
            _Editor = New RefrigerationLoadControl(load)
        ElseIf TypeOf load.ExistingLoad Is HourlyLoad Then
            _Editor = New ElectricalHourlyLoadControl(load)
        Else
            _Editor = New ElectricalLoadControl(load)
        End If
        _Editor.Dock = DockStyle.Top
        _Editor.ScheduleList = _ScheduleList
        AddHandler _Editor.UpdateStatusText, Sub(t) RaiseEvent UpdateStatusText(t)
        AddHandler _Editor.PleaseDeleteLoad, AddressOf DeleteLoad
        ' Refreshing re-runs ListBoxLoads_Format, so an edited description shows in the list.
        AddHandler _Editor.LoadInputsChanged, Sub() ListBoxLoads.Refresh()
        PanelEditor.Controls.Add(_Editor)
    End Sub

    Private Sub AddLoad(loadType As Type)
        If _LoadsList Is Nothing Then Return
        Dim load As New AkWarmLoad(loadType)
        _LoadsList.Add(load)
        ' Selecting the new item changes the selected index, which opens its editor through
        ' ShowSelectedLoad.
        ListBoxLoads.SelectedItem = load
    End Sub

    Private Sub DeleteLoad(load As AkWarmLoad)
        If load Is Nothing OrElse _LoadsList Is Nothing Then Return
        ' Choosing Cancel leaves both the list and the editor untouched.
        If MsgBox("Do you want to delete this load?", MsgBoxStyle.OkCancel, "Delete Load") = MsgBoxResult.Ok Then
            _LoadsList.Remove(load)
            ' Removing the item can move the selection; this rebuilds the editor for whatever is
            ' now selected, or clears it when the list is empty.
            ShowSelectedLoad()
        End If
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' With nothing selected the cast gives Nothing, and DeleteLoad ignores that.
        DeleteLoad(TryCast(ListBoxLoads.SelectedItem, AkWarmLoad))
    End Sub
End Class
