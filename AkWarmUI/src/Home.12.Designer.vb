Partial Class Home
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelOwnerType As System.Windows.Forms.Label
    Public WithEvents LabelClientCompany As System.Windows.Forms.Label
    Public WithEvents txtClientCompany As System.Windows.Forms.TextBox
    Public WithEvents LabelLongitude As System.Windows.Forms.Label
    Public WithEvents LabelLat As System.Windows.Forms.Label
    Public WithEvents CheckBoxNoAddress As System.Windows.Forms.CheckBox
    Friend WithEvents NumericTextBoxLongitude As NumericTextBox
    Friend WithEvents NumericTextBoxLatitude As NumericTextBox
    Friend WithEvents fraCompanyName As System.Windows.Forms.GroupBox
    Friend WithEvents PanelStreetAddress As System.Windows.Forms.Panel
    Friend WithEvents PanelLatLong As System.Windows.Forms.Panel
    Public WithEvents CheckBoxForEnergyRatingProgram As System.Windows.Forms.CheckBox
    Public WithEvents LabelClientCompanyContactFirst As System.Windows.Forms.Label
    Public WithEvents LabelClientCompanyContactLast As System.Windows.Forms.Label
    Public WithEvents txtClientCompanyContactFirst As System.Windows.Forms.TextBox
    Public WithEvents txtClientCompanyContactLast As System.Windows.Forms.TextBox
    Public WithEvents LabelClientCompanyContact As System.Windows.Forms.Label
    Friend WithEvents PanelApplicationNumber As System.Windows.Forms.Panel
    Public WithEvents LabelApplicationId As System.Windows.Forms.Label
    Friend WithEvents NumericTextBoxApplicationId As NumericTextBox
    Friend WithEvents TextBoxRaterPhone As NumericTextBox
    Friend WithEvents TextBoxRaterFax As NumericTextBox
    Friend WithEvents txtClientPhone As NumericTextBox

    Friend WithEvents TabPageIRMs As System.Windows.Forms.TabPage
    Friend WithEvents RepairMeasuresControl1 As RepairMeasuresControl
    Friend WithEvents PanelClientBEES As System.Windows.Forms.Panel
    Friend WithEvents PanelClientRater As System.Windows.Forms.Panel
    Friend WithEvents PanelClientRating As System.Windows.Forms.Panel
    Friend WithEvents PanelGeneralActuals As System.Windows.Forms.Panel
    Friend WithEvents PanelAirSpotVentilation As System.Windows.Forms.Panel
    Friend WithEvents PanelAirVentImprovements As System.Windows.Forms.Panel
    Friend WithEvents PanelAirVentilation As System.Windows.Forms.Panel
    Friend WithEvents PanelHeaterSetback As System.Windows.Forms.Panel
    Friend WithEvents TabPageActualConsumption As System.Windows.Forms.TabPage
    Friend WithEvents ActualUsagesControlHome As ActualUsagesControl
    Friend WithEvents txtHomeTaxID As TextBox
    Friend WithEvents LabelTaxID As Label
    Friend WithEvents ColumnID As DataGridViewTextBoxColumn
    Friend WithEvents ColumnHasImprovement As DataGridViewTextBoxColumn
    Friend WithEvents ColumnCategory As DataGridViewTextBoxColumn
    Friend WithEvents ColumnComponentType As DataGridViewTextBoxColumn
    Friend WithEvents ColumnComponentName As DataGridViewTextBoxColumn
    Friend WithEvents ColumnRValue As DataGridViewTextBoxColumn
    Friend WithEvents ColumnArea As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents HeaterControlPrimary As HeaterControl
    Friend WithEvents HeaterControlSecondary As HeaterControl
End Class
