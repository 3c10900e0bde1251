' Models an exterior door as a shell component. Its R-value comes either from a certified U-value
' or from a door library entry, with a fixed increment when a storm door is present. UpdateRvalues
' sets mComp1R, mTotalR and mCompInsulationR to the same value. SHGC and AddToHPXML then read that
' value through TotalR. The ICertifiedUValueInfo members expose the certified value and a typical
' U range.
Imports System.Xml.Serialization
Imports DataAttributes

<Serializable()> _
    Public Class Sh_ExternalDoor
    Inherits ShellComponent
    Implements ICertifiedUValueInfo

#Region "Field Names"
#End Region 'Field Names

#Region "Fields"
    ''' <summary>
    ''' Starts at -99, the value the DoorID InvalidValueAttribute flags as unselected.
    ''' </summary>
    Private mDoorID As Short = -99
    Private mLeakage As LeakageAmount = LeakageAmount.Average
    Private mCertifiedUValue As Single = 0
    Private mHasStormDoor As Boolean = False
#End Region 'Fields

#Region "Constructors"
#End Region 'Constructors

#Region "Properties"
    <InvalidValueAttribute(-99, Message:="Please select a Door type.")> _
    Public Property DoorID() As Short
        Get
            Return mDoorID
        End Get
        Set(value As Short)
            mDoorID = value
        End Set
    End Property
    Public Property Leakage() As LeakageAmount
        Get
            Return mLeakage
        End Get
        Set(value As LeakageAmount)
            mLeakage = value
        End Set
    End Property
    Public Property CertifiedUValue() As Single Implements ICertifiedUValueInfo.CertifiedUValue
        Get
            Return mCertifiedUValue
        End Get
        Set(value As Single)
            mCertifiedUValue = value
        End Set
    End Property
    ''' <summary>
    ''' Typical U range 0.125 to 1.1, i.e. R from 8 down to about 0.91.
    ''' </summary>
    Public ReadOnly Property MinimumTypicalUValue() As Single Implements ICertifiedUValueInfo.MinimumTypicalUValue
        Get
            Return 0.125F
        End Get
    End Property
    Public ReadOnly Property MaximumTypicalUValue() As Single Implements ICertifiedUValueInfo.MaximumTypicalUValue
        Get
            Return 1.1F
        End Get
    End Property
    Public Property HasStormDoor() As Boolean
        Get
            Return mHasStormDoor
        End Get
        Set(value As Boolean)
            mHasStormDoor = value
        End Set
    End Property
    Public Overrides Function SHGC(ByVal windspeed As Single) As Single
        ' Uses the full TotalR with no above-grade fraction, unlike the below-grade wall.
        Return EnergyUtil.OpaqueSHGC(TotalR, windspeed)
    End Function
#End Region 'Properties

#Region "Methods"

#Region "Private Functions"
#End Region 'Private Functions

#Region "Specific ShellComponent Subs and Functions"
    <XmlIgnore()>
    Public Overrides Property CompTypeID() As ShellComponent.ShellCompType
        Get
            Return ShellComponent.ShellCompType.External_Door
        End Get
        Set(value As ShellComponent.ShellCompType)

        End Set
    End Property
    <XmlIgnore()>
    Public Overrides ReadOnly Property ShellCateg() As ShellComponentList.ShellCategory
        Get
            Return ShellComponentList.ShellCategory.Door
        End Get
    End Property
    <XmlIgnore()>
    Public Overrides ReadOnly Property UAcateg() As ShellComponentList.UAcategory
        Get
            Return ShellComponentList.UAcategory.WallDoor
        End Get
    End Property
    <XmlIgnore()>
    Public Overrides ReadOnly Property NetToGrossCateg() As ShellComponentList.NetToGrossCategory
        Get
            Return ShellComponentList.NetToGrossCategory.None
        End Get
    End Property
    <XmlIgnore()>
    Protected Overrides ReadOnly Property RisAffectedByWind() As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides Sub AddToAreaSummary(ByVal summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
        ' Door area is counted under both the general door and the exterior door categories.
        summary(Temp).AddTo(ShellComponentList.AreaCategory.Door, GrossArea)
        summary(Temp).AddTo(ShellComponentList.AreaCategory.ExtDoor, GrossArea)
    End Sub
    Protected Overrides Sub UpdateRvalues()
        ' A certified U of 0 falls back to the library R for DoorID; otherwise R = 1/U. For
        ' example, U 0.25 gives R 4, and a storm door adds 1.25 for 5.25. No air films or earth
        ' terms are added, so all three R fields hold the same value.
        If CertifiedUValue = 0 Then
            mComp1R = EnergyUtil.DoorR(DoorID)
        Else
            mComp1R = 1 / CertifiedUValue
        End If
        If HasStormDoor Then
            mComp1R += 1.25F
        End If
        mTotalR = mComp1R
        mCompInsulationR = mComp1R
    End Sub

    Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)
        ' Creates the door container with an empty array on first use so AddToArray has a target.
        If Enclosure.Doors Is Nothing Then
            Enclosure.Doors = New HPXML.EnclosureDoors
            Enclosure.Doors.Door = {}
        End If

        Dim door As New HPXML.EnclosureDoorsDoor()
        With door
            .SystemIdentifier = New HPXML.SystemIdentifiersInfoType()
            ' The ID includes the indoor temperature description, with spaces replaced by
            ' underscores, so doors differ by temperature zone.
            .SystemIdentifier.id = "ShellComp-" & ID & "-" & IDname_for_XML & "-" & Utilities.GetEnumDescription(Temp).Replace(" ", "_")
            .extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
            .Area = New HPXML.SurfaceArea With {.Value = GrossArea}
            ' TotalR is written unrounded, unlike the foundation wall's effective R.
            .RValue = New HPXML.RValueGreaterThanZero With {.Value = TotalR}
            .DoorType = New HPXML.DoorType() With {.Value = HPXML.DoorType_simple.exterior}
            .StormDoor = New HPXML.HPXMLBoolean With {.Value = HasStormDoor}
        End With
        HPXML.HPXML.AddToArray(Enclosure.Doors.Door, door)
    End Sub
#End Region 'Specific ShellComponent Methods

#End Region 'Methods

End Class
