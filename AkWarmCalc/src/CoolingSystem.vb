''' <summary>
''' Describes an optional cooling plant by its SEER rating and a ThermalDistribution. It derives
''' plant efficiency from SEER and multiplies it by the distribution's efficiency for an overall
''' figure. Description turns these inputs into a multi-line text summary.
''' </summary>
<Serializable()> Public Class CoolingSystem
    Inherits SmartObject

#Region "Declarations"
    Private mIsPresent As Boolean = False
    Private mPlantSEER As Single = 13
    Private mDistribution As New ThermalDistribution
#End Region

#Region "Properties"
    Public Property IsPresent() As Boolean
        Get
            Return mIsPresent
        End Get
        Set(ByVal Value As Boolean)
            mIsPresent = Value
        End Set
    End Property

    Public Property PlantSEER() As Single
        Get
            Return mPlantSEER
        End Get
        Set(ByVal Value As Single)
            mPlantSEER = Value
        End Set
    End Property

    Public Property Distribution() As ThermalDistribution
        Get
            Return mDistribution
        End Get
        Set(ByVal Value As ThermalDistribution)
            mDistribution = Value
        End Set
    End Property

    Public ReadOnly Property EfficiencyPlant() As Single
        Get
            ' SEER is Btu of cooling per watt-hour, and 3.413 Btu equals one watt-hour, so this
            ' gives a watt-per-watt ratio: the default 13 yields about 3.81.
            Return PlantSEER / 3.413 'Per ASHRAE Handbook of Fundamentals Chapter 24
        End Get
    End Property

    Public ReadOnly Property EfficiencyTotal() As Single
        Get
            ' Distribution efficiency is a fraction, so 3.81 at 0.8 distribution gives about 3.05.
            Return EfficiencyPlant * Distribution.Efficiency
        End Get
    End Property
#End Region

#Region "Methods"
    Public Function Description() As String
        Const newLine As String = vbCrLf
        Dim output As String = "Cooling Present: " & IsPresent & newLine
        output += "Distribution Type: " & Distribution.DistribType.ToString("G") & newLine
        output += "Plant SEER: " & PlantSEER & newLine
        ' Three decimals suit the fractional efficiency, e.g. 0.8 prints as 0.800.
        output += "Distribution Efficiency: " & Format(Distribution.Efficiency, "0.000") & newLine
        Return output
    End Function

#End Region

End Class
