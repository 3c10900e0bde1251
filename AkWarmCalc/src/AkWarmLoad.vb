''' <summary>
''' Pairs an existing electrical load with a retrofit load of the same runtime type, and produces
''' the load to simulate. When the existing load raises PropertiesChanged, or either
''' same-as-existing flag is set, a handler copies the existing settings onto the retrofit load.
''' Power settings and controls settings are each copied only while their flag is True. ActiveLoad
''' then merges existing and retrofit settings according to which of the three improvement objects
''' are applied. Both load getters mark the load's cached hourly fuel use stale on every read, so
''' figures taken through them are recomputed.
''' </summary>
<Serializable()>
Public Class AkWarmLoad
    Inherits SmartObject

#Region " Constructors "
    ''' <summary>
    ''' Leaves both loads unset, so the same-as-existing flags must not be assigned until both loads
    ''' exist, since their setters copy from one load to the other.
    ''' </summary>
    Public Sub New()
    End Sub


    Public Sub New(LoadType As Type)
        MyBase.New()
        ' Both loads come from the same type, which the HourlyLoad and LightingLoad casts in
        ' GetRetrofitToExistingComparisonText rely on. The True argument allows a non-public
        ' parameterless constructor to be used.
        ExistingLoad = Activator.CreateInstance(LoadType, True)
        RetrofitLoad = Activator.CreateInstance(LoadType, True)
        ' These assignments must come after both loads exist: each setter runs the copy handler,
        ' so the new retrofit starts with the existing load's power and controls settings.
        PowerRetrofitSameAsExisting = True
        ControlsRetrofitSameAsExisting = True
    End Sub
#End Region

#Region " Properties : Members to calculate "
    Private WithEvents _ExistingLoad As ElectricalLoad
    Public Property ExistingLoad() As ElectricalLoad
        Get
            ' Every read marks the hourly fuel use stale, so the next HourlyFuelUse call on the
            ' returned load recalculates even if no property changed.
            _ExistingLoad.ForceRecalculation()
            Return _ExistingLoad
        End Get
        Set(ByVal Value As ElectricalLoad)
            _ExistingLoad = Value
        End Set
    End Property


    Private WithEvents _RetrofitLoad As ElectricalLoad
    Public Property RetrofitLoad() As ElectricalLoad
        Get
            _RetrofitLoad.ForceRecalculation()
            Return _RetrofitLoad
        End Get
        Set(ByVal Value As ElectricalLoad)
            _RetrofitLoad = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds a fresh instance of the load's runtime type rather than changing either stored load.
    ''' Power and controls improvements are checked before the combined one. With none applied, the
    ''' stored existing load itself is returned.
    ''' </summary>
    Public Function ActiveLoad() As ElectricalLoad
        If PowerRetrofitImprovement.Applied Or ControlsRetrofitImprovement.Applied Then
            Dim intActiveLoad As ElectricalLoad = Activator.CreateInstance(ExistingLoad.GetType, True)
            ' The existing load supplies the groups not applied, then the retrofit supplies the
            ' applied ones. Description, category, location and schedule are copied on every call,
            ' so those end up taken from the retrofit. Example: with power applied and controls
            ' not, the power fields come from the retrofit and the controls fields from the
            ' existing load.
            intActiveLoad.CopyProperties(_ExistingLoad, Not PowerRetrofitImprovement.Applied, Not ControlsRetrofitImprovement.Applied)
            intActiveLoad.CopyProperties(_RetrofitLoad, PowerRetrofitImprovement.Applied, ControlsRetrofitImprovement.Applied)
            intActiveLoad.ForceRecalculation()

            Return intActiveLoad
        ElseIf CombinedRetrofitImprovement.Applied Then
            Dim intActiveLoad As ElectricalLoad = Activator.CreateInstance(ExistingLoad.GetType, True)
            ' The combined retrofit takes every setting from the retrofit load.
            intActiveLoad.CopyProperties(_RetrofitLoad, True, True)
            intActiveLoad.ForceRecalculation()

            Return intActiveLoad
        Else
            Return ExistingLoad
        End If
    End Function

    ''' <summary>
    ''' Improvement objects hold a reference back to this load and are not serialized; each instance
    ''' builds its own.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public Property PowerRetrofitImprovement() As AkWarmLoadImprovement = _
    New AkWarmLoadImprovement(Me, AkWarmLoadImprovement.ElectricalRetrofitCategory.PowerRetrofit)
#End Region

#Region " Properties : Input and Output "
    Private _PowerRetrofitSameAsExisting As Boolean = False
    Public Property PowerRetrofitSameAsExisting() As Boolean
        Get
            Return _PowerRetrofitSameAsExisting
        End Get
        Set(ByVal Value As Boolean)
            _PowerRetrofitSameAsExisting = Value
            ' Re-runs the copy, so switching the flag to True pulls the existing power settings
            ' into the retrofit at once.
            _ExistingLoad_PropertiesChanged()
        End Set
    End Property

    Private _PowerRetrofitCost As Double = 0
    Public Property PowerRetrofitCost() As Double
        Get
            Return _PowerRetrofitCost
        End Get
        Set(ByVal Value As Double)
            _PowerRetrofitCost = Value
        End Set
    End Property

    Private _PowerRetrofitMaintenanceSavings As Double = 0
    Public Property PowerRetrofitMaintenanceSavings() As Double
        Get
            Return _PowerRetrofitMaintenanceSavings
        End Get
        Set(ByVal Value As Double)
            _PowerRetrofitMaintenanceSavings = Value
        End Set
    End Property

    Private _PowerRetrofitLife As Single = 7
    <DataAttributes.ValidNumberRange(1, 50, Message:="Please enter the life of the power retrofit between 1 and 50 years.")> _
    Public Property PowerRetrofitLife() As Single
        Get
            Return _PowerRetrofitLife
        End Get
        Set(ByVal Value As Single)
            _PowerRetrofitLife = Value
        End Set
    End Property


    <Xml.Serialization.XmlIgnore()> _
    Public Property ControlsRetrofitImprovement() As AkWarmLoadImprovement = New AkWarmLoadImprovement(Me, AkWarmLoadImprovement.ElectricalRetrofitCategory.ControlsRetrofit)


    Private _ControlsRetrofitSameAsExisting As Boolean = False
    Public Property ControlsRetrofitSameAsExisting() As Boolean
        Get
            Return _ControlsRetrofitSameAsExisting
        End Get
        Set(ByVal Value As Boolean)
            _ControlsRetrofitSameAsExisting = Value
            _ExistingLoad_PropertiesChanged()
        End Set
    End Property

    Private _ControlsRetrofitCost As Double = 0
    Public Property ControlsRetrofitCost() As Double
        Get
            Return _ControlsRetrofitCost
        End Get
        Set(ByVal Value As Double)
            _ControlsRetrofitCost = Value
        End Set
    End Property

    Private _ControlsRetrofitMaintenanceSavings As Double = 0
    Public Property ControlsRetrofitMaintenanceSavings() As Double
        Get
            Return _ControlsRetrofitMaintenanceSavings
        End Get
        Set(ByVal Value As Double)
            _ControlsRetrofitMaintenanceSavings = Value
        End Set
    End Property

    Private _ControlsRetrofitLife As Single = 7
    <DataAttributes.ValidNumberRange(1, 50, Message:="Please enter the life of the controls retrofit between 1 and 50 years.")> _
    Public Property ControlsRetrofitLife() As Single
        Get
            Return _ControlsRetrofitLife
        End Get
        Set(ByVal Value As Single)
            _ControlsRetrofitLife = Value
        End Set
    End Property

    Private _RetrofitsAreLinked As Boolean = False
    Public Property RetrofitsAreLinked() As Boolean
        Get
            Return _RetrofitsAreLinked
        End Get
        Set(ByVal Value As Boolean)
            _RetrofitsAreLinked = Value
        End Set
    End Property
    <Xml.Serialization.XmlIgnore()> _
    Public Property CombinedRetrofitImprovement() As New AkWarmLoadImprovement(Me, AkWarmLoadImprovement.ElectricalRetrofitCategory.CombinedRetrofit)

#End Region

#Region " Methods "
    ''' <summary>
    ''' Handles the existing load's PropertiesChanged event and pushes its values into the retrofit,
    ''' but only for the groups whose same-as-existing flag is True. Shared fields such as
    ''' description and schedule are copied on every call.
    ''' </summary>
    Private Sub _ExistingLoad_PropertiesChanged() Handles _ExistingLoad.PropertiesChanged
        _RetrofitLoad.CopyProperties(ExistingLoad, PowerRetrofitSameAsExisting, ControlsRetrofitSameAsExisting)
    End Sub

    ''' <summary>
    ''' Builds a tab-separated table, with rows ended by vbCr. Change is (retrofit − existing) /
    ''' existing: existing 1,000 kWh and retrofit 800 kWh gives −0.2, shown as -20.0%. A zero
    ''' existing value gives NaN or infinity, which is shown as 0.0%.
    ''' </summary>
    Public Function GetRetrofitToExistingComparisonText() As String
        Dim outText As String = ""
        Dim intPercent As Double = 0.0

        outText &= vbTab & "Existing" & vbTab & "Retrofit" & vbTab & "Change" & vbCr
        outText &= vbTab & "----------" & vbTab & "----------" & vbTab & "--------" & vbCr
        'Annual energy
        intPercent = -(_ExistingLoad.AnnualConsumption - _RetrofitLoad.AnnualConsumption) / _ExistingLoad.AnnualConsumption
        If Double.IsNaN(intPercent) OrElse Double.IsInfinity(intPercent) Then intPercent = 0.0
        outText &= "Annual Energy Use (kWh)" & vbTab & _
        _ExistingLoad.AnnualConsumption.ToString("#,##0.0") & vbTab & _
        _RetrofitLoad.AnnualConsumption.ToString("#,##0.0") & vbTab & intPercent.ToString("0.0%") & vbCr
        'Hourly only Power
        If TypeOf ExistingLoad Is HourlyLoad Then
            ' The power row appears only for hourly loads; the retrofit is cast the same way,
            ' relying on both loads sharing one type.
            intPercent = -(CType(_ExistingLoad, HourlyLoad).TotalWattage - CType(_RetrofitLoad, HourlyLoad).TotalWattage) / CType(_ExistingLoad, HourlyLoad).TotalWattage
            If Double.IsNaN(intPercent) OrElse Double.IsInfinity(intPercent) Then intPercent = 0.0
            outText &= "Power Consumption (W)" & vbTab & _
            CType(_ExistingLoad, HourlyLoad).TotalWattage.ToString("#,##0.0") & vbTab & _
            CType(_RetrofitLoad, HourlyLoad).TotalWattage.ToString("#,##0.0") & vbTab & intPercent.ToString("0.0%") & vbCr
        End If

        ' Tested separately from the hourly check, so both rows appear when the load is of both
        ' types.
        If TypeOf ExistingLoad Is LightingLoad Then
            intPercent = -(CType(_ExistingLoad, LightingLoad).TotalMeanLightOutput - CType(_RetrofitLoad, LightingLoad).TotalMeanLightOutput) / CType(_ExistingLoad, LightingLoad).TotalMeanLightOutput
            If Double.IsNaN(intPercent) OrElse Double.IsInfinity(intPercent) Then intPercent = 0.0
            outText &= "Light Output (lm)" & vbTab & _
            CType(_ExistingLoad, LightingLoad).TotalMeanLightOutput.ToString("#,##0.0") & vbTab & _
            CType(_RetrofitLoad, LightingLoad).TotalMeanLightOutput.ToString("#,##0.0") & vbTab & intPercent.ToString("0.0%") & vbCr
        End If

        Return outText

    End Function


    ''' <summary>
    ''' Runs as a data check. A retrofit marked same as existing has its cost forced to zero;
    ''' otherwise a cost of zero or less adds a message keyed by the property name.
    ''' </summary>
    <DataAttributes.CheckData()> _
    Public Sub ValidateData(msgs As DataAttributes.MessageList)

        If ControlsRetrofitSameAsExisting Then
            ControlsRetrofitCost = 0.0
        ElseIf ControlsRetrofitCost <= 0.0 Then
            msgs.AddMessage("ControlsRetrofitCost", "Please enter the cost of the controls retrofit.", True)
        End If

        If PowerRetrofitSameAsExisting Then
            PowerRetrofitCost = 0.0
        ElseIf PowerRetrofitCost <= 0.0 Then
            msgs.AddMessage("PowerRetrofitCost", "Please enter the cost of the power retrofit.", True)
        End If
    End Sub

#End Region

End Class
