' A Windows Forms control that edits one LightOrAppliance record held in a binding source.
' BuildDropdownTree fills the item picker with active library entries of one category plus an
' "Other" node for a custom item. Picking an item writes the choice into the record, enables or
' disables the inputs, and hands the record's Consumption to the embedded consumption control. The
' library-values checkbox decides whether user-entered consumption is cleared, or is saved from
' the consumption control after validation. The user-change, checkbox and validation handlers read
' DataSource directly, so a record is expected to be bound by the time they run.
Imports System.Windows.Forms

Imports AkWarmCalc
Imports AkWarmEnergyLibraryEntities
Imports AkWarmEnergyLibrary.EnergyLibrary
Imports System.ComponentModel

''' <summary>
''' User control for displaying stack of entity-framework-agnostic entities that represent light or appliance
''' </summary>
''' <remarks></remarks>
Public Class LightOrApplianceEquipmentControl

    ''' <summary>Item IDs that are not library items: nothing chosen yet, or an item the user describes.</summary>
    Private Enum eOtherItemID As Short
        ''' <summary>
        ''' Means nothing is chosen; Value_Changed disables all inputs for it.
        ''' </summary>
        None = -99
        ''' <summary>
        ''' Tag of the "Other" node; choosing it enables the description and turns library values
        ''' off.
        ''' </summary>
        Custom = -9
    End Enum
    ''' <summary>
    ''' Create output objects
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        ' This method is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetupHandlers()
        DefaultHelpTopic = "resi-electrical-detailed-audit"

    End Sub

    Public Sub BuildDropdownTree(CategoryID As Integer)
        Dim ls As List(Of LightsAndAppliances) = EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of LightsAndAppliances)
        ' Sorting by Order then ApplianceName sets the order in which sibling nodes are added.
        SortAndFilterList(Of LightsAndAppliances)(ls, "Active = True AND CategoryID = " & CategoryID, "Order, ApplianceName")
        With DropDownTreeControlItem.TreeViewSelector
            .BeginUpdate()
            .Nodes.Clear()
            For Each itm In ls
                'logic to parse a name like "Appliance, Analog Timer" into nodes and subnodes
                Dim ApplianceNameParts As List(Of String) = Split(itm.ApplianceName, ", ").ToList()
                ' Example: "Appliance, Analog Timer" splits to ["Appliance", "Analog Timer"]; the
                ' last part becomes the leaf text and the rest form the path of group nodes. Only
                ' the exact separator ", " splits.
                Dim Name = Trim(ApplianceNameParts.Last)
                ApplianceNameParts.RemoveAt(ApplianceNameParts.Count - 1)
                Dim nc = .Nodes
                For Each part In ApplianceNameParts
                    ' Searches only the current level by key, and groups are added with their text
                    ' as key, so items sharing a prefix reuse one group node; leaves have no key,
                    ' so duplicate names stay separate.
                    Dim tn() = nc.Find(part, False)
                    If tn.Count > 0 Then
                        nc = tn.First.Nodes
                    Else
                        nc.Add(part, part)
                        ' The node just added is last in the collection, so descend into it.
                        nc = nc.Item(nc.Count - 1).Nodes
                    End If
                Next
                Dim newNode As New TreeNode
                newNode.Text = Name
                newNode.ToolTipText = itm.Description
                newNode.Tag = itm.ID
                nc.Add(newNode)
            Next

            Dim newNode2 As New TreeNode
            newNode2.Text = "Other"
            newNode2.ToolTipText = "Manually describe an item that is not in the library"
            ' "Other" always goes last at the root, after every library item.
            newNode2.Tag = eOtherItemID.Custom
            .Nodes.Add(newNode2)

            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Return the current data object (a LightOrApplianceas a property of this class)
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property DataSource() As LightOrAppliance
        Get
            ' Returns Nothing when the binding source holds anything but a LightOrAppliance, such
            ' as before any record is set.
            If TypeOf Me.BindingToLightOrAppliance.DataSource Is LightOrAppliance Then
                Return DirectCast(Me.BindingToLightOrAppliance.DataSource, LightOrAppliance)
            End If
            Return Nothing
        End Get
        Set(ByVal value As LightOrAppliance)
            ' Assigning Nothing is ignored, so the previous record stays bound.
            If value IsNot Nothing Then
                Me.BindingToLightOrAppliance.DataSource = value
                Me.BindingToLightOrAppliance.ResetBindings(False)
            End If
        End Set
    End Property

    Private Sub LightOrApplianceEquipmentControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        ' Batches the three resizes so layout runs once.
        SuspendLayout()
        UI_Helpers.AutoSizeControl(DropDownTreeControlItem, LabelItem, True, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(TextBoxDescription, LabelDescription, True, ErrorProviderBase)
        UI_Helpers.AutoSizeControl(NumericTextBoxQuantity, LabelQuantity, False, ErrorProviderBase)
        ResumeLayout()
    End Sub

    Private Sub DropDownTreeControlItem_User_Changed_Value() Handles DropDownTreeControlItem.User_Changed_Value
        If DropDownTreeControlItem.DataBindings.Count > 0 Then
            ' Pushes the pick into the record before Consumption is read below, so the figures
            ' match the new item.
            DropDownTreeControlItem.DataBindings.Item(0).WriteValue()

            ' A library pick forces library values on; for Other, Value_Changed clears the box
            ' instead.
            If DropDownTreeControlItem.Value <> eOtherItemID.Custom Then
                CheckBoxUseLibraryValues.Checked = True
            End If
            ' Library values already on raise no CheckedChanged; the picked item's figures show.
            LightOrApplianceConsumptionControl1.DataSource = DataSource.Consumption
        End If
    End Sub

    Private Sub DropDownTreeControlItem_Value_Changed() Handles DropDownTreeControlItem.Value_Changed
        Dim EnableInputs As Boolean
        ' Null, DBNull and None all mean no item, so every input is disabled.
        If DropDownTreeControlItem.Value Is Nothing Then
            EnableInputs = False
        ElseIf DropDownTreeControlItem.Value.Equals(DBNull.Value) Then
            EnableInputs = False
        ElseIf DropDownTreeControlItem.Value = eOtherItemID.None Then
            EnableInputs = False
        ElseIf DropDownTreeControlItem.Value = eOtherItemID.Custom Then
            EnableInputs = True
            ' Unchecks before disabling, so CheckedChanged still runs with the box enabled and
            ' leaves the consumption control editable.
            CheckBoxUseLibraryValues.Checked = False
            CheckBoxUseLibraryValues.Enabled = False
            LabelDescription.Enabled = True
            TextBoxDescription.Enabled = True
        Else
            EnableInputs = True
            CheckBoxUseLibraryValues.Enabled = True
            LabelDescription.Enabled = False
            TextBoxDescription.Enabled = False
        End If
        ' Example: a library item with the box checked gives True And Not True, so consumption is
        ' locked.
        LightOrApplianceConsumptionControl1.Enabled = EnableInputs And Not CheckBoxUseLibraryValues.Checked
        LabelQuantity.Enabled = EnableInputs
        NumericTextBoxQuantity.Enabled = EnableInputs
        If DataSource IsNot Nothing Then LightOrApplianceConsumptionControl1.DataSource = DataSource.Consumption
    End Sub

    Private Sub CheckBoxUseLibraryValues_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxUseLibraryValues.CheckedChanged
        LightOrApplianceConsumptionControl1.Enabled = Me.CheckBoxUseLibraryValues.Enabled And Not Me.CheckBoxUseLibraryValues.Checked
        Try
            ' Any exception from this write or the clearing is caught and ignored; the refresh
            ' below still runs.
            Me.CheckBoxUseLibraryValues.DataBindings.Item(0).WriteValue()
            If Me.CheckBoxUseLibraryValues.Enabled And Me.CheckBoxUseLibraryValues.Checked Then
                ' Turning library values on discards figures the user typed.
                DataSource.UserEnteredConsumption = Nothing
            End If
        Catch ex As Exception

        End Try
        ' Re-reads Consumption so the shown figures follow the new checkbox state.
        LightOrApplianceConsumptionControl1.DataSource = DataSource.Consumption
    End Sub

    Private Sub BindingToLightOrAppliance_CurrentChanged(sender As Object, e As EventArgs) Handles BindingToLightOrAppliance.CurrentChanged
        If BindingToLightOrAppliance.Current IsNot Nothing Then
            ' Each time the current record changes, its Consumption is shown.
            LightOrApplianceConsumptionControl1.DataSource = CType(BindingToLightOrAppliance.Current, LightOrAppliance).Consumption
        End If
    End Sub

    Private Sub LightOrApplianceConsumptionControl1_InputsChanged() Handles LightOrApplianceConsumptionControl1.InputsChanged
        ' Forwards consumption edits as this control's own InputsChanged.
        RaiseInputsChangedEvent()
    End Sub

    Private Sub LightOrApplianceConsumptionControl1_Validated(sender As Object, e As EventArgs) Handles LightOrApplianceConsumptionControl1.Validated
        ' After the consumption control validates, its data is kept as user-entered only when
        ' library consumption is off.
        If Not DataSource.UseLibraryConsumption Then
            DataSource.UserEnteredConsumption = LightOrApplianceConsumptionControl1.DataSource
        End If
    End Sub

End Class
