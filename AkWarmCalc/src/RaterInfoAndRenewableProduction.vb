' Holds the rater's contact details and the renewable energy systems of a home, and turns those
' systems' monthly figures into loads for the energy calculation. RenewableProductionList splits
' its items into electricity and heat producers, keeping only applied ones by default, and totals
' their monthly output as hourly BTU rates. Each RenewableProduction also serves as an improvement
' option: existing systems always count as applied, while proposed ones carry a cost and a fixed
' 20-year life. Each producer's ValidateData checks its production figures, modeling software,
' attached reports and cost.
Imports AkWarmEnergyLibraryEntities
Imports DataAttributes

<Serializable> Public Class RaterInfo
  Inherits SmartObject

  ''' <summary>
  ''' Every contact field starts as an empty string, so a new RaterInfo never returns Nothing unless
  ''' a caller sets it.
  ''' </summary>
  Private mFirstLastName As String = ""
  Private mCompany As String = ""
  Private mAddress As String = ""
  Private mCityStateZip As String = ""
  Private mPhone As String = ""
  Private mFax As String = ""
  Private mEmail As String = ""

  ''' <summary>
  ''' Only the name carries a validation rule; the other contact fields may stay empty.
  ''' </summary>
  <NotZeroLengthAttribute(Message:="Please enter the Rater's Name.")>
  Public Property FirstLastName As String
    Get
      Return mFirstLastName
    End Get
    Set(value As String)
      mFirstLastName = value
    End Set
  End Property

  Public Property Company As String
    Get
      Return mCompany
    End Get
    Set(value As String)
      mCompany = value
    End Set
  End Property

  Public Property Address As String
    Get
      Return mAddress
    End Get
    Set(value As String)
      mAddress = value
    End Set
  End Property

  Public Property CityStateZip As String
    Get
      Return mCityStateZip
    End Get
    Set(value As String)
      mCityStateZip = value
    End Set
  End Property

  Public Property Phone As String
    Get
      Return mPhone
    End Get
    Set(value As String)
      mPhone = value
    End Set
  End Property

  Public Property Fax As String
    Get
      Return mFax
    End Get
    Set(value As String)
      mFax = value
    End Set
  End Property

  Public Property Email As String
    Get
      Return mEmail
    End Get
    Set(value As String)
      mEmail = value
    End Set
  End Property

End Class

''' <summary>
''' A plain List subclass whose items are mixed electricity and heat producers; the filter and total
''' methods below build new lists on each call and never change the stored items.
''' </summary>
<Serializable> Public Class RenewableProductionList
  Inherits List(Of RenewableProduction)

  Public Sub New()
    MyBase.New
  End Sub

  ''' <summary>
  ''' With ActiveOnly left at True only Applied producers are returned, and since Existing systems
  ''' always report Applied, only proposed systems not chosen drop out; passing False returns every
  ''' electricity producer.
  ''' </summary>
  Public Function ElectrictyProducers(Optional ActiveOnly As Boolean = True) As List(Of RenewableElectrictyProducer)
    Dim ElecProd As New List(Of RenewableElectrictyProducer)
    For Each producer In Me
      If TypeOf producer Is RenewableElectrictyProducer AndAlso ((producer.Applied) Or (Not ActiveOnly)) Then
        ElecProd.Add(producer)
      End If
    Next
    Return ElecProd
  End Function

  ''' <summary>
  ''' Same filtering as ElectrictyProducers, applied to heat producers.
  ''' </summary>
  Public Function HeatProducers(Optional ActiveOnly As Boolean = True) As List(Of RenewableHeatProducer)
    Dim HeatProd As New List(Of RenewableHeatProducer)
    For Each producer In Me
      If TypeOf producer Is RenewableHeatProducer AndAlso ((producer.Applied) Or (Not ActiveOnly)) Then
        HeatProd.Add(producer)
      End If
    Next
    Return HeatProd
  End Function

  ''' <summary>
  ''' MonthlyHeatForSpace is treated as kWh and scaled by the electric BtuPerUnit, then spread over
  ''' the month's hours, giving an average BTU-per-hour rate for each month summed over the applied
  ''' heat producers.
  ''' </summary>
  Public Function TotalSpaceHeatProduction() As MonthArray
    'Convert electricity production totals to heat production for heating purposes
    ' HeatProduced (hourly BTU) = Elec_production (kWh) * BTU_perKwh (btu) / Hours in month (hours)
    Dim ProdMonthly As New MonthArray(True)

    For Each producer In HeatProducers()
      For i = 0 To ProdMonthly.Count - 1
        ' For example, 720 kWh in a month whose HoursInMonth is 720 adds one hour's worth of
        ' BtuPerUnit, i.e. BtuPerUnit BTU/hr, to that month.
        ProdMonthly(i) += producer.MonthlyHeatForSpace(i) * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit / MonthArray.HoursInMonth(i)
      Next
    Next

    Return ProdMonthly
  End Function

  ''' <summary>
  ''' Same conversion as TotalSpaceHeatProduction, but over the DHW share of each heat producer.
  ''' </summary>
  Public Function TotalDHWHeatProduction() As MonthArray
    'Convert electricity production totals to heat production for heating purposes
    ' HeatProduced (hourly BTU) = Elec_production (kWh) * BTU_perKwh (btu) / Hours in month (hours)
    Dim ProdMonthly As New MonthArray(True)

    For Each producer In HeatProducers()
      For i = 0 To ProdMonthly.Count - 1
        ProdMonthly(i) += producer.MonthlyHeatForDHW(i) * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit / MonthArray.HoursInMonth(i)
      Next
    Next

    Return ProdMonthly
  End Function

  ''' <summary>
  ''' Builds a net electric load as an hourly BTU rate: generated electricity counts as negative and
  ''' electricity that heat producers draw from outside counts as positive.
  ''' </summary>
  Public Function TotalFuel() As MonthArrayDictionary(Of EnergyUtil.FuelType)
    Dim MonthHeatProd As New MonthArray(True)
    'add the non DHW and Space heat generation first 
    For Each producer In ElectrictyProducers()
      ' Production is subtracted from zero, so a month where generation exceeds external use ends
      ' up negative.
      MonthHeatProd.SubtractArray(producer.MonthlyProduction)
    Next

    For Each producer In HeatProducers()
      ' For example, 300 kWh produced and 60 kWh drawn by a solar thermal pump gives a net of -240
      ' kWh for that month before conversion.
      MonthHeatProd.AddArray(producer.MonthlyExternalElectricityUsed)
    Next

    For i = 0 To MonthHeatProd.Count - 1
      ' Conversion to a BTU/hr rate happens after netting, so both terms share the same electric
      ' factor and month length.
      MonthHeatProd(i) = MonthHeatProd(i) * EnergyUtil.FuelData(EnergyUtil.FuelType.Electric).BtuPerUnit / MonthArray.HoursInMonth(i)
    Next

    ' Electric is the only key filled, so callers see renewables purely as a change to electricity
    ' use.
    Dim FuelList As New MonthArrayDictionary(Of EnergyUtil.FuelType)(False)
    FuelList(EnergyUtil.FuelType.Electric) = MonthHeatProd
    Return FuelList
  End Function

  ''' <summary>
  ''' Collapses each fuel's monthly rates into an annual figure through TotalHourly, then divides by
  ''' one million; with only the electric key present, the result has one entry.
  ''' </summary>
  Public Function AnnualTotalFuel() As SingleDictionary(Of EnergyUtil.FuelType)
    Dim AnnFuelList As New SingleDictionary(Of EnergyUtil.FuelType)
    Dim MonthlyFuelList = TotalFuel()
    For Each FuelType As EnergyUtil.FuelType In MonthlyFuelList.Keys.ToList()
      AnnFuelList(FuelType) = MonthlyFuelList(FuelType).TotalHourly / 1000000
    Next
    Return AnnFuelList
  End Function

End Class

''' <summary>
''' The XmlInclude attributes let the XML serializer write and read both concrete producer types
''' when they sit in a list typed by this abstract base.
''' </summary>
<Serializable(), Xml.Serialization.XmlInclude(GetType(AkWarmCalc.RenewableHeatProducer)),
Xml.Serialization.XmlInclude(GetType(AkWarmCalc.RenewableElectrictyProducer))>
Public MustInherit Class RenewableProduction
  Inherits SmartObject
  Implements IImprovement
  Implements IImprovementInfo

  ''' <summary>
  ''' Existing systems are part of the current home and cannot be offered as improvements;
  ''' Proposed_Addition systems can be.
  ''' </summary>
  Public Enum SystemStatus
    Existing
    Proposed_Addition
  End Enum

  ''' <summary>
  ''' One approval rule: a modeling software name paired with the heat and electricity producer
  ''' types it may be used for.
  ''' </summary>
  Public Class ApprovedSoftware
    Private _name As String
    Private _approvedHeatProducerTypes As RenewableHeatProducer.HeatProducerType()
    Private _approvedElectricityProducerTypes As RenewableElectrictyProducer.ElectricityProducerType()

    Public ReadOnly Property Name As String
      Get
        Return _name
      End Get
    End Property

    Public ReadOnly Property ApprovedHeatProducerTypes As List(Of RenewableHeatProducer.HeatProducerType)
      Get
        ' ToList hands back a new list, so callers cannot change the stored approvals through it.
        Return _approvedHeatProducerTypes.ToList
      End Get
    End Property

    Public ReadOnly Property ApprovedElectricityProducerTypes As List(Of RenewableElectrictyProducer.ElectricityProducerType)
      Get
        Return _approvedElectricityProducerTypes.ToList
      End Get
    End Property

    Public Sub New(Name As String, HeatProducerTypes As RenewableHeatProducer.HeatProducerType(), ElectricityProducerTypes As RenewableElectrictyProducer.ElectricityProducerType())
      _name = Name
      _approvedHeatProducerTypes = HeatProducerTypes
      _approvedElectricityProducerTypes = ElectricityProducerTypes
    End Sub
  End Class

  ''' <summary>
  ''' Built fresh on each call; ValidateData matches SoftwareUsed against these names exactly, so a
  ''' renamed entry stops matching values already stored in files.
  ''' </summary>
  Public Shared Function ApprovedSoftwareList() As List(Of ApprovedSoftware)
    Dim softwares As New List(Of ApprovedSoftware)
    softwares.Add(New ApprovedSoftware("System Advisor Model", {RenewableHeatProducer.HeatProducerType.Solar_Thermal}, {RenewableElectrictyProducer.ElectricityProducerType.Solar_PV, RenewableElectrictyProducer.ElectricityProducerType.Wind}))
    softwares.Add(New ApprovedSoftware("PVWatts", {}, {RenewableElectrictyProducer.ElectricityProducerType.Solar_PV}))
    softwares.Add(New ApprovedSoftware("Solar Pathfinder PV Assistant", {}, {RenewableElectrictyProducer.ElectricityProducerType.Solar_PV}))
    ' Other approves no producer types, so choosing it always raises the software warning unless
    ' HasSpecialApprovalFromSOLNORIA is set.
    softwares.Add(New ApprovedSoftware("Other", {}, {}))
    Return softwares
  End Function

  <NotZeroLengthAttribute(Message:="Please Enter a Description of the System.")>
  Public Property SystemDescription As String = ""

  ''' <summary>
  ''' New on an enum yields its first member, so a new system starts as Existing and therefore
  ''' counts as applied until changed.
  ''' </summary>
  Public Property Status As New SystemStatus

  ''' <summary>
  ''' The default "Other" approves no producer types, so a new system draws the software warning
  ''' until a listed tool is chosen.
  ''' </summary>
  Public Property SoftwareUsed As String = "Other"

  Public Property SupportingDocuments() As New ImageLinkList

  Public Property ModelingNotes As String = ""

  Public Property HasSpecialApprovalFromSOLNORIA As Boolean = False

  Public Property EstimatedCost As Single = 0

  ''' <summary>
  ''' Marked XmlIgnore, so the applied choice for a proposed system is not saved and reloads as not
  ''' applied.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnore()>
  Public Property Applied As Boolean Implements IImprovement.Applied
    Get
      If Status = SystemStatus.Existing Then Return True
      Return _ImprovementApplied
    End Get
    Set(value As Boolean)
      ' Writes are ignored for Existing systems, which keeps Applied locked at True for them.
      If Status = SystemStatus.Existing Then Exit Property
      _ImprovementApplied = value
    End Set
  End Property

  Private _ImprovementApplied As Boolean = False

  Public Function Available() As Boolean Implements IImprovement.Available
    ' Existing systems are already in place, so they are never offered as an available
    ' improvement.
    If Status = SystemStatus.Existing Then Return False
    Return True
  End Function

  Public Function Description() As String Implements IImprovement.Description
    Return SystemDescription
  End Function

  Public Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
    Return ImprovementItemResults.ImproveCategory.Other
  End Function

  Public Function SubCategory() As String Implements IImprovement.SubCategory
    Return "Renewables"
  End Function

  Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
    Return ""
  End Function

  ''' <summary>
  ''' The city cost level is ignored; the entered estimate is the whole cost.
  ''' </summary>
  Public Function InitialCost(CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
    Return EstimatedCost
  End Function

  Public Function MaintenanceCost(CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
    Return 0
  End Function

  Public Function Life() As Integer Implements IImprovement.Life
    Return 20
  End Function

  Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile
    Return ""
  End Function

  ''' <summary>
  ''' ImproveID and OptimalID return the same fixed value for every renewable system.
  ''' </summary>
  Public Function ImproveID() As Short Implements IImprovement.ImproveID
    Return -99
  End Function

  Public Function OptimalID() As Short Implements IImprovement.OptimalID
    Return -99
  End Function

  Public Function Location() As String Implements IImprovement.Location
    Return "Renewables System"
  End Function

  Public Function Note() As String Implements IImprovement.Note
    Return ""
  End Function

  Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
    Return New List(Of String)
  End Function

  ''' <summary>
  ''' Left empty because a renewable system has no efficiency level to tune.
  ''' </summary>
  Public Sub OptimizeEfficiencyLevel(energyCalculator As IEnergyCalculator, cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel
  End Sub

  ''' <summary>
  ''' Declared WithEvents so changes made through the improvement inputs editor come back here;
  ''' assigning a new object in the setter moves the handler to that object.
  ''' </summary>
  Private WithEvents _ImprovementInputs As New ImprovementInputs
  <System.Xml.Serialization.XmlIgnore()> Public Property ImprovementInputs As ImprovementInputs
    Get
      ' The getter copies the current description and notes into the inputs before returning them,
      ' so the editor always starts from this object's values.
      If SystemDescription <> _ImprovementInputs.Location Then _ImprovementInputs.Location = SystemDescription
      If ModelingNotes <> _ImprovementInputs.Note Then _ImprovementInputs.Note = ModelingNotes
      Return _ImprovementInputs
    End Get
    Set(value As ImprovementInputs)
      _ImprovementInputs = value
      ' The setter goes the other way, adopting the incoming object's Location and Note as the
      ' system's own description and notes.
      SystemDescription = _ImprovementInputs.Location
      ModelingNotes = _ImprovementInputs.Note
    End Set
  End Property

  ''' <summary>
  ''' Keeps SystemDescription and ModelingNotes in step with edits to Location and Note; other
  ''' property names are ignored.
  ''' </summary>
  Private Sub _ImprovementInputs_InputsChanged(PropertyName As String) Handles _ImprovementInputs.InputsChanged
    If PropertyName = "Location" Then SystemDescription = _ImprovementInputs.Location : Exit Sub
    If PropertyName = "Note" Then ModelingNotes = _ImprovementInputs.Note : Exit Sub
  End Sub
  Public ReadOnly Property Costs As ImproveCostCalc Implements IImprovementInfo.Costs
    Get
      ' A new cost object is built on each read from EstimatedCost and the 20-year Life.
      Return New ImproveCostCalc(EstimatedCost, Life)
    End Get
  End Property

  Private ReadOnly Property IImprovementInfo_Description As String Implements IImprovementInfo.Description
    Get
      ' Through this interface the modeling notes, not the system description, serve as the
      ' description text.
      Return ModelingNotes
    End Get
  End Property

  Private ReadOnly Property IImprovementInfo_DescriptionFile As String Implements IImprovementInfo.DescriptionFile
    Get
      Return ""
    End Get
  End Property

  ''' <summary>
  ''' Costs come from EstimatedCost alone (see Costs), so there is nothing to work out here.
  ''' </summary>
  Public Sub DetermineCosts(CityCostLevel As Short, UseDIY As Boolean, CostAdj As Single, CostAdjAbsolute As Single, SizeMult As Single, CalcPV As BusUtil.CostPV) Implements IImprovementInfo.DetermineCosts
  End Sub

