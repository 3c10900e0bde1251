' Holds an improvement that has only an entered cost and description, exposed through
' IImprovementInfo. Its life is fixed at 30, it has no description file, and DetermineCosts
' changes nothing, so costs come only from EstimatedCost.
Imports AkWarmEnergyLibraryEntities

<Serializable()>
Public Class MiscImpRec
  Implements AkWarmEnergyLibraryEntities.IImprovementInfo
  Private mEstimatedCost As Single = 0!
  Private mDescription As String = ""
  ''' <summary>
  ''' No setter exposes this, so every Costs result uses a 30-year life.
  ''' </summary>
  Private mLife As Single = 30!
  Private mInputs As New ImprovementInputs

  Public ReadOnly Property Costs As ImproveCostCalc Implements IImprovementInfo.Costs
    Get
      ' A new ImproveCostCalc is built on each read, so a change to EstimatedCost shows up on the
      ' next read.
      Return New ImproveCostCalc(mEstimatedCost, mLife)
    End Get
  End Property

  Public Property Description As String Implements IImprovementInfo.Description
    Get
      Return mDescription
    End Get
    Set(ByVal value As String)
      mDescription = value
    End Set
  End Property

  Public ReadOnly Property DescriptionFile As String Implements IImprovementInfo.DescriptionFile
    Get
      Return ""
    End Get
  End Property

  Public Property Inputs As ImprovementInputs
    Get
      Return mInputs
    End Get
    Set(ByVal value As ImprovementInputs)
      mInputs = value
    End Set
  End Property

  Public Property EstimatedCost As Single
    Get
      Return mEstimatedCost
    End Get
    Set(ByVal value As Single)
      mEstimatedCost = value
    End Set
  End Property

  Public Sub DetermineCosts(CityCostLevel As Short, UseDIY As Boolean, CostAdj As Single, CostAdjAbsolute As Single, SizeMult As Single, CalcPV As BusUtil.CostPV) Implements IImprovementInfo.DetermineCosts

  End Sub


End Class
