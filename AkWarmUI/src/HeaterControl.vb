' Binds one heater from a SpaceHeaterList to this panel of input controls, all through a single
' BindingSource, and reshapes the panel as the user picks fuel, equipment, heat pump rating and
' improvements. SystemID must be set first, before the control's handle exists; it picks which
' heater in the list is shown and whether the primary-only locks apply. Assigning SpaceHeatersList
' then selects that heater, binds every control through SetControlProperties and AddDatabinding,
' and runs a first validation. After that, event handlers write control values back to the heater
' and show or hide dependent panels. Upgrade devices are kept in a grid and checked list, edited
' through a dialog per device.
Imports System.ComponentModel
Imports AkWarmCalc
Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities
Imports DataAttributes
Imports DataAttributes.Utilities


Public Class HeaterControl

    ''' <summary>
    ''' The whole heater list is kept, not just this heater, so that leaving the control can
    ''' revalidate every heater and the primary can look at the secondary heater's settings.
    ''' </summary>
    Private _SpaceHeaters As SpaceHeaterList
    ''' <summary>
    ''' Placeholder heater until SpaceHeatersList is assigned; from then on it is the same heater
    ''' the binding source points at, and handlers change it directly.
    ''' </summary>
    Private _Datasource As New Heater
    ''' <summary>
    ''' Single binding source shared by every bound control, so EndEdit, ReadValue and WriteValue
    ''' calls all act on the one selected heater.
    ''' </summary>
    Private _Bindingsource As New BindingSource
    ''' <summary>
    ''' Used as the index into the heater list, so the enum's integer value must match the heater's
    ''' position, e.g. Primary selects the heater at CInt(Primary).
    ''' </summary>
    Private _SystemID As SpaceHeaterList.HeaterUsage = SpaceHeaterList.HeaterUsage.Primary
    ''' <summary>
    ''' Kept so the per-device upgrade dialogs can be given the same location provider as the
    ''' new-heater improvement control.
    ''' </summary>
    Private _LocationProvider As IHasLocation

    Public Property SystemID() As SpaceHeaterList.HeaterUsage
        Get
            Return _SystemID
        End Get
        Set(ByVal value As SpaceHeaterList.HeaterUsage)
            ' Once the handle exists at run time the bindings are already tied to one heater, so
            ' changing SystemID later is refused with an exception.
            If Me.IsHandleCreated AndAlso Not Me.DesignMode Then
                Throw New InvalidOperationException("HeaterControl SystemID can only be set at design time.")
            End If
            _SystemID = value
            If _SystemID = SpaceHeaterList.HeaterUsage.Primary Then
                ' Primary heater locks the use case and the fraction of load served, because it
                ' always carries the base load.
                cboHtrUseCase.Enabled = False 'Force the primary heater to always be the base case
                tbrHeaterUseFraction.Enabled = False 'Force the primary heater to always be the base case
                ntbHtrFractionLoadServed.Enabled = False
                ' For the primary heater, the backup checkbox is enabled only when the energy
                ' library version is at or past the fixed cutoff; below it the checkbox stays
                ' locked.
                If EnergyUtil.EnergyLibraryVersion() < #7/1/2026# Then
                    ckbHtrBacksUpOtherSystems.Enabled = False
                Else
                    ckbHtrBacksUpOtherSystems.Enabled = True
                End If
            Else
                ' A secondary heater can always set its fraction of load served; the use-case list
                ' and backup checkbox are unlocked only when the library version is strictly past
                ' the cutoff.
                tbrHeaterUseFraction.Enabled = True
                ntbHtrFractionLoadServed.Enabled = True
                If EnergyUtil.EnergyLibraryVersion() > #7/1/2026# Then
                    cboHtrUseCase.Enabled = True
                    ckbHtrBacksUpOtherSystems.Enabled = True
                Else
                    cboHtrUseCase.Enabled = False
                    ckbHtrBacksUpOtherSystems.Enabled = False
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Hidden from the property grid and from designer serialization because the list only exists
    ''' at run time.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public WriteOnly Property SpaceHeatersList() As SpaceHeaterList
        Set(ByVal value As SpaceHeaterList)
            'This is a write only property because this is the object that instantiates the DataBinding.
            _SpaceHeaters = value

            ' SystemID must already be set here, since it picks which heater in the list gets
            ' bound; SetupBindings then needs the binding source to have a current item for its
            ' nullable-type lookup.
            _Datasource = _SpaceHeaters(CInt(_SystemID))
            _Bindingsource.DataSource = _Datasource
            ImprovementInputsControlNewHeater.LibraryCostsProvider = _Datasource 'Setup which datasource to use for the new heater improvements
            SetupBindings()
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public WriteOnly Property LocationProvider() As IHasLocation
        Set(ByVal value As IHasLocation)
            ' Passed straight on to the new-heater improvement control and also kept for the
            ' upgrade device dialogs.
            _LocationProvider = value
            ImprovementInputsControlNewHeater.LocationProvider = value
        End Set
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DefaultHelpTopic = "resi-pri-htg-sys"

    End Sub

    Private Sub HeaterControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        'Force a final revalidation of all heaters in case of any cross-heater dependencies
        Dim theValidator As New Validator
        ' Validates the whole list rather than just this heater, so a change here re-marks errors
        ' on other heaters that depend on it.
        theValidator.Validate(_SpaceHeaters, Nothing)
    End Sub

    ''' <summary>
    ''' Expects SpaceHeatersList to have been assigned, since the primary case reads the secondary
    ''' heater from the list.
    ''' </summary>
    Private Sub HeaterControl_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Below the library version cutoff the backup option is always off, matching the
            ' SystemID setter.
            If EnergyUtil.EnergyLibraryVersion() < #7/1/2026# Then
                ckbHtrBacksUpOtherSystems.Enabled = False
            Else
                If _SystemID = SpaceHeaterList.HeaterUsage.Primary Then
                    ' For the primary heater, backup makes no sense when the secondary has no fuel
                    ' or is marked Essential, so the checkbox is disabled; any other case keeps
                    ' the Enabled state set by SystemID.
                    With _SpaceHeaters(CInt(SpaceHeaterList.HeaterUsage.Secondary))
                        If .Fuel = EnergyUtil.FuelType.None Then
                            ckbHtrBacksUpOtherSystems.Enabled = False 'Not needed if there is no secondary system defined
                        ElseIf .UsageCase = Heater.HeaterUsageCase.Essential Then
                            ckbHtrBacksUpOtherSystems.Enabled = False
                        End If
                    End With
                Else
                    'Allow the user to specify if a secondary system can backup other systems
                    ckbHtrBacksUpOtherSystems.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds every control to its heater property and sets tooltips, enum lists and help keywords;
    ''' runs once per assigned heater list.
    ''' </summary>
    Private Sub SetupBindings()

        SetControlProperties(cboHeaterFuel, "Fuel type for the heating system.", "Fuel", , , "resi-pri-htg-sys")
        ' Only a secondary heater gets the bracketed None choice in its fuel list; the primary
        ' must always have a real fuel.
        If _SystemID = SpaceHeaterList.HeaterUsage.Primary Then
            UI_Helpers.ListControl_SetListDatasource(cboHeaterFuel, GetAvailableFuels(), Nothing, "Value", "", "Name", "ID")
        Else
            UI_Helpers.ListControl_SetListDatasource(cboHeaterFuel, GetAvailableFuels("[None]"), Nothing, "Value", "", "Name", "ID")
        End If
        SetControlProperties(HeaterSelectionControlSpaceHeater, "Select the space heating equipment.", "Equip", , , "resi-htg-equipment")
        SetControlProperties(TextBoxHeaterModel, "Enter the make and model of the heating equipment.", "ModelName", , , "resi-pri-htg-sys")
        SetControlProperties(NumericTextBoxHeaterSizeRating, "Enter the maximum output rating for the equipment (Btu/hr).", "OutputRating", , , "output-rating")
        SetControlProperties(NumericTextBoxHeaterMinSizeRating, "Enter the minimum output for the equipment (Btu/hr).", "MinOutput", , , "output-rating")
        SetControlProperties(ckbHeaterIsModulating, "Can the heater modulate to less than the maximum output?", "IsModulating", , , "output-rating")
        SetControlProperties(ckbHeaterIsSmallestUnitAvailable, "Is this the smallest available unit from the manufacturer in the selected product line?", "IsSmallestSizeAvailable", , , "output-rating")
        SetControlProperties(ckbHeaterHasOSAandTightDamper, "Does the fireplace have outdoor combustion air and tight dampers?", "HasOSAandTightDampers", , , "resi-htg-equipment")
        SetControlProperties(NumericTextBoxAFUE, "Enter the AFUE of the Heating System from GAMA if it is Available.  Can be Left Blank.", "AFUE", , , "htg-sys-efficiency")
        SetControlProperties(NumericTextBoxCombustEffic, "Enter the Combustion Test Efficiency in % if a Test was Done.", "CombustEffic", , , "htg-sys-efficiency")
        ' Enum list names use the nested-type form Outer+Inner, which SetControlProperties turns
        ' into an assembly-qualified type name for AkWarmCalc.
        SetControlProperties(cboHeatPumpRatingType, "Type of efficiency rating", "HeatPumpRatingType", "Enum", "Heater+HeatPumpRating", "htg-sys-efficiency")
        ' Starts bound to the HSPF property; cboHeatPumpRatingType_SelectedValueChanged swaps this
        ' binding to the COP property when a COP rating is chosen.
        SetControlProperties(ntbHeatPumpEfficiency, "Enter the rated efficiency of the Heat Pump.", "HeatPumpRatedHSPF", , , "htg-sys-efficiency")

        SetControlProperties(cboHtrUseCase, "Usage of this system.", "UsageCase", "Enum", "Heater+HeaterUsageCase", "secondary-htg-sys")
        SetControlProperties(ntbHtrFractionLoadServed, "Fraction of load served by this system.", "FractionLoadServed", , , "secondary-htg-sys")
        SetControlProperties(ckbHtrBacksUpOtherSystems, "Does this system heat the same spaces as another system?", "ActsAsBackupForOtherSystems", , , "secondary-htg-sys")

        ' A dotted member binds through the heater's Distribution object; AddDatabinding walks the
        ' same path to find the final property type.
        SetControlProperties(ComboBoxHeatDistribTemperature, "Temperature of the heat distibution medium.", "Distribution.DistribTemperature", "Enum", "HtrDistribution+DistributionTemperature", "htg-sys-distribution")
        SetControlProperties(ckbHeatDistribThermalInertia, "Does the distribution system have 'significant thermal inertia'?", "Distribution.SignificantThermalIntertia", , , "htg-sys-distribution")

        SetControlProperties(RadioGroupBoxHeaterImprovementType, "Select the type of heating system improvement.", "ImproveType", , , "htg-sys-imps")
        SetControlProperties(cboHeaterImprovementFuelType, "Fuel type for the replacement system.", "ImprovementNewFuel", , , "htg-sys-imps")
        UI_Helpers.ListControl_SetListDatasource(cboHeaterImprovementFuelType, GetAvailableFuels(), Nothing, "Value", "", "Name", "ID")

        SetControlProperties(ImprovementInputsControlNewHeater, "New Heating System Improvement Options.", "ImprovementNew", , , "htg-sys-imps")

        SetupHandlers()
        ' Lets pending redraws finish so the validation pass sees controls in their bound state.
        Application.DoEvents() 'Finish redraw of controls before performing validation
        ValidateAllControls(False)

    End Sub
    ''' <summary>
    ''' Applies the tooltip, data binding, optional list source and help keyword to one control, in
    ''' that order, so an enum list is filled after the binding exists and can be resynced with it.
    ''' </summary>
    Private Sub SetControlProperties(ByRef TheControl As Control, _
                                     Optional ByVal CaptionText As String = "", _
                                     Optional ByVal DataBindingMember As String = "", _
                                     Optional ByVal ListSourceType As String = "", _
                                     Optional ByVal ListSource As String = "", _
                                     Optional ByVal HelpKeyword As String = "")

        'Assign the help hints
        If HelpKeyword <> "" Then CaptionText &= " Press F1 for detailed help."
        ' When a help keyword is given, the tooltip gets the F1 hint appended, e.g. "Usage of this
        ' system." becomes "Usage of this system. Press F1 for detailed help."
        If CaptionText <> "" Then ToolTipHints.SetToolTip(TheControl, CaptionText)

        'Assign the data binding
        If DataBindingMember <> "" Then
            Dim BoundControlProperty As String
            ' Chooses by the exact runtime type name, so a subclass with another name falls to
            ' Case Else, shows a message box and binds to "Value".
            Select Case TheControl.GetType.Name
                Case "TextBox", "Label", "MaskedTextBox"
                    BoundControlProperty = "Text"
                Case "RichTextBox"
                    BoundControlProperty = "Text"
                Case "NumericTextBox", "NumericUpDown"
                    BoundControlProperty = "Value"
                Case "ComboBox", "ListBox"
                    BoundControlProperty = "SelectedValue"
                    ' Editable combo boxes are bound by Text instead of SelectedValue.
                    If TypeOf (TheControl) Is ComboBox AndAlso DirectCast(TheControl, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then
                        'A drop down list requires the selected value to be in the list of items to show the value displayed
                        BoundControlProperty = "Text"
                    End If
                Case "CheckBox"
                    BoundControlProperty = "Checked"
                Case "VScrollBar"
                    BoundControlProperty = "Value"
                Case "RadioGroupBox"
                    BoundControlProperty = "Value"
                Case "ImprovementInputsControl"
                    BoundControlProperty = "ImprovementInputs"
                Case "ArithExpressionControl"
                    BoundControlProperty = "ArithExpression"
                Case "DropDownTreeControl"
                    BoundControlProperty = "Value"
                Case "HeaterSelectionControl"
                    BoundControlProperty = "Value"
                Case Else
                    MsgBox("UnHandled Control Type: " & TheControl.GetType.Name)
                    BoundControlProperty = "Value"
            End Select

            Try
                ' Bindings are cleared first, so calling this again on a control replaces its
                ' binding rather than adding a second one.
                AddDatabinding(TheControl, BoundControlProperty, DataBindingMember, True)
            Catch
                MsgBox("Couldn't bind control:" & TheControl.Name)
            End Try

        End If

        'Add list data sources
        If ListSourceType <> "" Then
            Select Case ListSourceType
                Case "Enum"
                    ' E.g. ListSource "Heater+HeaterUsageCase" resolves
                    ' "AkWarmCalc.Heater+HeaterUsageCase, AkWarmCalc", the nested enum type inside
                    ' the AkWarmCalc assembly.
                    UI_Helpers.ListControl_SetEnumDatasource(TheControl, Type.GetType("AkWarmCalc." & ListSource & ", AkWarmCalc"), "", Nothing, True, Nothing, Nothing)

                    Try
                        ' Replacing the list can leave the combo showing nothing, so the bound
                        ' value is read again; errors are ignored, such as a control with no
                        ' binding.
                        TheControl.DataBindings(0).ReadValue() 'This forces a ReadValue to synchronize the list options with the datavalue
                    Catch ex As Exception
                    End Try
                Case "Database"
                    UI_Helpers.ListControl_SetLibraryDatasource(TheControl, EnergyUtil.EnergyLibrary(), ListSource, Nothing, "ValueShort", "")
                Case Else
                    MsgBox("Unhandled list source type: " & ListSourceType)
            End Select
        End If

        If HelpKeyword <> "" Then
            HelpProviderBase.SetHelpKeyword(TheControl, HelpKeyword)
            ' A keyword naming an .htm page opens as a topic; anything else is looked up in the
            ' help keyword index.
            If HelpKeyword.Contains(".htm") Then
                HelpProviderBase.SetHelpNavigator(TheControl, HelpNavigator.Topic)
            Else
                HelpProviderBase.SetHelpNavigator(TheControl, HelpNavigator.KeywordIndex)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Binds one control property to a heater member through the shared binding source, with
    ''' formatting on and blank text for nullable members.
    ''' </summary>
    Protected Sub AddDatabinding(ByRef theControl As Control, _
                                 ByVal theBoundProperty As String, _
                                 ByVal theDatabindingMember As String, _
                                 Optional ByVal ClearAllFirst As Boolean = False)

        If ClearAllFirst Then theControl.DataBindings.Clear()

        'Perform the databinding
        Dim theDataSourceUpdateMode As DataSourceUpdateMode = DataSourceUpdateMode.OnValidation
        If TypeOf theControl Is NumericUpDown Then
            theDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
        End If

        Dim theBinding As New Binding(theBoundProperty, _
                                  _Bindingsource, _
                                  theDatabindingMember, _
                                  True, _
                                  theDataSourceUpdateMode)

        Try
            'Walk the chain of contained objects to find the type of the target databinding member
            '  so we know if it is a nullable type
            Dim ContainedObjectType As System.Type = _Bindingsource.Current.GetType
            ' E.g. "Distribution.DistribTemperature" starts from the Heater type, steps to the
            ' Distribution property's type, then to DistribTemperature's type.
            For Each ContainedObjectMember As String In theDatabindingMember.Split(New Char() {"."c})
                ContainedObjectType = ContainedObjectType.GetProperty(ContainedObjectMember).PropertyType
            Next
            ' For a Nullable(Of T) member, an empty control writes Nothing back and a null value
            ' shows as blank instead of 0; any lookup failure just skips this and the plain
            ' binding is still added.
            If Nullable.GetUnderlyingType(ContainedObjectType) IsNot Nothing Then
                theBinding.DataSourceNullValue = Nothing
                theBinding.NullValue = "" 'Overwrite default null value of 0
            End If
        Catch ex As Exception
            'Fail silently
        End Try

        theControl.DataBindings.Add(theBinding)

    End Sub
    ''' <summary>
    ''' Builds the fuel choices as (description, enum value) pairs, optionally headed by a None
    ''' entry labelled with the given text.
    ''' </summary>
    Private Function GetAvailableFuels(Optional ByVal IncludeNoneChoice As String = "", Optional ByVal InitialValue As Object = Nothing, Optional ByVal IncludeDeprecated As Boolean = True) As List(Of AkWarmUI.UI_Helpers.AkWarmListboxValue)
        Dim fueltype = GetType(EnergyUtil.FuelType)
        Dim listbox_list As New List(Of UI_Helpers.AkWarmListboxValue)
        ' The first entry carries FuelType.None as its value, shown with the caller's label such
        ' as "[None]".
        If IncludeNoneChoice <> "" Then listbox_list.Add(New UI_Helpers.AkWarmListboxValue(IncludeNoneChoice, [Enum].Parse(fueltype, CStr(EnergyUtil.FuelType.None))))
        'Only fuel types found in the library are offered
        For Each fueltypevalue In [Enum].GetValues(fueltype)
            Dim thefueltypeString = GetEnumDescription(CType(fueltypevalue, [Enum]))
            ' Deprecated fuels are dropped only when IncludeDeprecated is False, unless one equals
            ' InitialValue; descriptions in square brackets, such as "[x]", and "Missing" are
            ' always skipped.
            If ((IncludeDeprecated Or Not DataAttributes.Utilities.IsEnumDeprecated(CType(fueltypevalue, [Enum]))) Or fueltypevalue = InitialValue) _
                    AndAlso (Not thefueltypeString Like "[[]*[]]" And thefueltypeString <> "Missing") _
                    Then
                ' A fuel is listed only if the energy library holds at least one FuelInformation
                ' record with that FuelID.
                If (From value In EnergyUtil.EnergyLibrary().GetEnergyLibraryObjectAll(Of FuelInformation)(CType(fueltypevalue, LibraryEnumerations.IncludeTestObjectsOption)) Where value.FuelID = fueltypevalue).Count <> 0 Then
                    listbox_list.Add(New UI_Helpers.AkWarmListboxValue(thefueltypeString, fueltypevalue))
                End If
            End If
        Next fueltypevalue
        Return listbox_list
    End Function
    Private Sub cboHeaterFuel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHeaterFuel.SelectedIndexChanged
        With cboHeaterFuel
            ' With no selection, the equipment picker gets an out-of-range fuel type so it offers
            ' nothing, and all dependent panels are hidden.
            If .SelectedIndex < 0 Then
                HeaterSelectionControlSpaceHeater.FuelType = CType(-99, EnergyUtil.FuelType) 'Force an invalid fuel type
                PanelHeaterInputs.Visible = False
                lblEquipType.Visible = False
                HeaterSelectionControlSpaceHeater.Visible = False
                PanelHeaterImprovements.Visible = False
            ElseIf .SelectedItem.Value = EnergyUtil.FuelType.None Then
                ' The primary heater cannot take None, so the combo is reset from the heater's
                ' stored fuel instead of writing None.
                If _SystemID = SpaceHeaterList.HeaterUsage.Primary Then
                    If cboHeaterFuel.DataBindings.Count > 0 Then cboHeaterFuel.DataBindings(0).ReadValue()
                Else
                    ' A secondary heater set to None is written back, its equipment cleared to -99
                    ' and every dependent panel hidden.
                    If cboHeaterFuel.DataBindings.Count > 0 Then cboHeaterFuel.DataBindings(0).WriteValue()
                    HeaterSelectionControlSpaceHeater.Value = -99
                    HeaterSelectionControlSpaceHeater.FuelType = EnergyUtil.FuelType.None 'Force no fuel type
                    PanelHeaterInputs.Visible = False
                    lblEquipType.Visible = False
                    HeaterSelectionControlSpaceHeater.Visible = False
                    PanelHeaterImprovements.Visible = False
                    GroupBoxHeatDistribution.Visible = False
                End If
            Else
                ' Writes the fuel straight away instead of waiting for validation, so the
                ' equipment check below reads the new fuel.
                If cboHeaterFuel.DataBindings.Count > 0 Then cboHeaterFuel.DataBindings(0).WriteValue()

                'Update the AFUE display
                If .SelectedItem.Value = EnergyUtil.FuelType.Electric Then
                    ' Electric heaters have no combustion test, so that input is hidden and
                    ' zeroed, and the AFUE label asks for a seasonal efficiency instead.
                    lblCombustEffic.Visible = False
                    NumericTextBoxCombustEffic.Visible = False
                    NumericTextBoxCombustEffic.Value = 0.0
                    lblCombustPct.Visible = False
                    lblAFUE.Text = "Seasonal Climate-Adjusted Efficiency if Avail.:"
                    LinkLabelAHRI.Visible = False
                Else
                    lblCombustEffic.Visible = True
                    NumericTextBoxCombustEffic.Visible = True
                    lblCombustPct.Visible = True
                    lblAFUE.Text = "Certified AFUE, if Available:"
                    LinkLabelAHRI.Visible = True
                End If

                ' Filters the equipment picker to the chosen fuel.
                HeaterSelectionControlSpaceHeater.FuelType = CType(.SelectedItem.value, EnergyUtil.FuelType)

                lblEquipType.Visible = True
                HeaterSelectionControlSpaceHeater.Visible = True

                With HeaterSelectionControlSpaceHeater
                    'Remove equipment no longer supported after fuel type has been changed
                    Try
                        If .Value >= 0 Then 'A valid model number has been selected
                            ' An equipment choice whose library EquipTypeID differs from the new
                            ' fuel's category is cleared and written back; library lookup errors
                            ' are swallowed and leave the choice as it is.
                            If EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of SpaceHeatingEquipment)(.Value).EquipTypeID <> EnergyUtil.FuelData(CType(cboHeaterFuel.SelectedItem.Value, EnergyUtil.FuelType)).Category Then
                                'Model number selected doesn't match the fuel type selected
                                .Value = -99 'Clear the model number
                                .DataBindings(0).WriteValue()
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End With
            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs whenever equipment changes; a negative value means none is chosen, so the heater's
    ''' improvement type is reset to None and the inputs are hidden.
    ''' </summary>
    Private Sub HeaterSelectionControlSpaceHeater_SelectionChanged() Handles HeaterSelectionControlSpaceHeater.SelectionChanged
        If HeaterSelectionControlSpaceHeater.Value < 0 Then
            PanelHeaterInputs.Visible = False
            GroupBoxHeatDistribution.Visible = False
            PanelHeaterImprovements.Visible = False
            _Datasource.ImproveType = Heater.HtrImproveType.None
            ckbHeaterHasOSAandTightDamper.Visible = False
        Else
            ' The equipment ID must reach the heater before the lines below read .Equip from it.
            If HeaterSelectionControlSpaceHeater.DataBindings.Count > 0 Then HeaterSelectionControlSpaceHeater.DataBindings(0).WriteValue()

            'Update the rest of the screen now that the required data is available
            With _Datasource
                ' Both fuel and equipment must be positive before library data is used; otherwise
                ' the Else branch marks the distribution invalid.
                If .Fuel > 0 And .Equip > 0 Then

                    'Enable the heat distribution based on the equipment's distribution type
                    .Distribution.DistribType = CType(EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of SpaceHeatingEquipment)(.Equip).DistribType, HtrDistribution.DistributionType)
                    If .Distribution.DistribType <> HtrDistribution.DistributionType.Missing Then
                        SetHeatDistributionSummary()

                        GroupBoxHeatDistribution.Visible = True
                        ' Only forced-air and hydronic systems ask for thermal inertia and medium
                        ' temperature; other types get them reset to False and -99 and written
                        ' back, so the hidden inputs hold no stale values.
                        If (.Distribution.DistribType = HtrDistribution.DistributionType.Forced_Air OrElse .Distribution.DistribType = HtrDistribution.DistributionType.Hydronic) Then
                            ckbHeatDistribThermalInertia.Visible = True
                            ComboBoxHeatDistribTemperature.Visible = True
                            LabelHeatDistribTemperature.Visible = True
                        Else
                            Try
                                ckbHeatDistribThermalInertia.Checked = False 'Set to no thermal inertia
                                ckbHeatDistribThermalInertia.DataBindings(0).WriteValue()
                                ComboBoxHeatDistribTemperature.SelectedValue = CType(-99, HtrDistribution.DistributionTemperature)
                                ComboBoxHeatDistribTemperature.DataBindings(0).WriteValue()
                            Catch
                            End Try
                            ckbHeatDistribThermalInertia.Visible = False
                            ComboBoxHeatDistribTemperature.Visible = False
                            LabelHeatDistribTemperature.Visible = False
                        End If
                    Else
                        ' A Missing distribution type gets the same reset, and the whole
                        ' distribution group is hidden.
                        ckbHeatDistribThermalInertia.Checked = False 'Set to no thermal inertia
                        ckbHeatDistribThermalInertia.DataBindings(0).WriteValue()
                        ComboBoxHeatDistribTemperature.SelectedValue = CType(-99, HtrDistribution.DistributionTemperature)
                        ComboBoxHeatDistribTemperature.DataBindings(0).WriteValue()
                        GroupBoxHeatDistribution.Visible = False
                    End If

                    'Update the installed upgrade device list
                    CheckedListBoxHeaterInstalledUpgrades.Items.Clear()
                    ' Installed flags are read by list position CInt(UpgradeType), so
                    ' UpgradeDevices must be ordered with each device at the index of its enum
                    ' value.
                    For Each possibleupgrade In .PossibleHeaterUpradeDevices
                        CheckedListBoxHeaterInstalledUpgrades.Items.Add(possibleupgrade.UpgradeType, _Datasource.UpgradeDevices(CInt(possibleupgrade.UpgradeType)).Installed)
                    Next
                    If CheckedListBoxHeaterInstalledUpgrades.Items.Count = 0 Then
                        GroupBoxHeaterUpgradeDevicesPresent.Visible = False
                    Else
                        With CheckedListBoxHeaterInstalledUpgrades
                            'Size the list to fit all of its items
                            .ClientSize = New Size(.ClientSize.Width, .GetItemRectangle(0).Height * .Items.Count)
                        End With
                        GroupBoxHeaterUpgradeDevicesPresent.Visible = True
                    End If

                    'Manage the devices with improvements
                    UpdateHeaterUpgradeImprovementsGrid()

                    'Update OSA and Tight Damper checkbox
                    If .NeedsOSAandTightDampers Then
                        ckbHeaterHasOSAandTightDamper.Visible = True
                    Else
                        ckbHeaterHasOSAandTightDamper.Visible = False
                    End If
                    'Update the AFUE input panel
                    If .Fuel <> EnergyUtil.FuelType.Electric Then
                        PanelHtrCombustionInputs.Visible = True
                    Else
                        PanelHtrCombustionInputs.Visible = False
                    End If

                    'Update the heat pump specific inputs
                    If EnergyUtil.EnergyLibraryVersion() > #7/1/2026# Then
                        ' The library's HeatPump code decides the rating choices: code 2 and code
                        ' 4 each configure the rating combo and rating label differently, and any
                        ' other value hides the heat pump panel.
                        Select Case .LibraryInfo.HeatPump
                            Case 2
                                PanelHtrHeatPumpInputs.Visible = True
                                lblHtrOutputRatingSpecs.Text = "(at 32° F Entering Water Temperature)"
                                UI_Helpers.ListControl_SetEnumDatasource(cboHeatPumpRatingType, Type.GetType("AkWarmCalc.Heater+HeatPumpRating, AkWarmCalc"), "", Nothing, True, {Heater.HeatPumpRating.COP_32F_EWT}, Nothing)
                            Case 4
                                PanelHtrHeatPumpInputs.Visible = True
                                lblHtrOutputRatingSpecs.Text = "(use AHRI's published max capacity at 5° F)"
                                ' Under code 4, forced-air and hydronic systems pass COP_5F_OAT in
                                ' the same argument as code 2 does; other distributions pass
                                ' COP_32F_EWT in the next argument instead.
                                If (.Distribution.DistribType = HtrDistribution.DistributionType.Forced_Air OrElse .Distribution.DistribType = HtrDistribution.DistributionType.Hydronic) Then
                                    UI_Helpers.ListControl_SetEnumDatasource(cboHeatPumpRatingType, Type.GetType("AkWarmCalc.Heater+HeatPumpRating, AkWarmCalc"), "", Nothing, True, {Heater.HeatPumpRating.COP_5F_OAT}, Nothing)
                                Else
                                    UI_Helpers.ListControl_SetEnumDatasource(cboHeatPumpRatingType, Type.GetType("AkWarmCalc.Heater+HeatPumpRating, AkWarmCalc"), "", Nothing, True, Nothing, {Heater.HeatPumpRating.COP_32F_EWT})
                                End If
                            Case Else 'Not available, including none defined
                                PanelHtrHeatPumpInputs.Visible = False 'No heat pump efficiency values apply
                                If (.Distribution.DistribType = HtrDistribution.DistributionType.Forced_Air OrElse .Distribution.DistribType = HtrDistribution.DistributionType.Hydronic) Then
                                    lblHtrOutputRatingSpecs.Text = "(use DOE or CSA, not I-B-R)"
                                Else
                                    lblHtrOutputRatingSpecs.Text = ""
                                End If
                        End Select
                    Else
                        ' Below the library version cutoff no heat pump inputs exist, and the
                        ' combustion panel is shown whatever the fuel.
                        PanelHtrHeatPumpInputs.Visible = False
                        PanelHtrCombustionInputs.Visible = True
                        If (.Distribution.DistribType = HtrDistribution.DistributionType.Forced_Air OrElse .Distribution.DistribType = HtrDistribution.DistributionType.Hydronic) Then
                            lblHtrOutputRatingSpecs.Text = "(use DOE or CSA, not I-B-R)"
                        Else
                            lblHtrOutputRatingSpecs.Text = ""
                        End If
                    End If

                    'Allow improvements to be specified
                    PanelHeaterInputs.Visible = True
                    PanelHeaterImprovements.Visible = True

                Else
                    'No fuel type, so reset the heat distribution so values are marked invalid
                    .Distribution.DistribType = CType(-99, HtrDistribution.DistributionType)
                    GroupBoxHeatDistribution.Visible = False

                    .ImproveType = Heater.HtrImproveType.None
                End If
            End With
        End If
    End Sub
    Private Sub ckbHeaterIsModulating_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbHeaterIsModulating.CheckedChanged
        ' The handler writes the flag to the heater first, then re-reads the minimum output in
        ' case the heater changed it, and shows the minimum rating only for modulating units.
        Dim ckb As CheckBox = CType(sender, CheckBox)
        If ckbHeaterIsModulating.DataBindings.Count > 0 Then ckbHeaterIsModulating.DataBindings(0).WriteValue()
        If NumericTextBoxHeaterMinSizeRating.DataBindings.Count > 0 Then NumericTextBoxHeaterMinSizeRating.DataBindings(0).ReadValue()
        lblHeaterMinimumRating.Visible = ckb.Checked
        NumericTextBoxHeaterMinSizeRating.Visible = ckb.Checked
    End Sub
    Private Sub tbrHeaterUseFraction_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbrHeaterUseFraction.Scroll
        'NOTE, by using an event vs. databind, this box does not refresh if value is loaded from other form elements
        ntbHtrFractionLoadServed.Value = tbrHeaterUseFraction.Value / 100.0
        ntbHtrFractionLoadServed.DataBindings(0).WriteValue()
    End Sub
    Private Sub ntbHtrFractionLoadServed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ntbHtrFractionLoadServed.Validating
        ' Values above 1 are cut to 1 before the binding writes them; values below 0 are not
        ' changed here.
        If ntbHtrFractionLoadServed.Value > 1 Then ntbHtrFractionLoadServed.Value = 1
    End Sub
    Private Sub ntbHtrFractionLoadServed_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntbHtrFractionLoadServed.TextChanged
        If Not tbrHeaterUseFraction.Focused Then 'Avoid overwriting the slider position while it is being moved
            Try
                ' E.g. 0.35 moves the slider to 35; CInt rounds halves to the nearest even number,
                ' and values outside the slider's range throw and are ignored.
                tbrHeaterUseFraction.Value = CInt(ntbHtrFractionLoadServed.Value * 100)
            Catch ex As Exception
                'Leave the slider unchanged for invalid values
            End Try
        End If
    End Sub
    Private Sub ntbHeatPumpEfficiency_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntbHeatPumpEfficiency.Validated
        ' Validation runs again after each efficiency entry, because the capacity figures depend
        ' on it.
        ValidateAllControls(False) 'Need to recalc the heating system capacity numbers
    End Sub
    ''' <summary>
    ''' Both COP ratings store their value in HeatPumpRatedCOP and every other rating uses
    ''' HeatPumpRatedHSPF, so the efficiency box is rebound to match the chosen rating.
    ''' </summary>
    Private Sub cboHeatPumpRatingType_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHeatPumpRatingType.SelectedValueChanged
        Dim bindingMember As String
        If cboHeatPumpRatingType.SelectedValue = Heater.HeatPumpRating.COP_32F_EWT _
                OrElse cboHeatPumpRatingType.SelectedValue = Heater.HeatPumpRating.COP_5F_OAT Then
            bindingMember = "HeatPumpRatedCOP"
        Else
            bindingMember = "HeatPumpRatedHSPF"
        End If
        With ntbHeatPumpEfficiency
            Dim TheBinding As Binding = .DataBindings("Value")
            If TheBinding IsNot Nothing Then
                ' Rebinds only when the field really changes, so reselecting the same rating type
                ' keeps the existing binding.
                If TheBinding.BindingMemberInfo.BindingField <> bindingMember Then
                    .DataBindings.Remove(TheBinding)
                    Dim newbinding As New Binding(("Value"), _
                                  _Bindingsource, _
                                    bindingMember, _
                                  True)

                    ' The new binding gets the same null handling AddDatabinding gives nullable
                    ' members, but keeps Binding's default update mode.
                    newbinding.DataSourceNullValue = Nothing
                    newbinding.NullValue = "" 'Overwrite default null value of 0
                    .DataBindings.Add(newbinding)
                End If
            End If
        End With
    End Sub
    Private Sub CheckedListBoxHeaterInstalledUpgrades_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles CheckedListBoxHeaterInstalledUpgrades.Format
        ' Shows each upgrade type by its enum description; an empty description leaves the default
        ' text.
        If TypeOf e.Value Is HtrUpgradeDevice.Upgrade Then
            Dim thedescription As String = GetEnumDescription(CType(e.Value, [Enum]))
            If thedescription <> "" Then e.Value = thedescription
        End If
    End Sub
    Private Sub CheckedListBoxHeaterInstalledUpgrades_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBoxHeaterInstalledUpgrades.ItemCheck
        Dim theUpgradeType As HtrUpgradeDevice.Upgrade = CType(CheckedListBoxHeaterInstalledUpgrades.Items(e.Index), HtrUpgradeDevice.Upgrade)
        ' ItemCheck fires before the check state changes, so NewValue is used; any state other
        ' than Unchecked, which is 0, counts as installed.
        _Datasource.UpgradeDevices(CInt(theUpgradeType)).Installed = e.NewValue <> 0
        ' Rebuilding the grid drops devices that are now installed and adds back ones that were
        ' removed.
        UpdateHeaterUpgradeImprovementsGrid()
    End Sub
    Private Sub CheckedListBoxHeaterInstalledUpgrades_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBoxHeaterInstalledUpgrades.SelectedIndexChanged
        ' Clears the selection at once so that only the check mark shows which devices are
        ' installed.
        CheckedListBoxHeaterInstalledUpgrades.SelectedIndex = -1 'Disable the selected item highlight
    End Sub
    Private Sub ButtonEditHeatDistribution_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEditHeatDistribution.Click
        Using theDialog As New DialogHeatDistribution
            ' The dialog edits the heater's Distribution object; on OK it is assigned back and the
            ' summary text is rebuilt.
            theDialog.Distribution = _Datasource.Distribution
            If theDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                'Update the data source and the summary
                _Datasource.Distribution = theDialog.Distribution
                SetHeatDistributionSummary()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Builds the multi-line summary, e.g. "25% in Unconditioned Space, Insulated" then "0% in
    ''' Semi-conditioned Space, Uninsulated"; duct lines follow only for forced-air or hydronic
    ''' systems.
    ''' </summary>
    Private Sub SetHeatDistributionSummary()
        'Build the display text
        Dim HCtext As String = ""
        With _Datasource.Distribution
            HCtext &= .LocationPctUnCondx & "% in Unconditioned Space"
            If .InsulatedUnCondx Then
                HCtext &= ", Insulated"
            Else
                HCtext &= ", Uninsulated"
            End If
            HCtext &= ControlChars.NewLine & .LocationPctSemiCondx & "% in Semi-conditioned Space"
            If .InsulatedSemiCondx Then
                HCtext &= ", Insulated"
            Else
                HCtext &= ", Uninsulated"
            End If
            If (.DistribType = HtrDistribution.DistributionType.Forced_Air OrElse .DistribType = HtrDistribution.DistributionType.Hydronic) Then
                HCtext &= ControlChars.NewLine & "Duct Quality: " & .DuctQuality.ToString
                ' The leak test line appears only when a positive value was entered, formatted to
                ' two decimals, e.g. 12.5 shows as "12.50 cfm".
                If .DuctLeakTest > 0 Then HCtext &= ControlChars.NewLine & "Duct Leakage Test: " & Format(.DuctLeakTest, "0.00") & " cfm"
                If .MeetsIECCreducedLeakage Then
                    HCtext &= ControlChars.NewLine & "Meets IECC Reduced Leakage Spec"
                Else
                    HCtext &= ControlChars.NewLine & "Does Not Meet IECC Reduced Leakage Spec"
                End If
            End If
        End With
        LabelHeatDistributionSummary.Text = HCtext
    End Sub
    Private Sub optHeaterImproveType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHeaterImproveTypeNew.CheckedChanged, optImproveTypeNone.CheckedChanged, optImproveTypeUpgrade.CheckedChanged
        ' Commits pending control edits to the heater before the improvement panels change.
        _Bindingsource.EndEdit() 'Force a save of the control
        If optImproveTypeNone.Checked Then
            PanelHeatingSystemReplacement.Visible = False
            PanelHeatingSystemUpgrade.Visible = False
            ' Choosing None or Upgrade sets the new-heater improvement ID to -9; choosing New
            ' leaves it as it was.
            _Datasource.ImprovementNew.ImproveID = -9
        ElseIf optImproveTypeUpgrade.Checked Then
            PanelHeatingSystemReplacement.Visible = False
            PanelHeatingSystemUpgrade.Visible = True
            _Datasource.ImprovementNew.ImproveID = -9
        Else
            PanelHeatingSystemReplacement.Visible = True
            PanelHeatingSystemUpgrade.Visible = False

        End If
    End Sub
    Private Sub cboHeaterImprovementFuelType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHeaterImprovementFuelType.SelectedIndexChanged
        ' Commits pending edits before the replacement list is rebuilt.
        _Bindingsource.EndEdit() 'Force a save of the control

        With cboHeaterImprovementFuelType
            If .SelectedIndex < 0 OrElse .SelectedItem.Value = EnergyUtil.FuelType.None Then
                ImprovementInputsControlNewHeater.Visible = False
            Else
                ' Lists active HeaterReplacement library records whose EquipTypeID equals the
                ' chosen fuel's category, sorted by their Order field.
                UI_Helpers.ListControl_SetListDatasource(ImprovementInputsControlNewHeater, _
                                               EnergyUtil.EnergyLibrary().GetEnergyLibraryObjects("HeaterReplacement", _
                                               "Active = True And EquipTypeID = " & CInt(EnergyUtil.FuelData(CType(.SelectedItem.value, EnergyUtil.FuelType)).Category), _
                                               "Order"), Nothing, "ValueShort", "", "Name", "ID")
                ImprovementInputsControlNewHeater.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the upgrade grid with one row per possible upgrade that is not yet installed:
    ''' device type, its current improvement ID in the evaluate column, and the "Edit..." button
    ''' text.
    ''' </summary>
    Private Sub UpdateHeaterUpgradeImprovementsGrid()
        'Manage the devices with improvements
        With DataGridViewHeaterUpgradeImprovements.Rows
            .Clear()
            For Each possibleupgrade In _Datasource.PossibleHeaterUpradeDevices
                'Only list upgrades that are not already installed
                If Not _Datasource.UpgradeDevices(CInt(possibleupgrade.UpgradeType)).Installed Then
                    Dim theUpgradeType As HtrUpgradeDevice.Upgrade = possibleupgrade.UpgradeType
                    .Add(possibleupgrade.UpgradeType, _Datasource.UpgradeDevices.Find(Function(x) x.UpgradeType = theUpgradeType).ImprovementInfo.ImproveID, "Edit...")
                End If
            Next
        End With
    End Sub
    Private Sub DataGridViewHeaterUpgradeImprovements_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewHeaterUpgradeImprovements.CellContentClick
        'Code triggered by the Details Button
        If e.RowIndex >= 0 Then
            With DataGridViewHeaterUpgradeImprovements
                ' The details button opens the device dialog; its result goes into the evaluate
                ' cell, which in turn fires CellValueChanged.
                If .Columns(e.ColumnIndex).Name = "ColumnDetails" Then
                    Dim theRow As DataGridViewRow = .Rows(e.RowIndex)
                    theRow.Cells("ColumnEvaluate").Value = ShowHeaterUpgradeImprovementsDialog(CType(theRow.Cells("ColumnUpgradeDevice").Value, HtrUpgradeDevice.Upgrade), CBool(theRow.Cells("ColumnEvaluate").Value))
                End If
            End With
        End If
    End Sub
    Private Sub DataGridViewHeaterUpgradeImprovements_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewHeaterUpgradeImprovements.CellValueChanged
        'Code triggered by the evaluate checkbox
        If e.RowIndex >= 0 Then
            With DataGridViewHeaterUpgradeImprovements
                If .Columns(e.ColumnIndex).Name = "ColumnEvaluate" Then
                    Dim theRow As DataGridViewRow = .Rows(e.RowIndex)
                    ' A checked box sets the device's improvement ID to -1 and an unchecked one to
                    ' 0, matching the ShowHeaterUpgradeImprovementsDialog convention that nonzero
                    ' means evaluate.
                    If theRow.Cells("ColumnEvaluate").Value = True Then
                        _Datasource.UpgradeDevices.Find(Function(x) x.UpgradeType = theRow.Cells("ColumnUpgradeDevice").Value).ImprovementInfo.ImproveID = -1
                        ' The dialog opens only when the user ticked the cell, not when code set
                        ' the value, so the dialog's own result does not open it again.
                        If DataGridViewHeaterUpgradeImprovements.IsCurrentCellInEditMode Then _
                            theRow.Cells("ColumnEvaluate").Value = ShowHeaterUpgradeImprovementsDialog(CType(theRow.Cells("ColumnUpgradeDevice").Value, HtrUpgradeDevice.Upgrade), CBool(theRow.Cells("ColumnEvaluate").Value))
                    Else
                        _Datasource.UpgradeDevices.Find(Function(x) x.UpgradeType = theRow.Cells("ColumnUpgradeDevice").Value).ImprovementInfo.ImproveID = 0
                    End If
                    ' Refreshes the improvement type radio group from the heater after the device
                    ' change.
                    RadioGroupBoxHeaterImprovementType.DataBindings(0).ReadValue()
                End If
            End With
        End If
    End Sub
    Private Sub DataGridViewHeaterUpgradeImprovements_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewHeaterUpgradeImprovements.CurrentCellDirtyStateChanged
        'Commit changes right away, else the checkbox does not update until after the user clicks another cell
        With DataGridViewHeaterUpgradeImprovements
            ' Commits a checkbox change at once, so CellValueChanged fires on the click rather
            ' than when the user leaves the cell.
            If .IsCurrentCellDirty Then .CommitEdit(DataGridViewDataErrorContexts.Commit)
        End With
    End Sub
    Private Sub DataGridViewHeaterUpgradeImprovements_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewHeaterUpgradeImprovements.CellFormatting
        ' Marks the formatting as applied so the grid shows the enum description instead of the
        ' enum name.
        If TypeOf e.Value Is HtrUpgradeDevice.Upgrade Then
            Dim thedescription As String = GetEnumDescription(CType(e.Value, [Enum]))
            If thedescription <> "" Then
                e.Value = thedescription
                e.FormattingApplied = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the improvement inputs dialog for one upgrade device and returns whether it should be
    ''' evaluated; cancelling returns the value passed in.
    ''' </summary>
    Private Function ShowHeaterUpgradeImprovementsDialog(ByVal theUpgradeType As HtrUpgradeDevice.Upgrade, ByVal EvaluateSelected As Boolean) As Boolean
        Using theDialog As New ImprovementInputsDialog
            'a) Setup primary screen fields
            With theDialog
                UI_Helpers.ListControl_SetEnumDatasource(.ImprovementInputsControl1, GetType(UI_Helpers.UI_YesNo), "", Nothing, True, Nothing, Nothing)
            End With
            'b) Get the simulation data
            Dim TheDeviceInfo As HtrUpgradeDevice = _Datasource.UpgradeDevices.Find(Function(x) x.UpgradeType = theUpgradeType)
            Dim TheImprovementInputs As ImprovementInputs = TheDeviceInfo.ImprovementInfo
            ' CShort turns True into -1 and False into 0, so the dialog starts with the evaluate
            ' flag set to the current grid state.
            TheImprovementInputs.ImproveID = CShort(EvaluateSelected)
            theDialog.ImprovementInputsControl1.ImprovementInputs = TheImprovementInputs
            theDialog.ImprovementInputsControl1.LocationProvider = _LocationProvider
            theDialog.ImprovementInputsControl1.LibraryCostsProvider = TheDeviceInfo

            'Customize labels and matching help
            theDialog.ImprovementInputsControl1.IDLabel = "Evaluate installing a " & theUpgradeType.ToString & "?" 'Customize the label to the specific device
            theDialog.ImprovementInputsControl1.BoilerplateCategory = "htgupgrade"

            'Process the dialog result
            If theDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' On OK the device's improvement inputs are replaced with the dialog's, and any
                ' nonzero improvement ID is reported as selected for evaluation.
                _Datasource.UpgradeDevices.Find(Function(x) x.UpgradeType = theUpgradeType).ImprovementInfo = CType(theDialog.ImprovementInputsControl1.ImprovementInputs, ImprovementInputs)
                Return CType(theDialog.ImprovementInputsControl1.ImprovementInputs, ImprovementInputs).ImproveID <> 0
            Else
                Return EvaluateSelected
            End If
        End Using
    End Function

End Class
