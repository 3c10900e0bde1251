' Edits the monthly quantities, costs and kW demand of one fuel record in a WinForms control.
' ControlBinding fills the fuel type list and binds it and the ID box to the record. Choosing a
' fuel type then sets the unit label and the number format of the quantity boxes, enables the
' demand boxes only for electric, and hides the demand row when NoDemandCharge is set. Hiding or
' showing that row changes the control's height and moves the cost and year rows by the same
' amount. oHeightTracker makes sure that shift happens only once in each direction.
#Region "Option Statements"

Option Strict Off
Option Explicit On
Option Infer Off

#End Region

Imports AkWarmCalc

Public Class FuelUse
    Inherits BaseUserControl

#Region "Public Properties"
    ''' <summary>
    ''' Set by ControlBinding to the record the boxes are bound to.
    ''' </summary>
    Private oFuelRecord As FuelRecord

    ''' <summary>
    ''' The flag is only read when the fuel type changes, so setting it has no effect until the next
    ''' SelectedIndexChanged.
    ''' </summary>
    Private mNoDemandCharge As Boolean = False
    Public Property NoDemandCharge() As Boolean
        Get
            Return mNoDemandCharge
        End Get
        Set(ByVal value As Boolean)
            mNoDemandCharge = value
        End Set
    End Property

#End Region

#Region "Constructors"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        SetupHandlers()
        ' This runs after InitializeComponent so the designer's boxes exist. The annual boxes get
        ' the same handler, so validating them also refreshes the totals.
        For Each box As NumericTextBox In UI_Helpers.GetAllChildControls(Me).OfType(Of NumericTextBox)()
            AddHandler box.Validated, AddressOf Month_Validated
        Next

        DefaultHelpTopic = "actual-fuel-utility-expenses"
    End Sub
#End Region

#Region "Functions and Subroutines"
    ''' <summary>
    ''' Call this before the control is used. Bindings are cleared before being added again because
    ''' WinForms throws if a control property is bound twice, which lets the control be rebound to
    ''' another record.
    ''' </summary>
    Public Sub ControlBinding(ByVal pFuelRecord As FuelRecord)
        oFuelRecord = pFuelRecord

        TextBoxUniqueID.DataBindings.Clear()
        TextBoxUniqueID.DataBindings.Add("Text", pFuelRecord, "UniqueID")

        ' The enum is found by its assembly-qualified name, with "+" marking the nested type. The
        ' list is filled before SelectedValue is bound so that the record's value can match an
        ' item.
        UI_Helpers.ListControl_SetEnumDatasource(ComboBoxFuelType, Type.GetType("AkWarmCalc.EnergyUtil+MeasuredUtility, AkWarmCalc"),
            "", Nothing, True, Nothing, Nothing)
        ComboBoxFuelType.DataBindings.Clear()
        ComboBoxFuelType.DataBindings.Add("SelectedValue", pFuelRecord, "FuelType")
    End Sub

    Private Sub ComboBoxFuelType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFuelType.SelectedIndexChanged
        ' An index of -1 means nothing is selected. The units are blanked, and the quantity
        ' formats keep whatever they were last set to.
        If ComboBoxFuelType.SelectedIndex < 0 Then
            LabelUnits.Text = ""

        ElseIf ComboBoxFuelType.SelectedValue = EnergyUtil.MeasuredUtility.Missing Or
             ComboBoxFuelType.SelectedValue = EnergyUtil.MeasuredUtility.Missing Then
            ' Missing has no fuel data, so no units are shown and the formats stay unchanged.
            LabelUnits.Text = ""

        Else
            ' A real fuel is now chosen, so any error shown on the combo is cleared.
            ErrorProviderBase.SetError(ComboBoxFuelType, "")

            ' SelectedValue is turned into a string and parsed back into the enum. Enum.Parse
            ' accepts either the member name or its numeric text.
            Dim oFuelInfo As EnergyUtil.FuelDataStruct = EnergyUtil.FuelDataMeasuredUtility(System.Enum.Parse(Type.GetType("AkWarmCalc.EnergyUtil+MeasuredUtility, AkWarmCalc"), CStr(ComboBoxFuelType.SelectedValue)))
            LabelUnits.Text = oFuelInfo.Unit

            Dim lFormatString As String = "#,##0"
            ' If UnitsDecDigits is 2 the format becomes "#,##0.00"; if it is 0 the format stays
            ' "#,##0".
            If oFuelInfo.UnitsDecDigits > 0 Then
                lFormatString &= "." & New String("0"c, oFuelInfo.UnitsDecDigits)
            End If

            ' Only the twelve quantity boxes and the annual quantity get the fuel's format. The
            ' cost and demand boxes keep their own.
            NumTextBoxQtyJanuary.FormatString = lFormatString
            NumTextBoxQtyFebuary.FormatString = lFormatString
            NumTextBoxQtyMarch.FormatString = lFormatString
            NumTextBoxQtyApril.FormatString = lFormatString
            NumTextBoxQtyMay.FormatString = lFormatString
            NumTextBoxQtyJune.FormatString = lFormatString
            NumTextBoxQtyJuly.FormatString = lFormatString
            NumTextBoxQtyAugust.FormatString = lFormatString
            NumTextBoxQtySeptember.FormatString = lFormatString
            NumTextBoxQtyOctober.FormatString = lFormatString
            NumTextBoxQtyNovember.FormatString = lFormatString
            NumTextBoxQtyDecember.FormatString = lFormatString

            NumTextBoxQtyAnnual.FormatString = lFormatString

        End If

        ' This runs for every change, including no selection, so any fuel other than Electric
        ' disables the monthly demand boxes.
        If ComboBoxFuelType.SelectedValue = EnergyUtil.MeasuredUtility.Electric Then
            SetkWDemandTextBoxes(True)
        Else
            SetkWDemandTextBoxes(False)
        End If

        ' The demand row is hidden for any fuel type while the flag is set. Nothing in this
        ' control calls SetkWDemandTextBoxVisibility(True).
        If NoDemandCharge = True Then
            SetkWDemandTextBoxVisibility(False)
        End If

    End Sub

    Private Sub Month_Validated(ByVal sender As Object, ByVal e As EventArgs)
        ' A month written changes the annual totals, which are read again.
        For Each box As NumericTextBox In {NumTextBoxQtyAnnual, NumTextBoxCostAnnual, NumTextBoxkWDemandAnnual}
            ' Boxes without a binding are skipped. Only the first binding is read again from its
            ' source, so totals computed by the record appear after a month is written back.
            If box.DataBindings.Count > 0 Then box.DataBindings(0).ReadValue()
        Next
    End Sub

    ''' <summary>
    ''' Only the twelve monthly boxes change. The annual demand box and its label stay enabled.
    ''' </summary>
    Private Sub SetkWDemandTextBoxes(ByVal pBool As Boolean)
        NumTextBoxkWDemandJanuary.Enabled = pBool
        NumTextBoxkWDemandFebuary.Enabled = pBool
        NumTextBoxkWDemandMarch.Enabled = pBool
        NumTextBoxkWDemandApril.Enabled = pBool
        NumTextBoxkWDemandMay.Enabled = pBool
        NumTextBoxkWDemandJune.Enabled = pBool
        NumTextBoxkWDemandJuly.Enabled = pBool
        NumTextBoxkWDemandAugust.Enabled = pBool
        NumTextBoxkWDemandSeptember.Enabled = pBool
        NumTextBoxkWDemandOctober.Enabled = pBool
        NumTextBoxkWDemandNovember.Enabled = pBool
        NumTextBoxkWDemandDecember.Enabled = pBool
    End Sub

    ''' <summary>
    ''' Trace of oHeightTracker, starting at 0 with the row shown: hiding shrinks the control by 21
    ''' and sets it to -1; hiding again does nothing because -1 &lt; 0; showing grows it by 21 and
    ''' sets it to 1. Showing from the starting 0 never grows the control, because the designer
    ''' layout already includes the row.
    ''' </summary>
    Private Sub SetkWDemandTextBoxVisibility(ByVal pBool As Boolean)
        LabelkWDemand.Visible = pBool
        NumTextBoxkWDemandAnnual.Visible = pBool
        NumTextBoxkWDemandJanuary.Visible = pBool
        NumTextBoxkWDemandFebuary.Visible = pBool
        NumTextBoxkWDemandMarch.Visible = pBool
        NumTextBoxkWDemandApril.Visible = pBool
        NumTextBoxkWDemandMay.Visible = pBool
        NumTextBoxkWDemandJune.Visible = pBool
        NumTextBoxkWDemandJuly.Visible = pBool
        NumTextBoxkWDemandAugust.Visible = pBool
        NumTextBoxkWDemandSeptember.Visible = pBool
        NumTextBoxkWDemandOctober.Visible = pBool
        NumTextBoxkWDemandNovember.Visible = pBool
        NumTextBoxkWDemandDecember.Visible = pBool

        If pBool = False Then
            If Me.oHeightTracker >= 0 Then
                Me.ResizeControl(Me.HEIGHT_CHANGE * -1)
                Me.oHeightTracker = -1
            End If
        Else
            If Me.oHeightTracker < 0 Then
                Me.ResizeControl(Me.HEIGHT_CHANGE)
                Me.oHeightTracker = 1
            End If
        End If

    End Sub
    ''' <summary>
    ''' Pixels removed on hiding and added back on showing. Both use this one value, so the two
    ''' moves cancel.
    ''' </summary>
    Private HEIGHT_CHANGE As Integer = 21
    ''' <summary>
    ''' 0 = starting layout, -1 = shrunk, 1 = restored after a shrink.
    ''' </summary>
    Private oHeightTracker As Integer = 0
    ''' <summary>
    ''' A negative pHeight shrinks the control and moves the lower rows up. A positive one grows it
    ''' and moves them down.
    ''' </summary>
    Private Sub ResizeControl(ByVal pHeight As Integer)
        Me.Size = New Drawing.Size(Me.Size.Width, Me.Size.Height + pHeight)
        Me.ShiftTextBoxPosition(pHeight)
    End Sub

    ''' <summary>
    ''' Moves the cost label, the twelve monthly cost boxes and the annual cost, then the year label
    ''' and the twelve year boxes. The quantity and demand rows do not move. With pHeight -21, a
    ''' cost box at Y 60 moves to 39.
    ''' </summary>
    Private Sub ShiftTextBoxPosition(ByVal pHeight As Integer)
        LabelCost.Location = New System.Drawing.Point(LabelCost.Location.X, LabelCost.Location.Y + pHeight)

        NumTextBoxCostJanuary.Location = New System.Drawing.Point(NumTextBoxCostJanuary.Location.X, NumTextBoxCostJanuary.Location.Y + pHeight)
        NumTextBoxCostFebuary.Location = New System.Drawing.Point(NumTextBoxCostFebuary.Location.X, NumTextBoxCostFebuary.Location.Y + pHeight)
        NumTextBoxCostMarch.Location = New System.Drawing.Point(NumTextBoxCostMarch.Location.X, NumTextBoxCostMarch.Location.Y + pHeight)
        NumTextBoxCostApril.Location = New System.Drawing.Point(NumTextBoxCostApril.Location.X, NumTextBoxCostApril.Location.Y + pHeight)
        NumTextBoxCostMay.Location = New System.Drawing.Point(NumTextBoxCostMay.Location.X, NumTextBoxCostMay.Location.Y + pHeight)
        NumTextBoxCostJune.Location = New System.Drawing.Point(NumTextBoxCostJune.Location.X, NumTextBoxCostJune.Location.Y + pHeight)
        NumTextBoxCostJuly.Location = New System.Drawing.Point(NumTextBoxCostJuly.Location.X, NumTextBoxCostJuly.Location.Y + pHeight)
        NumTextBoxCostAugust.Location = New System.Drawing.Point(NumTextBoxCostAugust.Location.X, NumTextBoxCostAugust.Location.Y + pHeight)
        NumTextBoxCostSeptember.Location = New System.Drawing.Point(NumTextBoxCostSeptember.Location.X, NumTextBoxCostSeptember.Location.Y + pHeight)
        NumTextBoxCostOctober.Location = New System.Drawing.Point(NumTextBoxCostOctober.Location.X, NumTextBoxCostOctober.Location.Y + pHeight)
        NumTextBoxCostNovember.Location = New System.Drawing.Point(NumTextBoxCostNovember.Location.X, NumTextBoxCostNovember.Location.Y + pHeight)
        NumTextBoxCostDecember.Location = New System.Drawing.Point(NumTextBoxCostDecember.Location.X, NumTextBoxCostDecember.Location.Y + pHeight)
        NumTextBoxCostAnnual.Location = New System.Drawing.Point(NumTextBoxCostAnnual.Location.X, NumTextBoxCostAnnual.Location.Y + pHeight)

        LabelYear.Location = New System.Drawing.Point(LabelYear.Location.X, LabelYear.Location.Y + pHeight)

        NumTextBoxYrJanuary.Location = New System.Drawing.Point(NumTextBoxYrJanuary.Location.X, NumTextBoxYrJanuary.Location.Y + pHeight)
        NumTextBoxYrFebuary.Location = New System.Drawing.Point(NumTextBoxYrFebuary.Location.X, NumTextBoxYrFebuary.Location.Y + pHeight)
        NumTextBoxYrMarch.Location = New System.Drawing.Point(NumTextBoxYrMarch.Location.X, NumTextBoxYrMarch.Location.Y + pHeight)
        NumTextBoxYrApril.Location = New System.Drawing.Point(NumTextBoxYrApril.Location.X, NumTextBoxYrApril.Location.Y + pHeight)
        NumTextBoxYrMay.Location = New System.Drawing.Point(NumTextBoxYrMay.Location.X, NumTextBoxYrMay.Location.Y + pHeight)
        NumTextBoxYrJune.Location = New System.Drawing.Point(NumTextBoxYrJune.Location.X, NumTextBoxYrJune.Location.Y + pHeight)
        NumTextBoxYrJuly.Location = New System.Drawing.Point(NumTextBoxYrJuly.Location.X, NumTextBoxYrJuly.Location.Y + pHeight)
        NumTextBoxYrAugust.Location = New System.Drawing.Point(NumTextBoxYrAugust.Location.X, NumTextBoxYrAugust.Location.Y + pHeight)
        NumTextBoxYrSeptember.Location = New System.Drawing.Point(NumTextBoxYrSeptember.Location.X, NumTextBoxYrSeptember.Location.Y + pHeight)
        NumTextBoxYrOctober.Location = New System.Drawing.Point(NumTextBoxYrOctober.Location.X, NumTextBoxYrOctober.Location.Y + pHeight)
        NumTextBoxYrNovember.Location = New System.Drawing.Point(NumTextBoxYrNovember.Location.X, NumTextBoxYrNovember.Location.Y + pHeight)
        NumTextBoxYrDecember.Location = New System.Drawing.Point(NumTextBoxYrDecember.Location.X, NumTextBoxYrDecember.Location.Y + pHeight)

    End Sub
#End Region

End Class
