' A form that splits a residence's shell components into living-space and garage lists and shows
' each list in its own grid, grouped by category. Setting ShellComponentsList runs the split and
' then rebuilds both grids. The move buttons shift the selected component object from one list to
' the other and rebuild the grids; the full list is not changed by these moves. In both grids a
' value of -99 in the first column marks a category header row, and the move handlers ignore those
' rows.
Imports AkWarmCalc
Imports AkWarmCalc.ShellComponentList
Imports AkWarmCalc.ShellComponentList.ShellCategory
Imports System.ComponentModel

Public Class UpdateGargageShellComponents

    ''' <summary>
    ''' List of shell components in a residence.
    ''' </summary>
    ''' <remarks></remarks>
    Private _ShellComponents As New ShellComponentList

    ''' <summary>
    ''' List of shell components in the garage of a residence.
    ''' </summary>
    ''' <remarks></remarks>
    Private _GarageShellComponents As New ShellComponentList

    ''' <summary>
    ''' Components of the residence that were not sent to the garage list by the split or by a move.
    ''' </summary>
    Private _LivingShellComponents As New ShellComponentList

    Public Property ShellComponentsList() As ShellComponentList
        Set(value As ShellComponentList)
            _ShellComponents = value
            ' The split appends to whatever the garage and living lists already hold, so items
            ' assigned through their own setters before this one are kept alongside the new ones.
            SplitLivingAndGarageShellComponentsList()
            ShellComponentsGridRefresh()
        End Set
        Get
            Return _ShellComponents
        End Get
    End Property

    Public Property GarageShellComponentsList() As ShellComponentList
        Set(value As ShellComponentList)
            _GarageShellComponents = value
        End Set
        Get
            Return _GarageShellComponents
        End Get
    End Property

    Public Property LivingShellComponentsList() As ShellComponentList
        Set(value As ShellComponentList)
            _LivingShellComponents = value
        End Set
        Get
            Return _LivingShellComponents
        End Get
    End Property


    ''Move components either to the LivingShellComponentsList or to the GarageShellComponentsList
    Private Sub SplitLivingAndGarageShellComponentsList()
        For Each sc In ShellComponentsList
            ' A component with Cool temperature goes to the garage whatever its name; otherwise a
            ' name containing "garage" in any letter case, such as "GARAGE Door", also sends it
            ' there, and everything else counts as living space.
            If sc.Temp = ShellComponent.IndoorTemp.Cool Then
                Me.GarageShellComponentsList.Add(sc)
            ElseIf sc.IDname.ToLower.Contains("garage") Then
                Me.GarageShellComponentsList.Add(sc)
            Else
                Me.LivingShellComponentsList.Add(sc)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Purpose:    Refresh the living and garage data grids with components from the shell components lists
    '''             and "sort" them e.g. floor, ceilings, etc.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShellComponentsGridRefresh()

        Me.UseWaitCursor = True

        ' Fixes the order of the header groups in both grids.
        Dim ShellComponentsSortOrder() As ShellCategory = _
            {ShellCategory.Floor, ShellCategory.Ceiling, ShellCategory.Wall, ShellCategory.Door, ShellCategory.Window}

        ''add shell components by type to the grid
        ShellComponentLivingDataGridView.ClearSelection()
        ShellComponentLivingDataGridView.Rows.Clear()

        For Each Categ As ShellComponentList.ShellCategory In ShellComponentsSortOrder
            ' Header row: -99 in the ID column, the category in the second column, the plural
            ' description, and the category's area total from the living list; component rows
            ' reverse this by putting -99 in the second column.
            Dim headerRow As Object() = {CShort(-99), Categ, UI_Helpers.GetEnumDescription(Categ) & "s", "", LivingShellComponentsList.AreaSummary()(Categ)}
            ShellComponentLivingDataGridView.Rows.Add(headerRow)
            ShellComponentLivingDataGridView.Rows(ShellComponentLivingDataGridView.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            For Each sc In Me.LivingShellComponentsList.FindAll(Function(s) s.ShellCateg = Categ)
                Try
                    ' Every refresh recalculates each shown component, so R values change with any
                    ' edits made since the last refresh.
                    sc.Calculate(-99)
                    sc.UpdateTotalR()
                Catch ex As Exception
                    'the above code throws an exception if the UA returned by the energy calc routine is 0
                    'in this event, set the total R to 0
                    sc.SetTotalR(0)
                End Try
                Dim componentRow As Object() = {sc.ID, CShort(-99), "  " & UI_Helpers.GetEnumDescription(sc.CompTypeID) & ": " & UI_Helpers.GetEnumDescription(sc.Temp), sc.IDname, sc.GrossArea}
                ShellComponentLivingDataGridView.Rows.Add(componentRow)
                sc = Nothing
            Next
        Next
        ' A header is added for each category even when it has no components, so row 0 is always
        ' the Floor header and this cannot run on an empty grid.
        ShellComponentLivingDataGridView.CurrentCell = ShellComponentLivingDataGridView.Rows(0).Cells(2)

        ShellComponentGarageDataGridView.ClearSelection()
        ShellComponentGarageDataGridView.Rows.Clear()

        For Each Categ As ShellComponentList.ShellCategory In ShellComponentsSortOrder
            ' Same layout as the living grid, but the area totals come from the garage list.
            Dim headerRow As Object() = {CShort(-99), Categ, UI_Helpers.GetEnumDescription(Categ) & "s", "", GarageShellComponentsList.AreaSummary()(Categ)}
            ShellComponentGarageDataGridView.Rows.Add(headerRow)
            ShellComponentGarageDataGridView.Rows(ShellComponentGarageDataGridView.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            For Each sc In Me.GarageShellComponentsList.FindAll(Function(s) s.ShellCateg = Categ)
                Try
                    sc.Calculate(-99)
                    sc.UpdateTotalR()
                Catch ex As Exception
                    'the above code throws an exception if the UA returned by the energy calc routine is 0
                    'in this event, set the total R to 0
                    sc.SetTotalR(0)
                End Try
                Dim componentRow As Object() = {sc.ID, CShort(-99), "  " & UI_Helpers.GetEnumDescription(sc.CompTypeID) & ": " & UI_Helpers.GetEnumDescription(sc.Temp), sc.IDname, sc.GrossArea}
                ShellComponentGarageDataGridView.Rows.Add(componentRow)
                sc = Nothing
            Next
        Next
        ShellComponentGarageDataGridView.CurrentCell = ShellComponentGarageDataGridView.Rows(0).Cells(2)

        Me.UseWaitCursor = False

    End Sub

    Private Sub MoveRightButton_Click(sender As System.Object, e As System.EventArgs) Handles MoveRightButton.Click
        If ShellComponentLivingDataGridView.CurrentRow IsNot Nothing Then
            ' Column 0 holds the component ID, so a header row yields -99 and the click does
            ' nothing.
            Dim scID As Short = CShort(ShellComponentLivingDataGridView.CurrentRow.Cells(0).Value)
            If scID <> -99 Then
                Dim sc As ShellComponent = _
                    LivingShellComponentsList.Find(Function(s) s.ID = scID)
                ' The same object is added to the garage before it is removed from living, and the
                ' rebuild then moves the current cell back to the first header row.
                GarageShellComponentsList.Add(sc)
                LivingShellComponentsList.Remove(sc)
                ShellComponentsGridRefresh()
            End If
        End If
    End Sub

    Private Sub MoveLeftButton_Click(sender As System.Object, e As System.EventArgs) Handles MoveLeftButton.Click
        If ShellComponentGarageDataGridView.CurrentRow IsNot Nothing Then
            ' This mirrors the move to the right, taking the ID from the garage grid and searching
            ' the garage list.
            Dim scID As Short = CShort(ShellComponentGarageDataGridView.CurrentRow.Cells(0).Value)
            If scID <> -99 Then
                Dim sc As ShellComponent = _
                    GarageShellComponentsList.Find(Function(s) s.ID = scID)
                LivingShellComponentsList.Add(sc)
                GarageShellComponentsList.Remove(sc)
                ShellComponentsGridRefresh()
            End If
        End If
    End Sub

    Private Sub UpdateGargageShellComponents_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        UI_Helpers.ShowAkWarmHelp("garage-by-component")
        ' Cancelling stops the form from entering its default context-help mode, so help opens
        ' only through this handler.
        e.Cancel = True
    End Sub

    Private Sub UpdateGargageShellComponents_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' F1 opens the same help topic as the title-bar help button.
        UI_Helpers.ShowAkWarmHelp("garage-by-component")
    End Sub
End Class
