' Describes how heat is delivered from a plant to the spaces and turns that description into a
' distribution efficiency. The Efficiency getter works the value out from the distribution type,
' location, insulation and leakage flags, unless EfficManuallySet is true, in which case the
' stored value is returned instead.
Imports Solnoria.Lib.CheckDigit



''' <summary> contains forced air variables </summary>
<Serializable()> Public Class ThermalDistribution
    Inherits SmartObject
    ''' <summary>
    ''' The defaults describe forced air in conditioned space, uninsulated and without reduced
    ''' leakage, so a new object reports 0.88.
    ''' </summary>
    Private mDistribType As HtrDistribution.DistributionType = HtrDistribution.DistributionType.Forced_Air
    Private mInCondxSpace As Boolean = True
    Private mIsInsulated As Boolean = False
    Private mMeetsIECCreducedLeakage As Boolean = False
    Private mEfficManuallySet As Boolean = False
    Private mEfficiency As Single
    Public Property DistribType() As HtrDistribution.DistributionType
        Get
            Return CType(mDistribType, HtrDistribution.DistributionType)
        End Get
        Set(ByVal Value As HtrDistribution.DistributionType)
            mDistribType = CType(Value, HtrDistribution.DistributionType)
        End Set
    End Property
    Property InCondxSpace() As Boolean
        Get
            Return mInCondxSpace
        End Get
        Set(ByVal Value As Boolean)
            mInCondxSpace = Value
        End Set
    End Property
    Public Property IsInsulated() As Boolean
        Get
            Return mIsInsulated
        End Get
        Set(ByVal Value As Boolean)
            mIsInsulated = Value
        End Set
    End Property
    Public Property MeetsIECCreducedLeakage() As Boolean
        Get
            Return mMeetsIECCreducedLeakage
        End Get
        Set(ByVal Value As Boolean)
            mMeetsIECCreducedLeakage = Value
        End Set
    End Property
    Property EfficManuallySet() As Boolean
        Get
            Return mEfficManuallySet
        End Get
        Set(ByVal Value As Boolean)
            mEfficManuallySet = Value
        End Set
    End Property

    Property Efficiency() As Single
        Get
            ' A manual value overrides every distribution type. The setter only stores mEfficiency
            ' and does not raise the flag, so a set value is reported only once EfficManuallySet
            ' is true, and with the flag on but nothing set the result is 0.
            If EfficManuallySet Then Return mEfficiency
            Select Case DistribType
                Case HtrDistribution.DistributionType.Missing
                    Return 1
                Case HtrDistribution.DistributionType.Forced_Air
                    If InCondxSpace Then
                        Return CSng(IIf(MeetsIECCreducedLeakage, 0.96, 0.88))
                    Else
                        ' Outside conditioned space the result depends on the energy library
                        ' version. For this one version, insulation and leakage losses multiply:
                        ' insulated without reduced leakage gives (1-0.14)*(1-0.1)=0.774, and
                        ' uninsulated with reduced leakage gives 0.75.
                        If EnergyUtil.EnergyLibraryVersion = #11/26/2024# Then 'Expects an Efficiency value
                            Return CSng((1.0F - IIf(IsInsulated, 0.14, 0.25)) * (1.0F - IIf(MeetsIECCreducedLeakage, 0, 0.1)))
                        Else 'Expects an Efficiency penalty value
                            Return CSng(IIf(MeetsIECCreducedLeakage, 0.88, 0.80))
                        End If
                    End If
                Case HtrDistribution.DistributionType.Hydronic
                    Return CSng(IIf(InCondxSpace, 1.0, 0.95))
                Case HtrDistribution.DistributionType.Direct_to_Space
                    Return 1
                ' Any distribution type not listed above yields 0.
                Case Else
                    Return 0
            End Select
        End Get
        Set(ByVal Value As Single)
            mEfficiency = Value
        End Set
    End Property

    Sub New()
    End Sub

End Class
