' Keeps a home's BEES checklist in step with the active provisions in the energy library and turns
' it into a pass or fail compliance status. Synchronize adds items for new provision IDs at the
' end, refreshes the text of existing items, and retires items whose provision is gone. Status
' calls Synchronize first, so the result reflects the current library. User-entered Status and
' Notes survive each sync. Section, help text and Active are not XML-serialized, so Synchronize
' must run after loading to rebuild them.
Imports AkWarmEnergyLibraryEntities
<Serializable()> _
Public Class BEES_Checklist
    Inherits System.Collections.Generic.List(Of BEES_ChecklistItem)


    Sub New()
        MyBase.New()
    End Sub

    Public Sub Synchronize()
        ' Place any new provisions at the end of the checklist
        ' Inactivate provisions that no longer appear in BEES_Provision
        Dim ProvisionList As List(Of BEES_Provision) = EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of BEES_Provision)()
        ' Only active provisions are kept, ordered by their Order value, so new items are appended
        ' in that order.
        AkWarmEnergyLibrary.EnergyLibrary.SortAndFilterList(Of BEES_Provision)(ProvisionList, "Active = True", "Order")

        ' With no active provisions in the library, a single catch-all provision with ID -1 is
        ' used so the checklist still has one item to certify. Once real provisions exist, this
        ' item is retired like any other.
        If ProvisionList.Count = 0 Then
            Dim Provision = New BEES_Provision
            Provision.ID = -1
            Provision.Order = 999
            Provision.Active = True
            Provision.Name = "This home complies with all mandatory BEES provisions."
            Provision.BEES_Section = "[All]"
            Provision.Help_Text = ""

            ProvisionList.Add(Provision)

        End If

        For Each Provision As BEES_Provision In ProvisionList
            ' Items are matched by ID alone. An existing item keeps its Status and Notes, and
            ' setting Provision to the library name also drops any earlier retirement prefix.
            Dim ChecklistItem As BEES_ChecklistItem = Me.Find(Function(x) x.ID = Provision.ID)
            If ChecklistItem Is Nothing Then
                Dim Item As New BEES_ChecklistItem
                Item.ID = Provision.ID
                Item.Provision = Provision.Name
                Item.Help_Text = Provision.Help_Text
                Item.BEES_Section = Provision.BEES_Section
                Item.Active = True
                Me.Add(Item)
            Else
                ChecklistItem.Provision = Provision.Name
                ChecklistItem.Help_Text = Provision.Help_Text
                ChecklistItem.BEES_Section = Provision.BEES_Section
                ChecklistItem.Active = True
            End If
        Next


        ' Retires items whose ID no longer appears among the provisions. For example, "Seal ducts"
        ' becomes "No longer required: Seal ducts" with Active set to False.
        For Each CItem In Me
            Dim Phrase = "No longer required: "
            If ProvisionList.Find(Function(x) x.ID = CItem.ID) Is Nothing Then
                Dim Item = CItem
                ' The prefix check stops the phrase from being added again on every later sync.
                If Not (Item.Provision.StartsWith(Phrase)) Then
                    Item.Provision = Phrase & Item.Provision
                    Item.Active = False
                End If
            End If
        Next

    End Sub

    Public Function Status() As BEESrating.BEES_Compliance_Status
        Synchronize()
        ' Only active items count, so a retired item marked Does_Not_Comply cannot make the home
        ' fail. Not_Verified items do not cause a fail either.
        If Me.FindAll(Function(x As BEES_ChecklistItem)
                          Return x.Status = BEES_ChecklistItem.StatusValue.Does_Not_Comply And x.Active

                      End Function).Count > 0 Then

            Return BEESrating.BEES_Compliance_Status.Fail
        Else
            Return BEESrating.BEES_Compliance_Status.Pass
        End If
    End Function

End Class

<Serializable()> _
Public Class BEES_ChecklistItem
    Public Enum StatusValue
        <DataAttributes.EnumDescription("Not Verified")> Not_Verified
        <DataAttributes.EnumDescription("Certified by Rater")> Complies
        <DataAttributes.EnumDescription("Certified by Builder/Other")> Certified_by_Other
        <DataAttributes.EnumDescription("Does not comply")> Does_Not_Comply
        <DataAttributes.EnumDescription("Not Applicable")> Not_Applicable
    End Enum
    ''' <summary>
    ''' New items start as Not_Verified until the user changes them.
    ''' </summary>
    Private _Status As StatusValue = StatusValue.Not_Verified
    Property Status() As StatusValue
        Get
            Return _Status
        End Get
        Set(ByVal value As StatusValue)
            _Status = value
        End Set
    End Property

    Private _Notes As String = ""
    Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property

    Private _ID As Long
    Property ID() As Long
        Get
            Return _ID
        End Get
        Set(ByVal value As Long)
            _ID = value
        End Set
    End Property

    Private _Provision As String
    Property Provision() As String
        Get
            Return _Provision
        End Get
        Set(ByVal value As String)
            _Provision = value
        End Set
    End Property

    Private _BEES_Section As String
    <System.Xml.Serialization.XmlIgnore()> _
    Property BEES_Section() As String
        Get
            Return _BEES_Section
        End Get
        Set(ByVal value As String)
            _BEES_Section = value
        End Set
    End Property

    Private _Help_Text As String
    <System.Xml.Serialization.XmlIgnore()> _
    Property Help_Text() As String
        Get
            Return _Help_Text
        End Get
        Set(ByVal value As String)
            _Help_Text = value
        End Set
    End Property

    Private _Active As Boolean = False
    <System.Xml.Serialization.XmlIgnore()> _
    Property Active() As Boolean
        Get
            Return _Active
        End Get
        Set(ByVal value As Boolean)
            _Active = value
        End Set
    End Property


End Class
