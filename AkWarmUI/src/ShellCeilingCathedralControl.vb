''' <summary>
''' Edits a cathedral ceiling shell component. On load, the area calculator is set to show only a
''' total area with no internal segments. Each time the data source changes, tooltips, help keywords
''' and bindings are set for framing, three insulation layers and quality. The standard-ceiling
''' wizard copies most properties of its chosen ceiling onto DataSource and then refreshes the
''' bindings. The flat-to-sloped calculator multiplies the gross-area expression.
''' </summary>
Public Class ShellCeilingCathedralControl

    Private Sub ShellCeilingCathedralControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''# ----- Required in every one of the shell component controls.
        AreaCalculatorDialogEnabled = True
        AreaCalcualtorDialogAllowInternalSegments = False
        AreaCalculatorDialogDisplayOnlyTotalArea = True

    End Sub

    ''' <summary>
    ''' Runs each time a shell component becomes the data source, so the control setup and bindings
    ''' below are applied again for every component shown.
    ''' </summary>
    Private Sub ShellCeilingAtticControl_ShellComponentDataSourceChanged() Handles Me.ShellComponentDataSourceChanged
        ''# ----- SetControlProperties sets the tooltip and other initial values in AkWarmDB based properties.
        ''#       It also assigns a keyword for use by the online help system. 
        SetControlProperties(ButtonStandardCeilingWizard, "Click to choose a standard ceiling.", "", "", "", "choose-a-standard-ceiling")
        SetControlProperties(RadioGroupBoxFramingType, "Framing type: Standard or Raised Heel (Advanced) framing.", "FrameType", "", "", "ceiling-framing-type")
        SetControlProperties(RadioGroupBoxFramingSpacing, "Spacing of framing members (inches).", "FrameSpacing", "", "", "ceiling-framing-type")
        ''# ----- Distinct insulation
        SetControlProperties(InsulationInputControlSheathing, "Select the type and thickness of sheathing insulation.", "", "", "", "insulation-component")
        ' Each insulation control's dropdown is filled with its category before that control's
        ' bindings are added.
        InsulationInputControlSheathing.LoadDropDown(InsulationInputControl.InsulCategories.Sheathing)
        AddDatabinding(InsulationInputControlSheathing, "InsulTypeID", "InsulSheathing.InsulID", True)
        AddDatabinding(InsulationInputControlSheathing, "Thickness", "InsulSheathing.Thickness", False)

        ''# ----- Distinct insulation
        SetControlProperties(InsulationInputControlTop, "Select the type and thickness of the top insulation layer.", "", "", "", "top-bottom-cavity-insul")
        ' The top and bottom layers both use the cavity category, but they bind to OutsideInsul
        ' and InsideInsul respectively.
        InsulationInputControlTop.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        AddDatabinding(InsulationInputControlTop, "InsulTypeID", "OutsideInsul.InsulID", True)
        AddDatabinding(InsulationInputControlTop, "Thickness", "OutsideInsul.Thickness", False)

        ''# ----- Distinct insulation
        SetControlProperties(InsulationInputControlBottom, "Select the type and thickness of the bottom insulation layer.", "", "", "", "top-bottom-cavity-insul")
        InsulationInputControlBottom.LoadDropDown(InsulationInputControl.InsulCategories.Cavity)
        AddDatabinding(InsulationInputControlBottom, "InsulTypeID", "InsideInsul.InsulID", True)
        AddDatabinding(InsulationInputControlBottom, "Thickness", "InsideInsul.Thickness", False)

        SetControlProperties(RadioGroupBoxQuality, "Quality of the insulation.", "InsulQuality", "", "", "insulation-quality")
    End Sub

    Private Sub ButtonStandardCeilingWizard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStandardCeilingWizard.Click
        Using wizard As New CathedralCeilingWizard
            Dim result As DialogResult = wizard.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Then
                ' Each property that can be read and written is copied from the wizard's ceiling
                ' onto DataSource, except the seven names listed. SetValue on DataSource through
                ' the ceiling's PropertyInfo requires DataSource to be an instance of that
                ' property's declaring type.
                For Each propInfo As Reflection.PropertyInfo In wizard.SelectedCeiling.GetType.GetProperties
                    If propInfo.Name <> "ID" And propInfo.Name <> "IDname" And _
                        propInfo.Name <> "Size" And propInfo.Name <> "Temp" And _
                        propInfo.Name <> "ShellImprovement" And _
                        propInfo.Name <> "CompTypeID" And _
                        propInfo.Name <> "Shape" Then
                        Dim propertyItem As Reflection.PropertyInfo = propInfo
                        If propertyItem.CanRead And propertyItem.CanWrite Then
                            propertyItem.SetValue(DataSource, _
                                              propertyItem.GetValue(wizard.SelectedCeiling, Nothing), _
                                              Nothing)
                        End If
                    End If
                Next
                ' The properties were set directly on the object, not through the binding source,
                ' so this forces every bound control to re-read its value.
                BindingToShellComponent.ResetBindings(True)
            End If
        End Using
    End Sub

    Private Sub ButtonConvertFlatToSloped_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonConvertFlatToSloped.Click
        ' The multiplier rescales an existing gross-area expression, so an empty one stops the
        ' wizard before it opens.
        If ArithExpressionControlSize.ArithExpression.Expression = "" Then
            MsgBox("Please enter a value for the Gross Area before using this wizard.")
            Exit Sub
        End If
        Using slopeMultiplierForm As New FlatToSlopedCalculator
            Dim result As DialogResult = slopeMultiplierForm.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Then
                Dim arithExpr As AkWarmCalc.ArithExpression = CType(ArithExpressionControlSize.ArithExpression, AkWarmCalc.ArithExpression)
                arithExpr.Expression = arithExpr.GetMultipliedExpressionText(slopeMultiplierForm.SlopeMultiplier)
                ' The changed expression is assigned back through the control's property.
                ArithExpressionControlSize.ArithExpression = arithExpr
                ' Lines in the expression are separated by "~". Trimming outer tildes and counting
                ' what remains detects more than one line. For example, "10*20~5*5" keeps one
                ' tilde and shows the note, while "10*20~" keeps none and does not.
                If arithExpr.Expression.Trim("~"c).Count(Function(x As Char) (CStr(x) = "~")) > 0 Then
                    MsgBox("Please Note: The multiplier was applied to every line in the expression box.")
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Handling Click rather than a checked change means a user's selection raises the warning, but
    ''' a value set through data binding does not.
    ''' </summary>
    Private Sub RadioButtonQualityVeryDamaged_Click(sender As Object, e As EventArgs) Handles RadioButtonQualityVeryDamaged.Click
        ShowVeryDamagedInsulationWarning()
    End Sub
End Class
