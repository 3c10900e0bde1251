' Pairs an existing list of fuel-consuming loads with an optional proposed list and exposes the
' pair as an improvement. The ExistingAndProposedSame flag controls the proposed list: setting it
' True discards that list, and setting it False builds one by cloning the existing loads if none
' exists. ActiveSystem uses Applied and that flag to choose which list a calculation reads.
' Description, EndUseType and SubCategory come from the first existing load, while cost, life and
' maintenance values pass straight through to the IImprovement members.
Imports System.Xml.Serialization
Imports DataAttributes
Imports AkWarmCalc.EnergyCalcComm

<Serializable>
Public Class AnyFuelLoadPrePost
  Inherits SmartObject
  Implements IImprovement, IGenericLoadPrePost

  Public Property ExistingSystem() As AnyFuelLoadList = New AnyFuelLoadList

  Public ReadOnly Property ExistingSystemObject As Object Implements IGenericLoadPrePost.ExistingSystemObject
    Get
      Return ExistingSystem
    End Get
  End Property

  ''' <summary>
  ''' Stays Nothing while the two systems are the same; only the ExistingAndProposedSame setter
  ''' creates it.
  ''' </summary>
  Public Property ProposedSystem As AnyFuelLoadList = Nothing

  Public ReadOnly Property ProposedSystemObject As Object Implements IGenericLoadPrePost.ProposedSystemObject
    Get
      Return ProposedSystem
    End Get
  End Property

  Public Property RetrofitDescription() As String = "" Implements IGenericLoadPrePost.RetrofitDescription

  ''' <summary>
  ''' Starts True to match ProposedSystem starting as Nothing.
  ''' </summary>
  Private _ExistingAndProposedSame As Boolean = True
  Public Property ExistingAndProposedSame() As Boolean Implements IGenericLoadPrePost.ExistingAndProposedSame
    Get
      Return _ExistingAndProposedSame
    End Get
    Set(value As Boolean)
      _ExistingAndProposedSame = value
      If _ExistingAndProposedSame Then
        ProposedSystem = Nothing
      Else
        ' Setting False again keeps an existing proposed list and its edits, but setting True
        ' first throws them away.
        If ProposedSystem Is Nothing Then
          ProposedSystem = New AnyFuelLoadList
          For Each r In ExistingSystem
            ' The cast needs Clone to return an AnyFuelLoad or a subclass of it, such as
            ' ClothesDryer or CookingEquipment.
            ProposedSystem.Add(CType(r.Clone(), AnyFuelLoad))
          Next
        End If
      End If
    End Set
  End Property

  Public Property ProposedCost() As Single = 0.0F Implements IGenericLoadPrePost.ProposedCost

  Public Property MaintenanceSavings() As Single = 0.0F Implements IGenericLoadPrePost.MaintenanceSavings

  <ValidNumberRange(1, 50, Message:="Please enter the Life of the Retrofit between 1 and 50 years.")>
  Public Property RetrofitLife() As Single = 15 Implements IGenericLoadPrePost.RetrofitLife

  Public Overridable Function get_Description() As String
    ' Create the description from the first Load in the Existing System
    Dim r = "Building AnyFuel Loads"
    ' With a ClothesDryer first, this gives "Building " plus the Clothes_Drying enum description
    ' plus " Loads". An empty list keeps the default text.
    If ExistingSystem.Count > 0 Then r = "Building " & Utilities.GetEnumDescription(ExistingSystem(0).EndUseType()) & " Loads"
    Return r
  End Function

  ''' <summary>
  ''' The value is ignored, so the description always comes from ExistingSystem.
  ''' </summary>
  Public Overridable Sub set_Description(value As String)

  End Sub

  Public Overridable Property EndUseType As EndUses Implements IGenericLoadPrePost.EndUseType
    Get
      ' Create the description from the first Load in the Existing System
      If ExistingSystem.Count > 0 Then Return ExistingSystem(0).EndUseType()
      ' An empty ExistingSystem falls back to Other, and the setter ignores any value given to it.
      Return EndUses.Other
    End Get
    Set(value As EndUses)

    End Set
  End Property

  ''' <summary>Validate data</summary>
  ''' <param name="msgs"></param>
  ''' <remarks></remarks>
  <CheckData()>
  Public Sub ValidateData(msgs As MessageList)
    ' A cost and a retrofit description are required only when a separate proposed system exists.
    If Not ExistingAndProposedSame Then
      If ProposedCost <= 0.0F Then msgs.AddMessage("ProposedCost", "Please enter a Cost for the Retrofit.", True)
      If RetrofitDescription.Trim.Length = 0 Then msgs.AddMessage("RetrofitDescription", "Please enter a Description of the Retrofit.", True)
    End If
  End Sub

  Public Function ActiveSystem() As AnyFuelLoadList
    ' The proposed list is returned only when the improvement is applied and a separate list
    ' exists. Otherwise calculations use the existing list.
    If Applied And Not ExistingAndProposedSame Then
      Return ProposedSystem
    Else
      Return ExistingSystem
    End If
  End Function

  ''' <summary>
  ''' The improvement is offered only when the proposed system differs from the existing one.
  ''' </summary>
  Public Function Available() As Boolean Implements IImprovement.Available
    Return Not ExistingAndProposedSame
  End Function

  ''' <summary>
  ''' Applied is excluded from XML, so a deserialized object starts with it False.
  ''' </summary>
  <XmlIgnore()> Public Property Applied As Boolean Implements IImprovement.Applied
    Get
      Return _ImprovementApplied
    End Get
    Set(value As Boolean)
      _ImprovementApplied = value
    End Set
  End Property
  Private _ImprovementApplied As Boolean = False

  Function Description() As String Implements IImprovement.Description
    Return RetrofitDescription
  End Function

  Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
    Return ImprovementItemResults.ImproveCategory.Cooking_Drying
  End Function

  Function SubCategory() As String Implements IImprovement.SubCategory
    ' Returns the runtime class name of the first load, for example "ClothesDryer".
    If ExistingSystem.Count > 0 Then Return TypeName(ExistingSystem(0))
    Return ""
  End Function

  Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
    Return ""
  End Function

  ''' <summary>
  ''' CityCostLevel is not used; the entered ProposedCost is returned unchanged.
  ''' </summary>
  Function InitialCost(CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
    Return ProposedCost
  End Function

  Function Life() As Integer Implements IImprovement.Life
    ' CInt rounds half values to the even integer, so 14.5 gives 14 and 15.5 gives 16.
    Return CInt(RetrofitLife)
  End Function

  Function MaintenanceCost(CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
    ' Savings are returned as a negative cost, so savings of 200 give -200.
    Return -1 * MaintenanceSavings
  End Function

  Function DescriptionFile() As String Implements IImprovement.DescriptionFile
    Return ""
  End Function

  Function ImproveID() As Short Implements IImprovement.ImproveID
    Return -99
  End Function

  Function OptimalID() As Short Implements IImprovement.OptimalID
    Return -99
  End Function

  Function Location() As String Implements IImprovement.Location
    Return ""
  End Function

  Function Note() As String Implements IImprovement.Note
    Return ""
  End Function

  Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
    Return New List(Of String)
  End Function

  Public Sub OptimizeEfficiencyLevel(energyCalculator As IEnergyCalculator, cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel
    ' Not applicable for Generic Loads
  End Sub

End Class
