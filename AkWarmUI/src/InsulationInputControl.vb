' A user control that pairs an insulation type combo box with a numeric thickness input and
' exposes both as bindable properties. LoadDropDown fills the combo from the energy library,
' filtered by category, and stores that category. SetInsulationThickness later uses the category
' with CavityThickness to pick the thickness value and decide whether it can be edited. Choosing a
' type writes InsulTypeID back through its binding and then recomputes the thickness; thickness
' edits push Thickness back the same way. Call LoadDropDown before setting InsulTypeID, because
' with no data source the setter just clears the selection.
Imports AkWarmReporting
Public Class InsulationInputControl

    Public Sub New()
        InitializeComponent()
        ' Mono leaves the right-anchored inputs out of the auto size and would shrink the control
        ' to nothing: it keeps its laid-out width.
        MinimumSize = New Size(Width, 0)
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Insulation Type ID, maps to Order in the Energy Library XML
    ''' -99 is used to represent "no selection"
    ''' </summary>
    <System.ComponentModel.Bindable(True), System.ComponentModel.Browsable(False)> _
    Public Property InsulTypeID() As Short
        Get
            'Insulation Type
            If ComboBoxInsulationLayer.SelectedIndex < 0 Then
                ' -99 here matches the sentinel the setter treats as "no selection".
                Return -99
            Else
                Return CShort(ComboBoxInsulationLayer.SelectedValue)
            End If
        End Get
        Set(ByVal value As Short)
            If value = -99 Then
                ComboBoxInsulationLayer.SelectedIndex = -1
                Exit Property
            End If

            ' With no list loaded there is nothing to match, so the selection is cleared.
            If ComboBoxInsulationLayer.DataSource Is Nothing Then
                ComboBoxInsulationLayer.SelectedIndex = -1
                Exit Property
            End If
            Dim EnergyID As Short
            ' With SelectedIndex at -1 the indexer throws; the catch treats that as no current ID,
            ' so the search below always runs.
            Try
                EnergyID = ComboBoxInsulationLayer.DataSource(ComboBoxInsulationLayer.SelectedIndex).ValueShort
            Catch ex As Exception
                EnergyID = -99
            End Try
            ' The list is searched only when the requested ID differs from the current one.
            If EnergyID <> value Then
                'loop through to find the object with the input ID
                Dim index As Integer = -1
                For i = 0 To ComboBoxInsulationLayer.DataSource.Count - 1
                    If ComboBoxInsulationLayer.DataSource(i).ValueShort = value Then
                        index = i
                        Exit For
                    End If
                Next
                ' If no item has that ValueShort, index stays -1, which clears the selection and
                ' so zeroes and locks the thickness input.
                ComboBoxInsulationLayer.SelectedIndex = index
            End If
        End Set
    End Property

    ''' <summary>
    ''' Insulation thickness
    ''' </summary>
    <System.ComponentModel.Bindable(True), System.ComponentModel.Browsable(False)> _
    Public Property Thickness() As Single
        Get
            Return NumericUpDownInches.Value
        End Get
        Set(ByVal value As Single)
            ' Returning early keeps ValueChanged from writing the binding back when nothing
            ' changed.
            If Convert.ToSingle(NumericUpDownInches.Value) = value Then
                Exit Property
            End If
            With NumericUpDownInches
                ' The range is widened first so that assigning Value cannot fall outside it; e.g.
                ' setting 60 with Maximum 48 raises Maximum to 60.
                If Convert.ToSingle(.Maximum) < value Then
                    .Maximum = CDec(value)
                ElseIf Convert.ToSingle(.Minimum) > value Then
                    .Minimum = CDec(value)
                End If
                .Value = CDec(value)
            End With
        End Set
    End Property

    ''' <summary>
    ''' Optional input to define the cavity space size, used for batt insulation to calc thickness.
    ''' </summary>
    Private mCavityThickness As Single = 0
    Public Property CavityThickness() As Single
        Get
            Return mCavityThickness
        End Get
        Set(ByVal value As Single)
            mCavityThickness = value
            ' A positive cavity caps the input, e.g. 5.5 gives Maximum 5.5; zero or negative
            ' restores the cap of 48.
            If mCavityThickness > 0 Then
                NumericUpDownInches.Maximum = CDec(mCavityThickness)
            Else
                NumericUpDownInches.Maximum = 48
            End If
            ' Batt and loose defaults depend on the cavity size, so the thickness is recomputed.
            SetInsulationThickness()
        End Set
    End Property
#End Region

