' Loads a project's building inputs into the Building form and keeps the two in step through data
' binding. Home_Load runs BindProject, which points BindingToHome at the building inputs and wires
' each field through SetControlProperties. SetControlProperties picks the bound property from the
' control type, attaches parse and completion handlers, fills list sources and registers help
' keywords. The retrofit HVAC and ventilation editors are wired either by the "Same as Existing"
' handlers or by SetupProposedHVACbindings and SetupProposedVentBindings. Status text flows from
' control focus and user-control events up to an MDImain parent, and each activation puts back
' this form's energy library version and location into the shared EnergyUtil.
Imports AkWarmUI.UI_Helpers
Imports AkWarmEnergyLibraryEntities
Imports AkWarmEnergyLibrary
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.IO
Imports AkWarmCalc
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Building
    Inherits System.Windows.Forms.Form

    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents Label40 As System.Windows.Forms.Label

    ''' <summary>
    ''' Points the retrofit HVAC editors and the retrofit outside-air field at the proposed system
    ''' instead of the existing one. The two list-change calls run only after the new plant lists
    ''' are assigned.
    ''' </summary>
    Private Sub SetupProposedHVACbindings()

        Dim CurrentBuildingInputs = ThisAkWarmProject.Bldg.BldgInputs

        RetrofitHeatPlantListControl.HeatPlantList = CurrentBuildingInputs.HVACsystemExistingProposed.ProposedSystem.HtPlantList
        RetrofitCoolingPlantListControl.CoolPlantList = CurrentBuildingInputs.HVACsystemExistingProposed.ProposedSystem.ClgPlantList
        RetrofitDistributionListControl.DistributionList = CurrentBuildingInputs.HVACsystemExistingProposed.ProposedSystem.ThermalDistributionList
        Me.HeatPlantListChangeProposed()
        Me.CoolingPlantListChangeProposed()

        RetrofitDHWsystemControl.DHWbindingSource.DataSource = CurrentBuildingInputs.HVACsystemExistingProposed.ProposedSystem.DHWsys


        ' This can run more than once on the same control, for example after "Same as Existing" is
        ' unchecked. WinForms rejects a second binding to the same property, and that rejection
        ' would end in the "Couldn't bind control" message, so the old binding is cleared first.
        RetrofitOutsideAirCoolingNumeric.DataBindings.Clear()
        ' The path has three members, so SetControlProperties binds this field to the building
        ' inputs object itself rather than to BindingToHome.
        SetControlProperties(RetrofitOutsideAirCoolingNumeric, , "Home", "HVACsystemExistingProposed.ProposedSystem.OutsideAirCoolingCFMperFt2")
    End Sub
    ''' <summary>
    ''' Only the list changes here; the retrofit editor's ScheduleList is set once in BindProject.
    ''' </summary>
    Private Sub SetupProposedVentBindings()

        Dim CurrentBuildingInputs = ThisAkWarmProject.Bldg.BldgInputs

        RetrofitVentilationListControl.VentList = CurrentBuildingInputs.VentSysPrePost.ProposedSystem

    End Sub
    ''' <summary>
    ''' Each optional string left empty skips its step. A caption sets the tooltip and status text,
    ''' an object and member pair adds a binding, a list source fills the list, and a help keyword
    ''' registers F1 help. A binding failure is reported and the remaining steps still run.
    ''' </summary>
    Private Sub SetControlProperties(ByRef TheControl As Control, Optional CaptionText As String = "", Optional DataBindingObject As String = "", Optional DataBindingMember As String = "", Optional ListSourceType As String = "", Optional ListSource As String = "", Optional HelpKeyword As String = "", Optional InitialValue As Object = Nothing)

        ' With an empty caption and a help keyword, the caption becomes " Press F1 for detailed
        ' help." with a leading space, so the tooltip is still set.
        If HelpKeyword <> "" Then CaptionText = CaptionText & " Press F1 for detailed help."

        If CaptionText <> "" Then
            ToolTipHints.SetToolTip(TheControl, CaptionText)
            ' The tooltip text doubles as the status bar text while focus is in the control.
            AddStatusHandlers(TheControl)
        End If

        If (DataBindingObject <> "" And DataBindingMember <> "") Then

            Dim DataSourceObj As Object
            Select Case DataBindingObject
                ' For example, "VentSysPrePost.ProposedCost" splits into 2 parts and binds through
                ' BindingToHome, while
                ' "HVACsystemExistingProposed.ExistingSystem.OutsideAirCoolingCFMperFt2" splits
                ' into 3 and binds to BindingToHome.DataSource.
                Case "Home"
                    ' Mono's BindingSource follows a path of at most two members; the building
                    ' itself follows longer ones.
                    DataSourceObj = If(DataBindingMember.Split("."c).Length > 2, BindingToHome.DataSource, BindingToHome)
                ' BindingToShellComponents holds the ShellComponent type until the grid fills it,
                ' so these bindings follow whichever component is current.
                Case "ShellComponent"
                    DataSourceObj = BindingToShellComponents
                Case Else
                    MsgBox("Unhandled data binding object: " & DataBindingObject)
                    DataSourceObj = Nothing
                    Debugger.Break()
            End Select

            'get the usual default property that we want to bind
            Dim DefaultBindingProperty As String

            ' This matches on the simple type name, not on inheritance. A control subclass with
            ' another name falls to Case Else and gets a message plus a Text binding.
            Select Case TheControl.GetType().Name
                Case "TextBox", "Label", "MaskedTextBox", "RichTextBox"
                    DefaultBindingProperty = "Text"
                Case "ComboBox", "ListBox"
                    DefaultBindingProperty = "SelectedValue"
                    ' A ListBox, or a ComboBox in DropDownList style, binds SelectedValue. An
                    ' editable ComboBox binds Text so typed entries that match no list item still
                    ' reach the building.
                    Dim cb As ComboBox = TryCast(TheControl, ComboBox)
                    If cb IsNot Nothing Then
                        If Not cb.DropDownStyle = ComboBoxStyle.DropDownList Then
                            DefaultBindingProperty = "Text"
                        End If
                    End If
                Case "CheckBox"
                    DefaultBindingProperty = "Checked"
                Case "NumericUpDown"
                    DefaultBindingProperty = "Value"
                Case "NumericTextBox"
                    DefaultBindingProperty = "Value"
                Case "DateTimePicker"
                    DefaultBindingProperty = "Value"
                Case "RadioGroupBox"
                    DefaultBindingProperty = "Value"
                Case "ImprovementInputsControl"
                    DefaultBindingProperty = "ImprovementInputs"
                Case "ArithExpressionControl"
                    DefaultBindingProperty = "ArithExpression"
                Case "HeaterSelectionControl"
                    DefaultBindingProperty = "Value"
                Case "BoilerplateSelectionControl"
                    DefaultBindingProperty = "SelectedBoilerplate"
                Case Else
                    MsgBox("UnHandled Control Type: " & TheControl.GetType.Name)
                    DefaultBindingProperty = "Text"
            End Select

            ' Bad member paths and duplicate bindings throw here. The control is then left unbound
            ' after a message, and list and help setup continue.
            Try
                ' These two controls write back on every value change. All other controls use the
                ' Binding default, which writes when the control validates, usually on losing
                ' focus.
                If TheControl.GetType().Name = "DateTimePicker" Or TheControl.GetType().Name = "NumericUpDown" Then
                    Dim NewBinding = New Binding(DefaultBindingProperty, DataSourceObj, DataBindingMember, True, DataSourceUpdateMode.OnPropertyChanged)
                    AddHandler NewBinding.Parse, AddressOf AkWarmUI.UI_Helpers.ParseEmptyAsMissing
                    AddHandler NewBinding.BindingComplete, AddressOf Control_BindingComplete
                    TheControl.DataBindings.Add(NewBinding)
                Else
                    Dim NewBinding = New Binding(DefaultBindingProperty, DataSourceObj, DataBindingMember, True)
                    AddHandler NewBinding.Parse, AddressOf AkWarmUI.UI_Helpers.ParseEmptyAsMissing
                    AddHandler NewBinding.BindingComplete, AddressOf Control_BindingComplete
                    TheControl.DataBindings.Add(NewBinding)
                End If
                ' Mono's Binding drops the formatting its constructor is given, and without it no
                ' BindingComplete is raised: an edit would not validate the building again.
                TheControl.DataBindings(TheControl.DataBindings.Count - 1).FormattingEnabled = True

            Catch ex As Exception
                MsgBox("Couldn't bind control:" & TheControl.Name)
            End Try

        End If

        ' ListSourceType is only read when ListSource is non-empty.
        If ListSource <> "" Then
            Select Case ListSourceType
                Case "Enum"
                    ' The type name is built for reflection, so "BuildingInputs+AudType" becomes
                    ' "AkWarmCalc.BuildingInputs+AudType, AkWarmCalc", where "+" marks a nested
                    ' type. An unknown name makes Type.GetType return Nothing.
                    AkWarmUI.UI_Helpers.ListControl_SetEnumDatasource(TheControl, Type.GetType("AkWarmCalc." & ListSource & ", AkWarmCalc"), "", InitialValue, False, Nothing, Nothing)
                Case "Database"
                    AkWarmUI.UI_Helpers.ListControl_SetLibraryDatasource(TheControl, EnergyUtil.EnergyLibrary(), ListSource, Nothing, "ValueShort", "")
                Case ""
                    'do nothing
                Case Else
                    MsgBox("Unhandled list source type: " & ListSourceType)
            End Select
        End If

        'handle any external help
        If HelpKeyword <> "" Then

            Dim ExistingHelpKeyword As String = HelpProvider1.GetHelpKeyword(TheControl)

            HelpProvider1.SetHelpKeyword(TheControl, HelpKeyword)

            ' A keyword naming an .htm page opens that topic directly; any other keyword is looked
            ' up in the help index.
            If HelpKeyword.Contains(".htm") Then
                HelpProvider1.SetHelpNavigator(TheControl, HelpNavigator.Topic)
            Else
                HelpProvider1.SetHelpNavigator(TheControl, HelpNavigator.KeywordIndex)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Pairs focus events with the status bar: entering shows the control's tooltip and leaving
    ''' clears it.
    ''' </summary>
    Private Sub AddStatusHandlers(theControl As Control)
        AddHandler theControl.Enter, AddressOf UpdateStatusOnControlEnter
        AddHandler theControl.Leave, AddressOf UpdateStatusOnControlLeave
    End Sub

    Private Sub UpdateStatusOnControlEnter(sender As Object, e As EventArgs)
        UpdateStatusText(ToolTipHints.GetToolTip(CType(sender, Control)))
    End Sub

    Private Sub UpdateStatusOnControlLeave(sender As Object, e As EventArgs)
        UpdateStatusText("")
    End Sub

    ''' <summary>
    ''' The text is dropped when the parent form is not an MDImain, for example when the form has no
    ''' parent.
    ''' </summary>
    Private Sub UpdateStatusText(StatusText As String)
        Dim theForm = TryCast(Me.ParentForm, MDImain)
        If theForm IsNot Nothing Then theForm.UpdateStatusText(StatusText)
    End Sub
    ''' <summary>
    ''' Status messages raised by the embedded user controls take the same route to the MDImain
    ''' status bar as this form's own controls.
    ''' </summary>
    Private Sub UpdateStatusFromUserControls(theText As String) Handles ElectricalLoadsControlHome.UpdateStatusText, _
                ctlBldgSpaceList.UpdateStatusText, _
                FuelUseListControl.UpdateStatusText, _
                ExistingHeatPlantListControl.UpdateStatusText, _
                ExistingDistributionListControl.UpdateStatusText, _
                ExistingDHWsystemControl.UpdateStatusText, _
                ExistingCoolingPlantListControl.UpdateStatusText, _
                RetrofitHeatPlantListControl.UpdateStatusText, _
                RetrofitCoolingPlantListControl.UpdateStatusText, _
                RetrofitDistributionListControl.UpdateStatusText, _
                RetrofitDHWsystemControl.UpdateStatusText, _
                BldgAirLeakageControl.UpdateStatusText, _
                ExistingVentilationListControl.UpdateStatusText, _
                RetrofitVentilationListControl.UpdateStatusText


        UpdateStatusText(theText)
    End Sub
    ''' <summary>
    ''' EnergyUtil holds one library and one location. Switching between open building forms
    ''' therefore needs each activation to restore this form's settings.
    ''' </summary>
    Private Sub Home_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        SetActiveEnergyLibrary()
    End Sub


    ''' <summary>
    ''' Ctrl+D shows the project's version details and its Debug text.
    ''' </summary>
    Private Sub Home_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control And e.KeyCode = Keys.D Then
            With ThisAkWarmProject
                MsgBox("Modified: " & .ModifiedVersionInfo.AppVersion & ", " & .ModifiedVersionInfo.LibraryVersion & vbCrLf & "Original: " & .OriginalVersionInfo.AppVersion & ", " & .OriginalVersionInfo.LibraryVersion & vbCrLf & vbCrLf & .Debug, MsgBoxStyle.Information, "Debug Info")
            End With
        End If

    End Sub

    ''' <summary>
    ''' Runs on every layout pass, so these controls are resized again whenever the form lays out.
    ''' </summary>
    Private Sub Home_Layout(sender As Object, e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout

        AutoSizeControl(NumericTextBoxYearBuilt, LabelYearBuilt, False, Nothing)
        AutoSizeControl(YearLastRemodelNumeric, LabelYearLastRemodel, False, Nothing)
        AutoSizeControl(NumericTextBoxLivingUnits, LabelLivingUnits, False, Nothing)
        AutoSizeControl(txtAuditorNumber, LabelAuditorNumber, False, Nothing)

        AutoSizeControl(BuildingTypeComboBox, LabelBuildingType, False, Nothing)
        AutoSizeControl(DescribBuildingTypeTextBox, DescribeBuildingTypeLabel, False, Nothing)

    End Sub


    Private Sub SetActiveEnergyLibrary()


        ' _ActiveEnergyLibraryVersion is captured in BindProject when the form loads. A form
        ' therefore keeps the library version it opened with and swaps it back in when activated
        ' after another form changed it.
        If EnergyUtil.EnergyLibraryVersion <> _ActiveEnergyLibraryVersion Then
            UpdateStatusText("Loading Energy Library...")

            Try

                ' When no library matches the version, the message is shown and the previously
                ' loaded library stays in place.
                Dim EnergyLibraryInfo = CType(LibraryUtil.GetEnergyLibraryInfo(_ActiveEnergyLibraryVersion), LibraryUtil.EnergyLibraryInfo)
                If EnergyLibraryInfo IsNot Nothing Then
                    EnergyUtil.SetEnergyLibrary(New EnergyLibrary(EnergyLibraryInfo.FileName))
                Else
                    MsgBox("Couldn't find the energy library file: " & _ActiveEnergyLibraryVersion.ToShortDateString, MsgBoxStyle.Critical)
                End If

            Catch ex As Exception
                ' A load failure also leaves the previous library loaded.
                MsgBox("Couldn't load the AkWarm energy library." & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End Try

            ' "Ready" is shown even after a failed load.
            UpdateStatusText("Ready")

        End If

        ' The location is reset on every activation, even when the library did not change.
        EnergyUtil.Location = ThisAkWarmProject.Bldg.BldgInputs

    End Sub

    Private Sub Home_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Binding comes first so that validation and the help handlers see every bound control.
        ' The saved-XML snapshot is taken last, after all defaults are applied.
        BindProject()
        ' _ZipLookedUp starts equal to the zip just loaded.
        _ZipLookedUp = ThisAkWarmProject.Bldg.BldgInputs.BldgZip
        ValidateAllHomeInputs(False)
        SetHelpHandlers(Me)
        ' Nothing entered yet: the form opens clean.
        ThisAkWarmProject.UpdateLastSavedXML()

    End Sub

    ''' <summary>
    ''' Puts the project's building into the form: the fields bound through BindingToHome, the
    ''' list sources, and the editors of each tab. The retrofit HVAC and ventilation editors show
    ''' the existing system while "Same as Existing" is checked, else the proposed one.
    ''' </summary>
    Private Sub BindProject()
        Dim bi = ThisAkWarmProject.Bldg.BldgInputs
        ' This version is what SetActiveEnergyLibrary restores when the form is activated later.
        _ActiveEnergyLibraryVersion = EnergyUtil.EnergyLibraryVersion
        EnergyUtil.Location = bi
        AreaCalculatorDialog = New AreaCalculator2
        ' A new building starts with the auditor saved by "Set as Default".
        If ThisAkWarmProject.FileName = "" AndAlso bi.Auditor.FullName = "" Then
            With My.Settings
                bi.Auditor.FullName = .AuditorFirstLastName
                bi.Auditor.Title = .AuditorTitle
                bi.Auditor.Organization = .AuditorOrganization
                bi.Auditor.Address = .AuditorAddress
                bi.Auditor.Phone1 = .AuditorPhone1
                bi.Auditor.Phone1type = .AuditorPhone1Type
                bi.Auditor.Phone2 = .AuditorPhone2
                bi.Auditor.Phone2type = .AuditorPhone2Type
                bi.Auditor.FAX = .AuditorFax
                bi.Auditor.Email = .AuditorEmail
                bi.Auditor.Notes = .AuditorNotes
                bi.AuditorNumber = .AuditorCEMNumber
            End With
        End If
        ' This must precede the "Home" bindings below. Paths of three or more members capture
        ' BindingToHome.DataSource at the moment of the call, so setting it later would leave
        ' those bindings on the old object.
        BindingToHome.DataSource = bi

        'Client
        SetControlProperties(txtBldgName, , "Home", "BldgName")
        SetControlProperties(txtBldgOccupants, , "Home", "BldgOccupants")
        SetControlProperties(txtBldgAddr, , "Home", "BldgAddr")
        SetControlProperties(ComboBoxBldgCity, , "Home", "BldgCity")
        SetControlProperties(txtBldgState, , "Home", "BldgState")
        SetControlProperties(txtBldgZip, , "Home", "BldgZip")
        SetControlProperties(cboReferenceCity, , "Home", "ReferenceCity")
        ListControl_SetLibraryDatasource(cboReferenceCity, "City", "Active = True and FuelOnly = False", "Name")
        SetControlProperties(cboElectricUtility, , "Home", "ElectricUtility")
        SetControlProperties(cboGasUtility, , "Home", "GasUtility")
        ' The utility lists are filled from the reference city stored in the building.
        SetUtilityComboBoxLists(bi.ReferenceCity)
        SetControlProperties(txtID, , "Home", "ID")
        SetControlProperties(DateTimePickerAuditDate, , "Home", "AuditDateTime")
        SetControlProperties(cboAuditType, , "Home", "AuditType", "Enum", "BuildingInputs+AudType")
        SetControlProperties(txtAuditorNumber, , "Home", "AuditorNumber")
        SetControlProperties(txtARISLocationID, , "Home", "ARISLocationID")
        ctlBldgOwner.BindingSource.DataSource = bi.BldgOwner
        ctlBldgContact.BindingSource.DataSource = bi.BldgContact
        ctlAuditor.BindingSource.DataSource = bi.Auditor
        ' The attachment list accepts only photo and other attachments.
        ImageLinkListControl1.AvailableAttachmentTypes = {ImageLink.AttachmentTypes.Photo, ImageLink.AttachmentTypes.Other}
        ImageLinkListControl1.ImageLinkList = bi.ImageLinks

        'General: building type, spaces and schedules, notes and boilerplate
        SetControlProperties(BuildingTypeComboBox, , "Home", "BuildingType", "Enum", "BuildingInputs+CommercialBuildingTypes")
        SetControlProperties(DescribBuildingTypeTextBox, , "Home", "OtherBuildingTypeDescription")
        SetControlProperties(NumericTextBoxYearBuilt, , "Home", "YearBuilt")
        SetControlProperties(YearLastRemodelNumeric, , "Home", "YearLastRemodel")
        SetControlProperties(NumericTextBoxLivingUnits, , "Home", "LivingUnits")
        SetControlProperties(RichTextBoxSOLNORIANotes, , "Home", "SOLNORIANotes")
        SetControlProperties(RichTextBoxOwnerNotes, , "Home", "OwnerNotes")
        SetControlProperties(BoilerplateSelectionControlGeneral, , "Home", "SelectedGeneralBoilerplate")
        ctlBldgSpaceList.ScheduleList = bi.UsageSchedules
        ctlBldgSpaceList.BldgSpaceList = bi.BldgSpaceList

        'Shell: the grid is filled when the tab is selected; the improvement follows the shown component
        BindingToShellComponents.DataMember = ""
        ' The DataMember is cleared first so a leftover member name is not resolved against the
        ' new source. A Type data source gives an empty list with ShellComponent's properties, so
        ' the binding below can be created before any component exists.
        BindingToShellComponents.DataSource = GetType(ShellComponent)
        SetControlProperties(ImprovementInputsControlShellComponent, , "ShellComponent", "ShellImprovement")

        'Air
        BldgAirLeakageControl.AirLeakageBindingSource.DataSource = bi.AirLeakageInfo
        ExistingVentilationListControl.ScheduleList = bi.UsageSchedules
        ExistingVentilationListControl.VentList = bi.VentSysPrePost.ExistingSystem
        RetrofitVentilationListControl.ScheduleList = bi.UsageSchedules
        SetControlProperties(VentProposedCostNumeric, , "Home", "VentSysPrePost.ProposedCost")
        SetControlProperties(RetrofitDescriptionVentilationTextBox, , "Home", "VentSysPrePost.RetrofitDescription")
        SetControlProperties(NumericTextBoxRetrofitMechVentLife, , "Home", "VentSysPrePost.RetrofitLife")
        SetControlProperties(NumericTextBoxRetrofitMechVentMaintSavings, , "Home", "VentSysPrePost.MaintenanceCostSavings")
        ' Setting Checked would raise CheckedChanged and run the swap while nothing is bound yet,
        ' so the handler is detached around the assignment and the binding. Removing it before
        ' adding keeps one subscription.
        RemoveHandler VentProposedIsSameCheckBox.CheckedChanged, AddressOf VentProposedIsSameCheckChange
        VentProposedIsSameCheckBox.Checked = bi.VentSysPrePost.ExistingAndProposedSame
        SetControlProperties(VentProposedIsSameCheckBox, , "Home", "VentSysPrePost.ExistingAndProposedSame")
        AddHandler VentProposedIsSameCheckBox.CheckedChanged, AddressOf VentProposedIsSameCheckChange
        ' True runs the same handler a user click would, showing the existing ventilation system;
        ' False binds the proposed list.
        If bi.VentSysPrePost.ExistingAndProposedSame Then
            VentProposedIsSameCheckChange(Me, EventArgs.Empty)
        Else
            SetupProposedVentBindings()
        End If

        'Heating/cooling plants, distribution and DHW
        Dim hvac = bi.HVACsystemExistingProposed
        ExistingHeatPlantListControl.HeatPlantList = hvac.ExistingSystem.HtPlantList
        ExistingCoolingPlantListControl.CoolPlantList = hvac.ExistingSystem.ClgPlantList
        ExistingDistributionListControl.ScheduleList = bi.UsageSchedules
        ExistingDistributionListControl.DistributionList = hvac.ExistingSystem.ThermalDistributionList
        ExistingDHWsystemControl.ScheduleList = bi.UsageSchedules
        ExistingDHWsystemControl.DHWbindingSource.DataSource = hvac.ExistingSystem.DHWsys
        SetControlProperties(ExistingOutsideAirCoolingNumeric, , "Home", "HVACsystemExistingProposed.ExistingSystem.OutsideAirCoolingCFMperFt2")
        ' These run after the existing plant lists are assigned above.
        HeatPlantListChange()
        CoolingPlantListChange()
        ' Both branches below reuse these schedule lists, so they are set before the branch.
        RetrofitDistributionListControl.ScheduleList = bi.UsageSchedules
        RetrofitDHWsystemControl.ScheduleList = bi.UsageSchedules
        SetControlProperties(NumericTextBoxHVAC_Proposed_Cost, , "Home", "HVACsystemExistingProposed.ProposedCost")
        SetControlProperties(NumericTextBoxHVAC_Maintenance_Cost_Change, , "Home", "HVACsystemExistingProposed.MaintenanceCostSavings")
        SetControlProperties(NumericTextBoxHVAC_Life, , "Home", "HVACsystemExistingProposed.RetrofitLife")
        SetControlProperties(RetrofitDescriptionHeatingCoolingTextBox, , "Home", "HVACsystemExistingProposed.RetrofitDescription")
        ' Same order as the ventilation checkbox: detach, set Checked, bind, reattach, then pick
        ' the branch.
        RemoveHandler SameAsExistingCheckBox.CheckedChanged, AddressOf SameAsExistingCheckChange
        SameAsExistingCheckBox.Checked = hvac.ProposedIsSameAsExisting
        SetControlProperties(SameAsExistingCheckBox, , "Home", "HVACsystemExistingProposed.ProposedIsSameAsExisting")
        AddHandler SameAsExistingCheckBox.CheckedChanged, AddressOf SameAsExistingCheckChange
        If hvac.ProposedIsSameAsExisting Then
            SameAsExistingCheckChange(Me, EventArgs.Empty)
        Else
            SetupProposedHVACbindings()
        End If

        'Fuel use, electrical loads and other loads
        FuelUseListControl.FuelRecordList = bi.FuelRecords
        ElectricalLoadsControlHome.ScheduleList = bi.UsageSchedules
        ElectricalLoadsControlHome.LoadsList = bi.ElectricalLoads
        ' The other-loads control receives the whole building inputs object rather than one list.
        BuildingOtherCommercialLoadsControl.BldgInputs = bi
    End Sub

    ''' <summary>
    ''' Recurses through the control tree and hooks only leaf controls, including those inside user
    ''' controls. Turning ShowHelp off stops HelpProvider from showing help itself, so F1 on a leaf
    ''' goes to Building_HelpRequested.
    ''' </summary>
    Private Sub SetHelpHandlers(TheControl As Control)

        If TheControl.HasChildren Then
            For Each ChildControl As Control In TheControl.Controls
                SetHelpHandlers(ChildControl)
            Next
        Else
            HelpProvider1.SetShowHelp(TheControl, False)
            AddHandler TheControl.HelpRequested, AddressOf Building_HelpRequested
        End If

    End Sub


End Class