End Class

<Serializable> Public Class RenewableElectrictyProducer : Inherits RenewableProduction
  Public Enum ElectricityProducerType
    Solar_PV
    Wind
    Other
  End Enum

  ''' <summary>
  ''' Decides which approved software can be used for this system in ValidateData.
  ''' </summary>
  Public Property ProducerType As ElectricityProducerType

  ''' <summary>
  ''' Monthly generation in kWh, later subtracted by TotalFuel; left as Nothing by the parameterless
  ''' constructor.
  ''' </summary>
  Public Property MonthlyProduction As MonthArray

  ''' <summary>
  ''' Parameterless form for the XML serializer, which fills MonthlyProduction from the file.
  ''' </summary>
  Public Sub New()
    MyBase.New
  End Sub

  Public Sub New(Initialize As Boolean)
    MyBase.New
    If Initialize Then MonthlyProduction = New MonthArray(Initialize)
  End Sub

  <CheckDataAttribute>
  Public Sub ValidateData(msgs As MessageList)
    ' Flags a system whose hourly-rate total is exactly zero; any nonzero month, even a negative
    ' one, passes.
    If MonthlyProduction.TotalHourly = 0 Then msgs.AddMessage("MonthlyProduction", "Please enter monthly production values for " & SystemDescription & ".", True, ValidationMessage.SeverityLevel.Error)

    ' The software passes only if the same list entry both has the chosen name and approves this
    ' producer type; the special approval flag bypasses the check entirely.
    If (Not ApprovedSoftwareList.Exists(Function(x) x.Name = SoftwareUsed And x.ApprovedElectricityProducerTypes.Contains(ProducerType))) And Not HasSpecialApprovalFromSOLNORIA Then
      msgs.AddMessage("SoftwareUsed", "This chosen renewables modeling software is not approved for this type of system.", True, ValidationMessage.SeverityLevel.ActionAdvised)
    End If


    ' Two separate report types are required, so each missing one adds its own message under the
    ' same SupportingDocuments key.
    If Not SupportingDocuments.Exists(Function(x) x.AttachmentType = ImageLink.AttachmentTypes.Renewable_Production_Report) Then
      msgs.AddMessage("SupportingDocuments", "You must attach a renewables production report generated from the modeling software.", True, ValidationMessage.SeverityLevel.ActionAdvised)
    End If

    If Not SupportingDocuments.Exists(Function(x) x.AttachmentType = ImageLink.AttachmentTypes.Renewable_Site_Details_Report) Then
      msgs.AddMessage("SupportingDocuments", "You must attach a renewables site details report generated from the modeling software.", True, ValidationMessage.SeverityLevel.ActionAdvised)
    End If

    ' Existing systems are exempt from the cost check because they are never costed as
    ' improvements.
    If Not (Status = SystemStatus.Existing) And EstimatedCost <= 0 Then
      msgs.AddMessage("EstimatedCost", "An estimated cost is required for proposed Renewables systems.", True, ValidationMessage.SeverityLevel.Error)
    End If
  End Sub

