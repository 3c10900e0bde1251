' Declares the Home form's fields: binding sources and radio group boxes declared WithEvents, the
' public project and area calculator dialog, a date, and a list of warning strings.
Option Strict On
Option Explicit On
Option Infer Off
Imports AkWarmEnergyLibrary
Imports AkWarmCalc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Home
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle this binding source's events through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents BindingToHome As System.Windows.Forms.BindingSource

    Private WithEvents BindingToHeaters As System.Windows.Forms.BindingSource
    Private WithEvents BindingToDHWHeaters As System.Windows.Forms.BindingSource
    Private WithEvents BindingToShellComponents As System.Windows.Forms.BindingSource

    Private WithEvents RadioGroupBoxNightSetbackThermostat As RadioGroupBox
    Private WithEvents RadioGroupBoxRange As AkWarmUI.RadioGroupBox
    Private WithEvents RadioGroupBoxOven As AkWarmUI.RadioGroupBox
    Private WithEvents RadioGroupBoxDryer As AkWarmUI.RadioGroupBox
    Private WithEvents RadioGroupBoxMiscElectricUse As AkWarmUI.RadioGroupBox

    'Declares
    Public ThisAkWarmProject As AkWarmCalc.Project

    Public AreaCalculatorDialog As AreaCalculator2

    Private _ActiveEnergyLibraryVersion As Date
    ''' <summary>
    ''' Stays Nothing until assigned, because this declaration creates no list.
    ''' </summary>
    Private PreviouslyDisplayedWarnings As List(Of String)


End Class
