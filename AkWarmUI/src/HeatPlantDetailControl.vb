' Edits a heat plant's details: the constructor fills the cold-boiler dropdown from the
' ColdBoilerTypes enum and sets up handlers, and each layout pass shows the boiler panel only when
' the current plant's transfer medium is not air, then auto-sizes control pairs.
Imports AkWarmCalc.HeatPlant

Public Class HeatPlantDetailControl
    Inherits BaseUserControl

    Public Sub New()
        Me.InitializeComponent()

        ListControl_SetEnumDatasource(Me.ColdBoilerCombobox, GetType(ColdBoilerTypes), "", Nothing, True, Nothing, Nothing)

        Me.SetupHandlers()
    End Sub

    Private Sub HeatPlantDetailControl_Layout(sender As Object, e As LayoutEventArgs) Handles Me.Layout

        ' With no current item, the boiler panel keeps whatever visibility it already had.
        If Me.HeatPlantBindingSource.Current IsNot Nothing Then
            Me.BoilerDetailsPanel.Visible = (CType(Me.HeatPlantBindingSource.Current, AkWarmCalc.HeatPlant).TransferMedium <> HeatPlant.HeatTransferMedium.Air)
        End If

        AutoSizeControl(Me.CombustEfficNumeric, Me.CombustEfficLabel, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.PctLabel1, Me.CombustEfficNumeric, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.YearManufacturedNumeric, Me.LabelYearManufactured, False, Me.ErrorProviderBase)
        AutoSizeControl(Me.ColdBoilerCombobox, Me.ColdBoilerLabel, False, Me.ErrorProviderBase)
    End Sub

End Class
