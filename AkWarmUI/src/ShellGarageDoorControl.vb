' User control for editing a garage door shell component. On load it sets the area calculator
' dialog to show only the total area, with no internal segments. Each time the shell component
' data source changes, it binds the door type, certified U-value and insulating blanket inputs,
' then rebuilds the door type tree from the library. Layout sizes the door type and U-value inputs
' against their labels.
Imports AkWarmCalc
Imports AkWarmCalc.EnergyUtil
Imports AkWarmEnergyLibraryEntities
Imports System.Windows.Forms
Imports AkWarmEnergyLibrary.EnergyLibrary

Public Class ShellGarageDoorControl

    Private Sub ShellGarageDoorControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Garage Door Shell
        Me.AreaCalculatorDialogEnabled = True
        Me.AreaCalcualtorDialogAllowInternalSegments = False
        Me.AreaCalculatorDialogDisplayOnlyTotalArea = True
    End Sub

    Private Sub ShellGarageDoorControl_ShellComponentDataSourceChanged() Handles Me.ShellComponentDataSourceChanged

        SetControlProperties(DropDownTreeControlDoorType, "Select the type of door.", "DoorID", "", "", "garages")
        SetControlProperties(NumericTextBoxCertifiedUValue, "Optionally, enter the certified U-Value of the door.", "CertifiedUValue", "", "", "garages")
        SetControlProperties(CheckBoxInsulatingBlanket, "Is an insulating blanket installed?", "InsulBlanket", "", "", "garages")

        Me.BuildDropdownTree()

    End Sub

    Public Sub BuildDropdownTree()
        Dim listDoors As List(Of Door) = EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of Door)()

        Dim currentId As Object

        Try
            ' If nothing is bound or Current is not a garage door, the catch leaves currentId
            ' Nothing, so no current door is looked up.
            currentId = CType(Me.BindingToShellComponent.Current, Sh_GarageDoor).DoorID
        Catch ex As Exception
            currentId = Nothing
        End Try

        Dim currentItem As Object = Nothing
        ' The lookup runs before filtering, so an inactive or differently typed door can still be
        ' found here.
        If currentId IsNot Nothing Then currentItem = SearchListByID(listDoors, CLng(currentId)) 'ideal item

        'sort and filter the library results.
        SortAndFilterList(listDoors, "Active = True And ShellTypeID = " & CInt(ShellComponent.ShellCompType.Garage_Door), "Order, Name")

        'special process because we still use the current item on the form if it is no longer in the library (replaced/archived)
        If currentItem IsNot Nothing AndAlso SearchListByID(listDoors, CLng(currentId)) Is Nothing Then
            ' The StartsWith check keeps the prefix from being added twice when the name already
            ' carries it.
            If Not currentItem.Name.ToString.StartsWith("OLD:") Then currentItem.Name = "OLD: " & currentItem.Name
            listDoors.Add(currentItem) 'add it to the list
        End If

        With DropDownTreeControlDoorType.TreeViewSelector

            ' Repainting is suspended while the tree is cleared and refilled.
            .BeginUpdate()
            .Nodes.Clear()

            For Each item In listDoors
                ' Commas split a name into a group path; for example, "Steel, Insulated, 2 inch"
                ' gives groups Steel > Insulated and the leaf "2 inch". A name with no comma
                ' becomes a top-level leaf.
                Dim nameArray As List(Of String) = Split(item.Name, ",").ToList()

                For i As Long = 0 To nameArray.Count - 1
                    nameArray(i) = Trim(nameArray(i))
                Next

                Dim labelText As String = nameArray.Last() ' get the last item
                nameArray.RemoveAt(nameArray.Count - 1) ' remove the item from the list

                ' get tree nodes or add them as needed
                Dim currentNodes = .Nodes
                For Each nodeName As String In nameArray
                    ' Group nodes are keyed by their own name at the Add below, so Find matches
                    ' only this level's groups.
                    Dim foundNode() As TreeNode = currentNodes.Find(nodeName, False)

                    If foundNode.Count > 0 Then
                        currentNodes = foundNode(0).Nodes
                    Else
                        currentNodes.Add(nodeName, nodeName)
                        ' The node just added is last in the collection, so the walk descends into
                        ' it.
                        currentNodes = currentNodes.Item(currentNodes.Count - 1).Nodes
                    End If
                Next

                'add the new item
                Dim newNode As New TreeNode
                newNode.Text = labelText
                newNode.ToolTipText = "U Value = " & Format(item.UValue, "0.00") & " " & item.Notes
                ' Only leaf nodes carry a Tag, which holds the door ID. Group nodes have none.
                newNode.Tag = item.ID
                currentNodes.Add(newNode) ' add node to list

            Next

            .EndUpdate()

        End With

    End Sub

    Private Sub ShellGarageDoorControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        AutoSizeControl(DropDownTreeControlDoorType, LabelDoorType, True, ErrorProviderShellComponent)
        ' The 4-pixel offset lines the dropdown up with its label.
        DropDownTreeControlDoorType.Top = LabelDoorType.Top - 4
        AutoSizeControl(NumericTextBoxCertifiedUValue, LabelCertifiedUValue, False, ErrorProviderShellComponent)
    End Sub
End Class