#Region "Public Methods"

    ''' <summary>
    ''' the insul Category dwon in use on the main form and elsewhere to refer to the different types of insulation in the layers combo
    ''' </summary>
    Enum InsulCategories As Short

        Any = 0
        Sheathing = 1
        Cavity = 2
        Middle = 3

    End Enum
    Private mInsulCategory As InsulationInputControl.InsulCategories = InsulationInputControl.InsulCategories.Any

    ''' <summary>
    ''' Load the Insulation Types list according to the input category
    ''' </summary>
    Public Sub LoadDropDown(Optional ByVal InsulCategory As InsulationInputControl.InsulCategories = InsulationInputControl.InsulCategories.Any)
        ' Kept for SetInsulationThickness, which enables or locks the thickness by category.
        mInsulCategory = InsulCategory
        Dim SearchString As String = "Active = True"
        ' Any adds no category filter; Middle uses the same filter as Cavity.
        Select Case InsulCategory
            Case InsulationInputControl.InsulCategories.Sheathing
                SearchString &= " And IsSheathing = True"
            Case InsulationInputControl.InsulCategories.Cavity, InsulationInputControl.InsulCategories.Middle
                SearchString &= " And IsCavity = True"
        End Select
        UI_Helpers.ListControl_SetListDatasource(ComboBoxInsulationLayer, _
                                                 AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObjects("Insulation", SearchString, "Order"), _
                                                 Nothing, "ValueShort", "[None]", "Name", "ID")
    End Sub

#End Region

#Region "Insulation Layer ComboBox"

    Private Sub ComboBoxInsulationLayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxInsulationLayer.SelectedIndexChanged
        ' With no type chosen, the thickness is set to zero and locked.
        If ComboBoxInsulationLayer.SelectedIndex < 0 Then
            NumericUpDownInches.Value = 0
            NumericUpDownInches.Enabled = False
        Else
            ' Pushes the new ID to the bound source at once instead of waiting for validation.
            If DataBindings("InsulTypeID") IsNot Nothing Then
                DataBindings.Item("InsulTypeID").WriteValue()
            End If
            SetInsulationThickness()
        End If
        Me.Validate()
    End Sub

    Private Sub NumericUpDownInches_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownInches.Enter
        ' Selects all text on entry so that typing replaces the value; the call is late bound on
        ' sender.
        sender.select(0, sender.text.length)
    End Sub

    Private Sub NumericUpDownInches_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumericUpDownInches.Validating
        If DataBindings("Thickness") IsNot Nothing Then
            DataBindings.Item("Thickness").WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Writes on every change, so the bound source tracks each spin step.
    ''' </summary>
    Private Sub NumericUpDownInches_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownInches.ValueChanged
        If DataBindings("Thickness") IsNot Nothing Then
            DataBindings.Item("Thickness").WriteValue()
            Me.Validate()
        End If
    End Sub

    Private Sub SetInsulationThickness()
        Dim SelectedInsulation As AkWarmEnergyLibraryEntities.Insulation
        Try
            ' A failed conversion or lookup is treated as no library entry.
            SelectedInsulation = AkWarmCalc.EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.Insulation)(CInt(ComboBoxInsulationLayer.SelectedValue))
        Catch ex As Exception
            SelectedInsulation = Nothing
        End Try
        ' With no library entry, a Middle layer stays editable; other layers take the cavity
        ' thickness and are locked.
        If SelectedInsulation Is Nothing Then
            If mInsulCategory = InsulCategories.Middle Then
                NumericUpDownInches.Enabled = True
            Else
                NumericUpDownInches.Value = CDec(mCavityThickness)
                NumericUpDownInches.Enabled = False
            End If
        Else
            If SelectedInsulation.IsBatt Then
                ' A batt thicker than a positive cavity is compressed to fit it: batt 6 in cavity
                ' 5.5 gives 5.5, while cavity 0 means no cap and gives 6.
                If SelectedInsulation.BattThickness > mCavityThickness And mCavityThickness > 0 Then
                    NumericUpDownInches.Value = CDec(mCavityThickness)
                Else
                    NumericUpDownInches.Value = CDec(SelectedInsulation.BattThickness.Value)
                End If
                'middle insulation layers may be thicker than the cavity
                If mInsulCategory = InsulationInputControl.InsulCategories.Sheathing Or mInsulCategory = InsulationInputControl.InsulCategories.Middle Then
                    NumericUpDownInches.Enabled = True
                Else
                    NumericUpDownInches.Enabled = False
                End If
            ElseIf SelectedInsulation.IsLoose And mInsulCategory = InsulCategories.Cavity And mCavityThickness > 0 Then
                NumericUpDownInches.Value = CDec(mCavityThickness)
                NumericUpDownInches.Enabled = False
            ElseIf (NumericUpDownInches.Value <= 0 Or (mCavityThickness > 0 And mInsulCategory <> InsulCategories.Middle And Convert.ToSingle(NumericUpDownInches.Value) > mCavityThickness)) Then
                NumericUpDownInches.Value = CDec(mCavityThickness)
                NumericUpDownInches.Enabled = True
            Else
                NumericUpDownInches.Enabled = True
            End If
        End If
    End Sub

    Private Sub InsulationInputControl_Layout(sender As Object, e As Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' Keeps the control exactly as tall as the combo box whenever layout runs.
        Me.Height = ComboBoxInsulationLayer.Height
    End Sub

#End Region


End Class
