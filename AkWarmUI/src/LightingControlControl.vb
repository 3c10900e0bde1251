''' <summary>
''' A user control that displays and edits one AkWarmCalc.LoadControlSavings object. Assigning Value
''' copies that object's fields into the group box caption, the check box, the panels and four
''' numeric boxes. The event handlers then write edits back into the same object and push the first
''' data binding, if any, so the bound source sees the change. The savings panel's visibility
''' follows ControlIsUsed, and the load and time panels follow the object's capability flags.
''' </summary>
Public Class LightingControlControl
    ''' <summary>
    ''' Shared by the setter and all handlers; while it is Nothing, no control is changed and no
    ''' edit is written back.
    ''' </summary>
    Private _Value As AkWarmCalc.LoadControlSavings

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Bindable(True)> _
    Public Property Value() As AkWarmCalc.LoadControlSavings
        Get
            Return _Value
        End Get
        Set(ByVal value As AkWarmCalc.LoadControlSavings)
            _Value = value
            ' Assigning Nothing leaves every control showing the previous object's values.
            If Not _Value Is Nothing Then
                GroupBoxControlType.Text = _Value.ControlType
                CheckBoxIsUsed.Checked = _Value.ControlIsUsed
                FlowPanelControlSavings.Visible = _Value.ControlIsUsed
                PanelLoad.Visible = _Value.ControlCanReduceLoad
                PanelTime.Visible = _Value.ControlCanReduceTime

                NumericTextBoxHighUsePctLoadReduction.Value = _Value.HighUsePctLoadReduction
                NumericTextBoxHighUsePctTimeReduction.Value = _Value.HighUsePctTimeReduction
                NumericTextBoxLowUsePctLoadReduction.Value = _Value.LowUsePctLoadReduction
                NumericTextBoxLowUsePctTimeReduction.Value = _Value.LowUsePctTimeReduction
            End If
        End Set
    End Property

    Private Sub CheckBoxIsUsed_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIsUsed.CheckedChanged
        ' Setting Checked in the Value setter also raises this handler after _Value is assigned,
        ' so it writes the unchanged flag back and pushes the binding.
        If _Value Is Nothing Then Return
        _Value.ControlIsUsed = CheckBoxIsUsed.Checked

        If Me.DataBindings.Count > 0 Then
            ' Only the first binding is written, pushing this control's Value to its source.
            Me.DataBindings(0).WriteValue()
        End If

        FlowPanelControlSavings.Visible = _Value.ControlIsUsed
    End Sub

    Private Sub NumericTextBox_Validated(sender As Object, e As EventArgs) Handles NumericTextBoxHighUsePctLoadReduction.Validated, NumericTextBoxHighUsePctTimeReduction.Validated, NumericTextBoxLowUsePctLoadReduction.Validated, NumericTextBoxLowUsePctTimeReduction.Validated
        If _Value Is Nothing Then Return
        ' All four fields are copied whichever box was validated, so one handler serves every box.
        _Value.HighUsePctLoadReduction = NumericTextBoxHighUsePctLoadReduction.Value
        _Value.HighUsePctTimeReduction = NumericTextBoxHighUsePctTimeReduction.Value
        _Value.LowUsePctLoadReduction = NumericTextBoxLowUsePctLoadReduction.Value
        _Value.LowUsePctTimeReduction = NumericTextBoxLowUsePctTimeReduction.Value

        If Me.DataBindings.Count > 0 Then
            Me.DataBindings(0).WriteValue()
        End If
    End Sub

    Private Sub FlowPanelControlSavings_Resize(sender As Object, e As EventArgs) Handles FlowPanelControlSavings.Resize

    End Sub

    Private Sub LightingControlControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout
        ' Keeps the check box right-aligned with a 10-pixel margin on each layout pass, e.g. width
        ' 300 and check box width 80 give Left 210.
        CheckBoxIsUsed.Left = Width - CheckBoxIsUsed.Width - 10
    End Sub
End Class
