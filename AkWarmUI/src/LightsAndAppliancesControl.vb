Imports AkWarmCalc
Imports AkWarmEnergyLibraryEntities

''' <summary>
''' The itemized lights and appliances of a home: a list of the loads with Add (by library
''' category) and Delete, and a LightOrApplianceControl editing the selected load. The IncludeBasic
''' and UseBasic flags say which of the home's basic inputs stand beside the itemized list.
''' </summary>
Public Class LightsAndAppliancesControl
    Inherits BaseUserControl

    Public Property IncludeBasicRange As Boolean
    Public Property IncludeBasicOven As Boolean
    Public Property IncludeBasicDryer As Boolean
    Public Property UseBasicTotalMiscElectricalUse As Boolean

    ''' <summary>
    ''' Each load is listed by its Name property, and the DataSource setter sets the same member
    ''' again after each rebind.
    ''' </summary>
    Private ReadOnly ListBoxLoads As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False, .DisplayMember = "Name"}
    Private ReadOnly ToolStripLoads As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
    Private ReadOnly ButtonAdd As New ToolStripDropDownButton("Add")
    Private WithEvents ButtonDelete As New ToolStripButton("Delete")
    Private ReadOnly PanelEditor As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    ''' <summary>
    ''' Because this field is WithEvents, assigning a new editor to it moves the Handles clauses for
    ''' PleaseDelete and InputsChanged to that editor, and setting it to Nothing detaches them.
    ''' </summary>
    Private WithEvents LightOrApplianceControlSelected As LightOrApplianceControl
    Private WithEvents _DataSource As LightsAndAppliancesList

    Public Sub New()
        Dim split As New SplitContainer With {.Dock = DockStyle.Fill, .SplitterDistance = 180, .FixedPanel = FixedPanel.Panel1}
        ToolStripLoads.Items.AddRange(New ToolStripItem() {ButtonAdd, ButtonDelete})
        split.Panel1.Controls.Add(ListBoxLoads)
        ' The tool strip is added after the Fill-docked list, so it is laid out first and takes
        ' the top edge, and the list fills the space below it.
        split.Panel1.Controls.Add(ToolStripLoads)
        split.Panel2.Controls.Add(PanelEditor)
        Controls.Add(split)
        AddHandler ListBoxLoads.SelectedIndexChanged, Sub() ShowSelectedLoad()
        ' The Add menu is rebuilt every time it opens, so it lists the categories of whichever
        ' energy library is loaded at that moment.
        AddHandler ButtonAdd.DropDownOpening, AddressOf ButtonAdd_DropDownOpening
        ToolTipHints.SetToolTip(ListBoxLoads, "Itemized lights and appliances; select one to edit it.")
        SetupHandlers()
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property DataSource As LightsAndAppliancesList
        Get
            Return _DataSource
        End Get
        Set(value As LightsAndAppliancesList)
            _DataSource = value
            ' Clearing the binding first forces the list box to rebind even when the same list is
            ' assigned again, and DisplayMember is then set once more for the new binding.
            ListBoxLoads.DataSource = Nothing
            ListBoxLoads.DataSource = value
            ListBoxLoads.DisplayMember = "Name"
            ' The editor is replaced by one for the item the list box now has selected, or removed
            ' when nothing is selected.
            ShowSelectedLoad()
        End Set
    End Property

    Private Sub ShowSelectedLoad()
        Dim load = TryCast(ListBoxLoads.SelectedItem, LightOrAppliancePrePost)
        ' Keeps the current editor when it already shows this load, so a repeated
        ' SelectedIndexChanged for the same item doesn't rebuild it.
        If LightOrApplianceControlSelected IsNot Nothing AndAlso LightOrApplianceControlSelected.DataSource Is load Then Return
        If LightOrApplianceControlSelected IsNot Nothing Then
            PanelEditor.Controls.Remove(LightOrApplianceControlSelected)
            ' The old editor is removed from the panel and disposed before a new one is made, so
            ' the panel holds at most one editor.
            LightOrApplianceControlSelected.Dispose()
            LightOrApplianceControlSelected = Nothing
        End If
        ' With no selection, such as an empty list, the editor panel is left empty.
        If load Is Nothing Then Return
        LightOrApplianceControlSelected = New LightOrApplianceControl With {.Dock = DockStyle.Top}
        AddHandler LightOrApplianceControlSelected.UpdateStatusText, AddressOf RaiseStatusEvent
        PanelEditor.Controls.Add(LightOrApplianceControlSelected)
        LightOrApplianceControlSelected.DataSource = load
    End Sub

    Private Sub ButtonAdd_DropDownOpening(sender As Object, e As EventArgs)
        ButtonAdd.DropDownItems.Clear()
        Dim categories = EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of LightsAndAppliancesCategories)
        For Each category In categories.Where(Function(c) c.Active).OrderBy(Function(c) c.Order)
            ' Each menu item's lambda gets its own copy of the category ID, so clicking an item
            ' adds a load of that item's category.
            Dim id = category.ID
            ButtonAdd.DropDownItems.Add(category.CategoryName, Nothing, Sub() AddLoad(id))
        Next
    End Sub

    Private Sub AddLoad(categoryID As Integer)
        ' Without a bound list, choosing a category does nothing.
        If _DataSource Is Nothing Then Return
        Dim load As New LightOrAppliancePrePost
        load.CategoryID = categoryID
        _DataSource.Add(load)
        ' Selecting the new load raises SelectedIndexChanged, which opens it in the editor.
        ListBoxLoads.SelectedItem = load
        RaiseInputsChangedEvent()
    End Sub

    Private Sub DeleteLoad(load As LightOrAppliancePrePost)
        If load Is Nothing OrElse _DataSource Is Nothing Then Return
        ' Only OK deletes the load; Cancel leaves the list unchanged.
        If MsgBox("Do you want to delete " & load.Name & "?", MsgBoxStyle.OkCancel, "Delete Load") = MsgBoxResult.Ok Then
            _DataSource.Remove(load)
            ' After removal, the editor follows whatever item is now selected, or goes away when
            ' the list is empty.
            ShowSelectedLoad()
            RaiseInputsChangedEvent()
        End If
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        DeleteLoad(TryCast(ListBoxLoads.SelectedItem, LightOrAppliancePrePost))
    End Sub

    Private Sub LightOrApplianceControlSelected_PleaseDelete(theLoad As LightOrAppliancePrePost) Handles LightOrApplianceControlSelected.PleaseDelete
        DeleteLoad(theLoad)
    End Sub

    ''' <summary>A renamed load shows its new name in the list.</summary>
    Private Sub LightOrApplianceControlSelected_InputsChanged() Handles LightOrApplianceControlSelected.InputsChanged
        Dim i = ListBoxLoads.SelectedIndex
        ' The editor always shows the selected load, so resetting the selected index refreshes
        ' that load's text in the list. A selected index of -1 skips the refresh.
        If i >= 0 AndAlso _DataSource IsNot Nothing Then _DataSource.ResetItem(i)
        RaiseInputsChangedEvent()
    End Sub
End Class
