' Declares controls of the Building form as public WithEvents fields, so other code can reach them
' directly and Handles clauses in the partial class can bind their events; Option Strict Off
' allows late binding and implicit narrowing conversions in this file.
Option Strict Off

Partial Public Class Building
    Inherits System.Windows.Forms.Form

    Public WithEvents lblBldgOccupants As System.Windows.Forms.Label
    Public WithEvents cboGasUtility As System.Windows.Forms.ComboBox
    Public WithEvents cboElectricUtility As System.Windows.Forms.ComboBox
    Public WithEvents cboReferenceCity As System.Windows.Forms.ComboBox
    Public WithEvents txtBldgAddr As System.Windows.Forms.TextBox
    Public WithEvents txtBldgState As System.Windows.Forms.TextBox
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' A GroupBox container, so any controls placed inside it move, show and hide together with it.
    ''' </summary>
    Public WithEvents fraHouseType As System.Windows.Forms.GroupBox
End Class
