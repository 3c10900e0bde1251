' Edits a SpotVentilationList in a grid bound through BindingSourceSpot. The constructor fills the
' location and use combo columns from the VentLocation and VentOperation enums, then calls
' AddRowsThroughBindingSource. The grid handlers keep crawl space rows from editing the ACH cell
' and blank it, turn empty number text into Nothing, commit combo choices at once, replace the
' error dialog with a beep, and let Delete remove the selected row.
Option Explicit On

Imports System.ComponentModel
Imports AkWarmCalc
Imports UI_Helpers
Imports DataAttributes.Utilities

Partial Public Class SpotVentilationControl
    Inherits BaseUserControl

    ''' <summary>
    ''' The getter returns this fresh list until the setter replaces it.
    ''' </summary>
    Private _Datasource As New SpotVentilationList

#Region " Public Properties "
    ''' <summary><para>Business object to be bound to this control.</para></summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property Datasource As SpotVentilationList
        Get
            Return _Datasource
        End Get
        Set(value As SpotVentilationList)
            _Datasource = value
            ' Rebinds the grid so it shows the new list; without this the grid would keep showing
            ' the old one.
            BindingSourceSpot.DataSource = _Datasource
        End Set
    End Property

#End Region

#Region " Form Events "

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Me.DefaultHelpTopic = "" Then Me.DefaultHelpTopic = "spot-ventilation"

        Dim listitems As New List(Of AkWarmListboxValue)
        Dim name As String

        ' list of locations, excluding Missing and deprecated items marked "[ ]"
        listitems = New List(Of AkWarmListboxValue)
        For Each value As Object In System.Enum.GetValues(GetType(SpotVentilationSite.VentLocation))
            name = GetEnumDescription(value)
            ' Like "[[]*[]]" matches any description that starts with "[" and ends with "]", so a
            ' description such as "[Old]" is skipped along with "Missing" and anything flagged
            ' deprecated.
            If Not IsEnumDeprecated(value) AndAlso (Not name Like "[[]*[]]") And (name <> "Missing") Then
                ' Each entry pairs the description with the enum value, matching the DisplayMember
                ' "Name" and ValueMember "Value" set below.
                Dim tmp = New AkWarmListboxValue(name, value)
                listitems.Add(tmp)
            End If
        Next
        With LocationDataGridViewColumn
            .DataSource = listitems
            .DisplayMember = "Name"
            .ValueMember = "Value"
        End With

        ' list of uses, excluding Missing and deprecated items marked "[ ]"
        listitems = New List(Of AkWarmListboxValue)
        For Each value As Object In System.Enum.GetValues(GetType(SpotVentilationSite.VentOperation))
            name = GetEnumDescription(value)
            If Not IsEnumDeprecated(value) AndAlso (Not name Like "[[]*[]]") And (name <> "Missing") Then
                Dim tmp = New AkWarmListboxValue(name, value)
                listitems.Add(tmp)
            End If
        Next
        With Use
            .DataSource = listitems
            .DisplayMember = "Name"
            .ValueMember = "Value"
        End With
        ' Called last, once both combo columns hold their value lists.
        AddRowsThroughBindingSource(DataGridViewSpotVentilation)

    End Sub

    Private Sub DataGridViewSpotVentilation_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridViewSpotVentilation.CellBeginEdit
        ' Crawl space rows may not edit CalculatedACH; CellFormatting below grays and blanks the
        ' same cell, so the two checks must stay in step.
        If DataGridViewSpotVentilation.Columns(e.ColumnIndex).Name = "CalculatedACH" AndAlso DataGridViewSpotVentilation.Rows(e.RowIndex).Cells("LocationDataGridViewColumn").Value = SpotVentilationSite.VentLocation.Crawl_Space Then
            e.Cancel = True
        End If
    End Sub

    Private Sub DataGridViewSpotVentilation_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewSpotVentilation.CellEnter
        RaiseStatusEvent(DataGridViewSpotVentilation.Columns(e.ColumnIndex).ToolTipText)
    End Sub

    ' gray out and blank the ACH cell for outdoor locations
    Private Sub DataGridViewSpotVentilation_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridViewSpotVentilation.CellFormatting
        ' Equals, as Mono's grid briefly holds the location's text while the list is rebound.
        If DataGridViewSpotVentilation.Columns(e.ColumnIndex).Name = "CalculatedACH" AndAlso Equals(DataGridViewSpotVentilation.Rows(e.RowIndex).Cells("LocationDataGridViewColumn").Value, SpotVentilationSite.VentLocation.Crawl_Space) Then
            e.CellStyle.BackColor = Color.LightGray
            ' This only changes what is shown; the bound ACH value itself is left as it is.
            e.Value = ""
        End If
    End Sub

    Private Sub DataGridViewSpotVentilation_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) Handles DataGridViewSpotVentilation.CellParsing
        ' Empty text in either numeric column is stored as Nothing, and ParsingApplied stops the
        ' grid from trying to convert "" to a number, which would raise DataError.
        If ((DataGridViewSpotVentilation.Columns(e.ColumnIndex).DataPropertyName = "TestedCFM") _
            Or (DataGridViewSpotVentilation.Columns(e.ColumnIndex).DataPropertyName = "CalculatedACH")) AndAlso e.Value = "" Then
            e.Value = Nothing
            e.ParsingApplied = True
        End If
    End Sub

    Private Sub DataGridViewSpotVentilation_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridViewSpotVentilation.CurrentCellDirtyStateChanged
        'End edit mode for comboboxes
        If TypeOf DataGridViewSpotVentilation.CurrentCell Is DataGridViewComboBoxCell Then
            ' Commits a combo choice as soon as it is picked, so a change of location at once
            ' affects ACH formatting and editing for that row.
            Me.DataGridViewSpotVentilation.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DataGridViewSpotVentilation_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridViewSpotVentilation.DataError
        ' do not display the usual error message.  User will see red X on cell for error
        Beep()
        ' Cancel suppresses the grid's default error dialog.
        e.Cancel = True
    End Sub

    Private Sub DataGridViewSpotVentilation_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridViewSpotVentilation.EditingControlShowing
        ' The grid reuses editing controls, so the handler is removed before it is added;
        ' otherwise it would be attached again on each edit and run several times per key.
        RemoveHandler e.Control.KeyDown, AddressOf Control_KeyDown
        AddHandler e.Control.KeyDown, AddressOf Control_KeyDown
    End Sub

    Private Sub Control_KeyDown(sender As Object, e As KeyEventArgs)
        'detect delete and remove current row
        If e.KeyCode = Keys.Delete AndAlso DataGridViewSpotVentilation.SelectedRows.Count > 0 Then
            ' Acts only when whole rows are selected, and removes just the first selected row.
            DataGridViewSpotVentilation.Rows.Remove(DataGridViewSpotVentilation.SelectedRows(0))
            e.Handled = True
        End If
    End Sub

#End Region

End Class
