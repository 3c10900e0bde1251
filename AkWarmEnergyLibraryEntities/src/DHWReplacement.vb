' Describes a replacement water-heating option that can be validated and then costed as an
' improvement. ValidateData range-checks life, efficiencies and costs, and flags cost figures that
' differ from their originals. DetermineCosts builds an ImproveCostCalc from this object and the
' supplied city, DIY, adjustment and present-value inputs. Costs stays Nothing until
' DetermineCosts has run, so callers must cost the item before reading Costs.
Imports DataAttributes

<Serializable()>
Public Class DHWReplacement
    Inherits EnergyLibraryObject
    Implements IImprovementInfo

    <CheckDataAttribute()>
    Public Overloads Sub ValidateData(msgs As MessageList)
        Utilities.CheckBetween(Me.Life, 3, 30, "Life", msgs, False)
        Utilities.CheckBetween(Me.EnergyFactor, 0.5, 3, "Energy Factor", msgs, False)
        Utilities.CheckBetween(Me.RecoveryEfficiency, 70, 300, "Recovery Efficiency", msgs, False)
        If Me.HasTank Then
            Utilities.CheckNull(Me.TankInsulationRValue, "Tank R-Value", msgs)
        End If
        Utilities.CheckNull(Me.EquipTypeId, "Equipment Type", msgs)
        Utilities.CheckBetween(Me.LowCost, 300, 4000, "Low Cost", msgs, False)
        Utilities.CheckBetween(Me.HighCost, 400, 7000, "High Cost", msgs, False)
        ' Both sides are nullable, so if either cost is Nothing the comparison yields Nothing and
        ' no message is added. Only two present, differing values trigger the message, for example
        ' LowCost 1200 against OriginalLowCost 1000.
        If LowCost <> OriginalLowCost Then
            msgs.AddMessage("Low Cost", "Original Low Cost not updated.", True)
        End If
        If HighCost <> OriginalHighCost Then
            msgs.AddMessage("High Cost", "Original High Cost not updated.", True)
        End If
    End Sub

    Private mCosts As ImproveCostCalc
    Public ReadOnly Property Costs As ImproveCostCalc Implements IImprovementInfo.Costs
        Get
            Return mCosts
        End Get
    End Property

    Public Sub DetermineCosts(CityCostLevel As Short, UseDIY As Boolean, CostAdj As Single, CostAdjAbsolute As Single, SizeMult As Single, CalcPV As BusUtil.CostPV) Implements IImprovementInfo.DetermineCosts
        ' Life.Value throws if Life is Nothing, so Life must be set before costing. Each call
        ' replaces the previous calculation.
        mCosts = New ImproveCostCalc(Me, CityCostLevel, UseDIY, CostAdj, CostAdjAbsolute, SizeMult, Life.Value, CalcPV)
    End Sub

    Public Shadows ReadOnly Property Description() As String Implements IImprovementInfo.Description
        Get
            ' Shadows the base Description so the interface gets a String, with "" passed to
            ' ChgNull as the fallback for a missing value.
            Return CStr(LibUtil.ChgNull(MyBase.Description, ""))
        End Get
    End Property
    Public ReadOnly Property DescriptionFile() As String Implements IImprovementInfo.DescriptionFile
        Get
            Return CStr(LibUtil.ChgNull(Me.DetailedDescription, ""))
        End Get
    End Property
    Public Property Active() As Boolean
    Public Property EquipTypeId() As Short?
    Public Property Order() As Short?

    Public Property Life() As Short?
    Public Property EnergyFactor() As Single?
    Public Property RecoveryEfficiency() As Single?
    Public Property HasTank() As Boolean
    Public Property TankInsulationRValue() As Single?
    Public Property HeatPump() As Short?

    Public Property LowCost() As Single?
    Public Property HighCost() As Single?
    Public Property OriginalLowCost() As Single?
    Public Property OriginalHighCost() As Single?
    Public Property DIYAdjustment() As Single?
    Public Property MaintenanceFraction() As Single?
    Public Property Notes() As String
    Public Property DetailedDescription() As String

End Class
