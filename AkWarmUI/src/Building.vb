' Declares the designer-managed half of the Building form, a Windows Forms window whose fields
' hold its menu items, tab pages, text boxes, grid columns and several custom list and entry
' controls. Each control field is declared WithEvents, so handler methods elsewhere in the partial
' class can bind to its events through Handles clauses, and those handlers are rebound whenever
' the field is assigned. Beyond the controls, the class keeps the project being edited, a reusable
' area-calculator dialog and the date of the active energy library. It also keeps two Boolean
' guards that stop event handlers from re-entering while other events are still firing.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Building
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field like this one detaches every Handles-bound
    ''' method from the old object and attaches it to the new one, so replacing a menu item at run
    ''' time silently moves its click handling with it.
    ''' </summary>
    Friend WithEvents RTBCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTBCopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTBPasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RTBSelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RTBZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintInputsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageElectricalLoads As TabPage
    Friend WithEvents ElectricalLoadsControlHome As ElectricalLoadsControl
    Friend WithEvents TabFuelUse As TabPage
    Friend WithEvents GroupBoxFuelUsage As GroupBox
    ''' <summary>
    ''' The seven text columns are told apart only by their trailing number, so any code that looks
    ''' them up must rely on that number or on their position once they are added to a grid.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents txtBldgOccupants As TextBox
    Friend WithEvents txtBldgName As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tabPgOwner As TabPage
    Friend WithEvents tabPgContact As TabPage
    Friend WithEvents ComboBoxBldgCity As ComboBox
    ''' <summary>
    ''' A MaskedTextBox returns text shaped by its TextMaskFormat setting, so code reading this
    ''' value may see mask literals or prompt characters mixed in with the digits typed.
    ''' </summary>
    Friend WithEvents txtBldgZip As MaskedTextBox
    ''' <summary>
    ''' The owner, contact and auditor fields share one custom control type, so any change to that
    ''' type alters all three blocks of the form at once.
    ''' </summary>
    Friend WithEvents ctlBldgOwner As NameAddrControl
    Friend WithEvents ctlBldgContact As NameAddrControl
    Friend WithEvents ctlAuditor As NameAddrControl
    Friend WithEvents ctlBldgSpaceList As BldgSpaceListControl
    Friend WithEvents ImageLinkListControl1 As ImageLinkListControl
    Friend WithEvents HVACexistRetroTabControl As TabControl
    Friend WithEvents HVACexistingPage As TabPage
    Friend WithEvents HVACretrofitPage As TabPage
    Friend WithEvents FuelUseListControl As FuelUseListControl
    Friend WithEvents HeatCoolTabControl As TabControl
    Friend WithEvents HeatingPlantPage As TabPage
    Friend WithEvents CoolingPlantPage As TabPage
    Friend WithEvents ExistingHeatPlantListControl As HeatPlantListControl
    Friend WithEvents DistDHWTabControl As TabControl
    Friend WithEvents DistributionTabPage As TabPage
    Friend WithEvents DHWTabPage As TabPage
    Friend WithEvents ExistingDistributionListControl As DistributionListControl
    Friend WithEvents txtARISLocationID As NumericTextBox
    Friend WithEvents RemoveUnusedSchedulesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PanelHVACRetrofitInfo As Panel
    Friend WithEvents ExpandRetroHeatingCoolingDescrButton As Button
    Friend WithEvents LabelRetrofitDescriptionHeatingCooling As Label
    Friend WithEvents RetrofitDescriptionHeatingCoolingTextBox As TextBox
    Friend WithEvents LabelHVAC_Proposed_Cost As Label
    Friend WithEvents SameAsExistingCheckBox As CheckBox
    Friend WithEvents NumericTextBoxHVAC_Proposed_Cost As NumericTextBox
    Friend WithEvents NumericTextBoxHVAC_Maintenance_Cost_Change As NumericTextBox
    Friend WithEvents LabelHVAC_Maintenance_Cost_Change As Label
    Friend WithEvents LabelHVAC_Life As Label
    Friend WithEvents NumericTextBoxHVAC_Life As NumericTextBox
    Friend WithEvents LabelRetrofitMechVentLife As Label
    Friend WithEvents NumericTextBoxRetrofitMechVentLife As NumericTextBox
    Friend WithEvents LabelRetrofitMechVentMaintSavings As Label
    Friend WithEvents NumericTextBoxRetrofitMechVentMaintSavings As NumericTextBox
    Friend WithEvents ButtonRetrofitMechVentExpand As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BuildingOtherCommercialLoadsControl As OtherCommercialLoadsControl

    ''' <summary>
    ''' public variable is current project
    ''' </summary>
    ''' <remarks></remarks>
    Public ThisAkWarmProject As AkWarmCalc.ProjectComm

    ''' <summary>
    ''' the dialog that is available to calculate area for AddWall, AddFoundation and AddCeilingVault
    ''' </summary>
    ''' <remarks></remarks>
    Public AreaCalculatorDialog As AreaCalculator2

    ''' <summary>
    ''' Active energy library version holds on to the version of the active building.
    ''' </summary>
    ''' <remarks></remarks>
    Private _ActiveEnergyLibraryVersion As Date


    'have to prevent re-entry in these subroutines when multiple events fire.
    Private _DoNotReenterVent As Boolean
    ''' <summary>
    ''' Like any Boolean field this starts False; the guard only works if every handler that sets it
    ''' clears it again on all exit paths, including exceptions, otherwise later events are ignored
    ''' for the life of the form.
    ''' </summary>
    Private _DoNotReenterHVAC As Boolean

End Class
