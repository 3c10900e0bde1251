' A user control for editing an attic ceiling shell component. On load it sets how its area
' calculator dialog behaves. Whenever the shell component data source changes, it sets up the
' framing, sheathing, top and bottom insulation, and quality controls, and binds each insulation
' control's type ID and thickness to a nested property of the component. A button scales the gross
' area expression by a slope multiplier taken from a dialog.
#Region "Imports statements"

#End Region

Public Class ShellCeilingAtticControl

#Region "Methods"
    Private Sub ShellCeilingAtticControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The area calculator dialog is available here, but it is limited to a single total with
        ' no internal segments.
        AreaCalculatorDialogEnabled = True
        AreaCalcualtorDialogAllowInternalSegments = False
        AreaCalculatorDialogDisplayOnlyTotalArea = True
    End Sub

    Private Sub ShellCeilingAtticControl_ShellComponentDataSourceChanged() Handles Me.ShellComponentDataSourceChanged
        SetControlProperties(Me.RadioGroupBoxFramingType, "Framing Type: Standard or Raised Heel (Advanced) framing", "FrameType", "", "", "framing-type")
        SetControlProperties(Me.RadioGroupBoxFramingSpacing, "Spacing of framing members (inches)", "FrameSpacing", "", "", "framing-type")

        'Insulating Sheathing Tab Controls
        SetControlProperties(Me.InsulationInputControlSheathing, "Select the type and thickness of sheathing insulation", "", "", "", "insulation-component")
        ' The dropdown is filled before InsulTypeID is bound, so the list is already populated
        ' when the bound value is applied.
        Me.InsulationInputControlSheathing.LoadDropDown(InsulationInputControl.InsulCategories.Sheathing)
        AddDatabinding(Me.InsulationInputControlSheathing, "InsulTypeID", "InsulSheathing.InsulID", True)
        AddDatabinding(Me.InsulationInputControlSheathing, "Thickness", "InsulSheathing.Thickness", False)

        ' Continuous Insulation controls
        SetControlProperties(Me.InsulationInputControlTop, "Select the type and thickness of the top insulation layer.", "", "", "", "top-bottom-cavity-insul")
        Me.InsulationInputControlTop.LoadDropDown(InsulationInputControl.InsulCategories.Any)
        AddDatabinding(Me.InsulationInputControlTop, "InsulTypeID", "OutsideInsul.InsulID", True)
        AddDatabinding(Me.InsulationInputControlTop, "Thickness", "OutsideInsul.Thickness", False)

        SetControlProperties(Me.InsulationInputControlBottom, "Select the type and thickness of the bottom insulation layer.", "", "", "", "top-bottom-cavity-insul")
        Me.InsulationInputControlBottom.LoadDropDown(InsulationInputControl.InsulCategories.Any)
        AddDatabinding(Me.InsulationInputControlBottom, "InsulTypeID", "InsideInsul.InsulID", True)
        AddDatabinding(Me.InsulationInputControlBottom, "Thickness", "InsideInsul.Thickness", False)

        ' Insulation Quality controls
        SetControlProperties(Me.RadioGroupBoxQuality, "", "InsulQuality", "", "", "insulation-quality")
    End Sub

    Private Sub RadioButtonQualityVeryDamaged_Click(sender As Object, e As EventArgs) Handles RadioButtonQualityVeryDamaged.Click
        ShowVeryDamagedInsulationWarning()
    End Sub

    Private Sub ButtonConvertFlatToSloped_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConvertFlatToSloped.Click
        ' The wizard only multiplies an existing expression, so an empty gross area leaves nothing
        ' to scale.
        If Me.ArithExpressionControlSize.ArithExpression.Expression = "" Then
            MsgBox("Please enter a value for the Gross Area before using this wizard.")
            Exit Sub
        End If

        Dim convertFlatToSloped As New FlatToSlopedCalculator

        If convertFlatToSloped.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The cast gives access to GetMultipliedExpressionText; the result is then assigned
            ' back through the control's property.
            Dim expr = CType(Me.ArithExpressionControlSize.ArithExpression, AkWarmCalc.ArithExpression)
            expr.Expression = expr.GetMultipliedExpressionText(convertFlatToSloped.SlopeMultiplier)
            Me.ArithExpressionControlSize.ArithExpression = expr
            ' Outer tildes are trimmed so that only interior separators are counted. For example,
            ' "10*12~5*4" keeps one "~", meaning more than one line was multiplied and the notice
            ' is shown.
            Dim expr_nosizelimit As String = expr.Expression.Trim("~"c)
            If expr_nosizelimit.Count(Function(x) CStr(x) = "~") > 0 Then MsgBox("Please Note: The multiplier was applied to every line in the expression box.")
        End If
        ' The dialog is disposed whether the user chose OK or cancelled.
        convertFlatToSloped.Dispose()
    End Sub
#End Region

End Class
