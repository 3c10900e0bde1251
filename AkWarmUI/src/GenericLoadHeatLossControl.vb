' Shows a list of HeatLoser items as a stack of GenericLoadHeatLoserControl editors in
' HeatLossFlowPanel, with an add button kept at the bottom. Setting DataSource rebuilds the whole
' panel. Adding or deleting an item changes both the panel and that same list in place, so the two
' stay in step. Each editor's change and status events are passed on through the base class's
' events.
Imports AkWarmCalc

Public Class GenericLoadHeatLossControl
    Inherits BaseUserControl


    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'Default user control stuff in BaseUserControl class
        EnableErrorProvider = False
        EnableValidation = False

        'Help
        DefaultHelpTopic = "other-loads-generic-loads"
    End Sub

#Region "New Public Properties"

    Private _DataSource As New List(Of HeatLoser)

    ''' <summary>
    ''' Data source for this control
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Property DataSource() As List(Of HeatLoser)
        Get
            Return _DataSource
        End Get
        Set(ByVal value As List(Of HeatLoser))
            ' A Nothing value becomes an empty list, so later Count and Add calls always have a
            ' list to work on.
            If value IsNot Nothing Then
                _DataSource = value
            Else
                _DataSource = New List(Of HeatLoser)
            End If
            UpdatePanel()
        End Set
    End Property

#End Region

#Region "Private Methods"
    Private Sub UpdatePanel()
        'Clear the flow panel
        UI_Helpers.ClearAndDisposeControls(HeatLossFlowPanel)

        ' The button is added before any editor, and ShowHeatLoser then places each editor ahead
        ' of it.
        Dim aButton As New Button
        With aButton
            .Name = "ButtonAddNew"
            .Text = "Add a heat loss component"
            .MinimumSize = .PreferredSize
            .Width = HeatLossFlowPanel.ClientSize.Width - 6
            .Margin = New Padding(0)
            AddHandler .Click, AddressOf AddNewHeatLoser
        End With
        HeatLossFlowPanel.Controls.Add(aButton)

        For Each heatLoser In DataSource
            ShowHeatLoser(heatLoser)
        Next


    End Sub

    Private Sub AddNewHeatLoser()
        Dim diaHeatLoser As New HeatLoser()
        ' The number comes from the count before the add, so with two items the new one is named
        ' "#3".
        diaHeatLoser.Description = "Heat loss component #" & DataSource.Count + 1
        DataSource.Add(diaHeatLoser)

        ShowHeatLoser(DataSource(DataSource.Count - 1))

    End Sub

    Private Sub ShowHeatLoser(ByVal HeatLoser As HeatLoser)
        Dim diaHeatLoserControl As New GenericLoadHeatLoserControl
        diaHeatLoserControl.DataSource = HeatLoser

        AddHandler diaHeatLoserControl.PleaseDelete, AddressOf DeleteHeatLoser
        AddHandler diaHeatLoserControl.InputsChanged, AddressOf HeatLoser_InputsChanged
        AddHandler diaHeatLoserControl.UpdateStatusText, AddressOf HeatLoser_UpdateStatusText
        HeatLossFlowPanel.Controls.Add(diaHeatLoserControl)
        ' Moves the new editor to just before the last control, the button. With [editor1, button,
        ' editor2] it goes to index 1, giving [editor1, editor2, button].
        HeatLossFlowPanel.Controls.SetChildIndex(diaHeatLoserControl, HeatLossFlowPanel.Controls.Count - 2)

    End Sub

    Private Sub DeleteHeatLoser(ByVal sender As GenericLoadHeatLoserControl)
        HeatLossFlowPanel.Controls.Remove(sender)
        ' The item is also removed from the shared list, so the data matches the panel before the
        ' editor is disposed.
        DataSource.Remove(sender.DataSource)
        sender.Dispose()
        RaiseInputsChangedEvent()

    End Sub

    Private Sub HeatLoser_InputsChanged()
        RaiseInputsChangedEvent()
    End Sub

    Private Sub HeatLoser_UpdateStatusText(ByVal theText As String)
        RaiseStatusEvent(theText)
    End Sub

#End Region
   
End Class
