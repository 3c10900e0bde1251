' Edits a list of health and safety appliances through one child control per appliance, stacked in
' a flow panel. Beside it, a checklist grid compares how many appliances of each combustion type
' have been entered against how many tests that type requires. Setting the appliance list rebuilds
' all child controls. Setting the combustion map, adding or deleting an appliance, or a child
' reporting a description change rebuilds the grid. Status messages from the children are passed
' on through UpdateStatusText.
Imports AkWarmCalc
Imports DataAttributes

Public Class HealthSafetyApplianceListControl
    Public Event UpdateStatusText(ByVal theText As String)

#Region "   Public Properties"

    Private _HealthSafetyApplianceList As New HealthSafetyApplianceList
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
    System.ComponentModel.Bindable(True)> _
    Public Property HealthSafetyApplianceList() As HealthSafetyApplianceList
        Get
            Return _HealthSafetyApplianceList
        End Get
        Set(ByVal hsal As HealthSafetyApplianceList)
            _HealthSafetyApplianceList = hsal
            ' Old child controls are disposed before new ones are built, so no control stays bound
            ' to the previous list.
            UI_Helpers.ClearAndDisposeControls(Me.FlowLayoutPanel)
            InitializeApplianceListControls()
            UpdateRequiredTestsGrid()
        End Set
    End Property

    ''' <summary>
    ''' Maps each appliance description to the test identifiers required for it. The number of
    ''' identifiers is compared with the number of entered appliances of that description.
    ''' </summary>
    Private _CombustionAppliances As New Dictionary(Of HealthSafetyAppliance.ApplianceDescription, List(Of String))
    <System.ComponentModel.Browsable(False), _
System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
System.ComponentModel.Bindable(True)> _
    Public Property CombustionAppliances() As Dictionary(Of HealthSafetyAppliance.ApplianceDescription, List(Of String))
        Get
            Return _CombustionAppliances
        End Get
        Set(ByVal ca As Dictionary(Of HealthSafetyAppliance.ApplianceDescription, List(Of String)))
            _CombustionAppliances = ca
            UpdateRequiredTestsGrid()
        End Set
    End Property


#End Region

#Region "   Private Methods"

    Private Sub InitializeApplianceListControls()
        For Each hsa As HealthSafetyAppliance In Me.HealthSafetyApplianceList
            AddNewItem(hsa)
        Next
    End Sub

    Private Sub AddNewItem(ByVal hsa As HealthSafetyAppliance)
        Dim hsac As New HealthSafetyApplianceControl
        ' The child binds straight to the appliance object, so its edits change the list entry
        ' itself.
        hsac.HealthSafetyApplianceBindingSource.DataSource = hsa
        AddHandler hsac.UpdateStatusText, AddressOf Me.HandleStatusText
        ' Changing a description can move an appliance between types, so the grid counts are
        ' rebuilt.
        AddHandler hsac.DescriptionChanged, AddressOf Me.UpdateRequiredTestsGrid
        Me.FlowLayoutPanel.Controls.Add(hsac)
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Dim hsa As New HealthSafetyAppliance
        Try
            ' New IDs are one above the current maximum, so IDs 0, 3 and 4 give 5. Max throws on
            ' an empty list, which lets the Catch start numbering at 0.
            hsa.UniqueID = Me.HealthSafetyApplianceList.Max(Function(x) x.UniqueID) + 1
        Catch ex As Exception
            hsa.UniqueID = 0
        End Try
        Me.HealthSafetyApplianceList.Add(hsa)
        AddNewItem(hsa)
        UpdateRequiredTestsGrid()
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        Dim N As Integer = 0

        ' Only the first child that contains focus is acted on. The Return below ends the sub
        ' whether the user confirms or cancels.
        For Each HSAC As HealthSafetyApplianceControl In FlowLayoutPanel.Controls
            If HSAC.ContainsFocus Then
                Dim colorToResetTo As System.Drawing.Color = HSAC.BackColor
                ' The pink highlight shows the user which record the prompt refers to. The
                ' original color is restored if the user cancels.
                HSAC.BackColor = Drawing.Color.LightPink
                If MsgBox("Do you want to Delete the highlighted record?", MsgBoxStyle.OkCancel, "Delete Appliance") = MsgBoxResult.Ok Then
                    FlowLayoutPanel.Controls.Remove(HSAC)
                    ' The list entry is located by parsing the ID shown in the child's text box,
                    ' so that box must hold an integer.
                    Dim UniqueID As Integer = Integer.Parse(HSAC.UniqueIDTextBox.Text)
                    Me.HealthSafetyApplianceList.Remove(Me.HealthSafetyApplianceList.Find(Function(x) x.UniqueID = UniqueID))
                    HSAC.Dispose()
                    UpdateRequiredTestsGrid()
                Else
                    HSAC.BackColor = colorToResetTo
                End If
                Return
            End If
            N += 1
        Next


        ' Reached only when no child control contains focus.
        MsgBox("You must click on an Input in the Appliance control that you want to delete.", MsgBoxStyle.Exclamation, "Select Appliance to Delete")
    End Sub

    Private Sub HandleStatusText(ByVal statusText As String)
        RaiseEvent UpdateStatusText(statusText)
    End Sub

    Public Sub UpdateRequiredTestsGrid()
        With Me.DataGridViewRequiredTests
            .Rows.Clear()

            If CombustionAppliances IsNot Nothing Then

                For Each combustionAppliance As HealthSafetyAppliance.ApplianceDescription In CombustionAppliances.Keys

                    ' Given two tests and one appliance of that type, the header reads "(1 of 2
                    ' tests)", shows the empty box, is colored red, and is followed by two
                    ' indented test rows.
                    Dim numberOfTests As Integer = CombustionAppliances.Item(combustionAppliance).Count
                    Dim numberOfAppliancesOfThisApplianceType As Integer = Me.HealthSafetyApplianceList.FindAll(Function(x) x.Description = combustionAppliance).Count

                    Dim completedSymbol As Char
                    ' With zero tests the checked box always appears, because 0 is never more than
                    ' the appliance count.
                    If numberOfTests <= numberOfAppliancesOfThisApplianceType Then
                        completedSymbol = Chr(253) ' open box with check mark
                    Else
                        completedSymbol = Chr(168) 'open box on Wingdings font
                    End If


                    If numberOfTests = 0 Then
                        .Rows.Add(completedSymbol, Utilities.GetEnumDescription(combustionAppliance) & " (no combustion appliances)")
                    Else
                        .Rows.Add(completedSymbol, Utilities.GetEnumDescription(combustionAppliance) & " (" & numberOfAppliancesOfThisApplianceType & " of " & numberOfTests & " tests)")
                        If numberOfTests > numberOfAppliancesOfThisApplianceType Then
                            .Rows.Item(.RowCount - 1).DefaultCellStyle.BackColor = Drawing.Color.Red
                        End If
                        For Each testID As String In CombustionAppliances.Item(combustionAppliance)
                            .Rows.Add("", "  " & testID)
                        Next
                    End If

                Next
            End If
            .ClearSelection()
        End With
    End Sub

#End Region

#Region "   Control Events"

    Private Sub DataGridViewRequiredTests_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewRequiredTests.SelectionChanged
        ' Clearing on every selection change keeps any row from staying highlighted, so the grid
        ' reads as a display only.
        Me.DataGridViewRequiredTests.ClearSelection()
    End Sub


#End Region

End Class
