Imports DataAttributes

''' <summary>
''' Holds the heating and cooling plants, the distribution systems and DHW for one building
''' state, existing or proposed.
''' </summary>
<Serializable()> _
Public Class HVACsystem
    Inherits SmartObject            ' for Data Verification

    Private _HtPlantList As New HeatPlantList
    Private _ClgPlantList As New CoolingPlantList

    Private _OutsideAirCoolingCFMperFt2 As Single = 0

    Public Property HtPlantList() As HeatPlantList
        Get
            Return _HtPlantList
        End Get
        Set(ByVal value As HeatPlantList)
            _HtPlantList = value
        End Set
    End Property

    Public Property ClgPlantList() As CoolingPlantList
        Get
            Return _ClgPlantList
        End Get
        Set(ByVal value As CoolingPlantList)
            _ClgPlantList = value
        End Set
    End Property

    <NonNegativeAttribute(Message:="Please enter a non-negative value for Outside Air Cooling.")> _
    Public Property OutsideAirCoolingCFMperFt2() As Single
        Get
            OutsideAirCoolingCFMperFt2 = _OutsideAirCoolingCFMperFt2
        End Get
        Set(ByVal value As Single)
            _OutsideAirCoolingCFMperFt2 = value
        End Set
    End Property

    Private _ThermalDistributionList As New DistributionList
    Public Property ThermalDistributionList() As DistributionList
        Get
            Return _ThermalDistributionList
        End Get
        Set(ByVal value As DistributionList)
            _ThermalDistributionList = value
        End Set
    End Property

    Private _DHWsys As New DHWsystem
    Public Property DHWsys() As DHWsystem
        Get
            Return _DHWsys
        End Get
        Set(ByVal value As DHWsystem)
            _DHWsys = value
        End Set
    End Property

    <CheckData()> Public Sub ValidateData(ByVal msgs As MessageList)
        'check the Balance and Combined Total for Thermal Distribution Systems for certain Systems
        If Me.HtPlantList.Count = 0 Then
            msgs.AddMessage("HtPlantList", "Please enter at least one Heating Plant.")
        End If

        ' With no distribution systems there is nothing to total, so the coverage checks are
        ' skipped. The heat-plant message above has already been added.
        If Me.ThermalDistributionList.Count = 0 Then
            msgs.AddMessage("ThermalDistributionList", "Please enter at least one Space Heating/Cooling Distribution System.")
            Exit Sub
        End If

        Dim pctCoverageTotal As Single = 0
        For Each Distsys In Me.ThermalDistributionList

            ' record what percent of the Heat Load is Covered
            pctCoverageTotal += Distsys.HeatLoadServedPct
        Next

        If pctCoverageTotal <> 100 Then
            ' if the build mode sets this flag to false, then only a warning (not an error)
            ' will be listed together with other submission errors, 
            ' but the 'Save' will still proceed. 
            ' Use this to achieve accurate Save to disk during Build.
            msgs.AddMessage("ThermalDistributionList.HeatLoadServedPct", "The sum of the Heating Loads from all Distribution Systems must be 100%. It is currently " _
                             & pctCoverageTotal & "%.", False)
        End If

        ' Cooling coverage is only checked when cooling plants exist, so heating-only systems
        ' may leave the cooling percents unset.
        If Me.ClgPlantList.Count > 0 Then
            ' The heating total is reused here, so it has to be reset first.
            pctCoverageTotal = 0
            For Each Distsys In Me.ThermalDistributionList
                pctCoverageTotal = pctCoverageTotal + Distsys.CoolLoadServedPct
            Next

            If pctCoverageTotal <> 100 Then
                ' if the build mode sets this flag to false, then only a warning (not an error)
                ' will be listed together with other submission errors, 
                ' but the 'Save' will still proceed. 
                ' Use this to achieve accurate Save to disk during Build.
                msgs.AddMessage("ThermalDistributionList.CoolLoadServedPct", "The sum of the Cooling Loads from all Distribution Systems must be 100%. It is currently " _
                                 & pctCoverageTotal & "%.", False)
            End If
        End If
    End Sub
End Class