End Class


<Serializable> Public Class RenewableHeatProducer : Inherits RenewableProduction
  Public Enum HeatProducerType
    Solar_Thermal
    Renewable_Electric_Thermal_Dump
    Other
  End Enum

  Public Property ProducerType As HeatProducerType

  ''' <summary>
  ''' Monthly space-heating and DHW contributions, read as kWh by the total methods of
  ''' RenewableProductionList.
  ''' </summary>
  Public Property MonthlyHeatForSpace As MonthArray

  Public Property MonthlyHeatForDHW As MonthArray

  ''' <summary>
  ''' Outside electricity the heat system consumes, added to the net electric load in TotalFuel.
  ''' </summary>
  Public Property MonthlyExternalElectricityUsed As MonthArray

  <CheckDataAttribute>
  Public Sub ValidateData(msgs As MessageList)
    ' Raises an error only when both space and DHW totals are zero; either one alone is enough to
    ' pass.
    If MonthlyHeatForSpace.Total = 0 AndAlso MonthlyHeatForDHW.Total = 0 Then msgs.AddMessage("MonthlyProduction", "Please enter monthly production values for " & SystemDescription & ".", True, ValidationMessage.SeverityLevel.Error)

    ' Same software rule as for electricity producers, but checked against the approved heat
    ' producer types.
    If (Not ApprovedSoftwareList.Exists(Function(x) x.Name = SoftwareUsed And x.ApprovedHeatProducerTypes.Contains(ProducerType))) And Not HasSpecialApprovalFromSOLNORIA Then
      msgs.AddMessage("SoftwareUsed", "This chosen renewables modeling software is not approved for this type of system.", True, ValidationMessage.SeverityLevel.ActionAdvised)
    End If

    If Not SupportingDocuments.Exists(Function(x) x.AttachmentType = ImageLink.AttachmentTypes.Renewable_Production_Report) Then
      msgs.AddMessage("SupportingDocuments", "You must attach a renewables production report generated from the modeling software.", True, ValidationMessage.SeverityLevel.ActionAdvised)
    End If

    If Not SupportingDocuments.Exists(Function(x) x.AttachmentType = ImageLink.AttachmentTypes.Renewable_Site_Details_Report) Then
      msgs.AddMessage("SupportingDocuments", "You must attach a renewables site details report generated from the modeling software.", True, ValidationMessage.SeverityLevel.ActionAdvised)
    End If

    If Not (Status = SystemStatus.Existing) And EstimatedCost <= 0 Then
      msgs.AddMessage("EstimatedCost", "An estimated cost is required for proposed Renewables systems.", True, ValidationMessage.SeverityLevel.Error)
    End If
  End Sub

  Public Sub New()
    MyBase.New
  End Sub

  ''' <summary>
  ''' With Initialize True all three monthly arrays are created; the parameterless form leaves them
  ''' for the XML serializer to fill.
  ''' </summary>
  Public Sub New(Initialize As Boolean)
    MyBase.New
    If Initialize Then
      MonthlyHeatForSpace = New MonthArray(Initialize)
      MonthlyHeatForDHW = New MonthArray(Initialize)
      MonthlyExternalElectricityUsed = New MonthArray(Initialize)
    End If
  End Sub

End Class
