' Represents one efficiency level of a heating-system replacement, with its AFUE, auxiliary power,
' costs and a settable cost calculation. ValidateData range-checks the figures and flags costs
' that differ from their originals. CompareTo lets a list of levels be sorted by efficiency.
Imports System.Xml.Serialization
Imports DataAttributes

<Serializable()>
Public Class HeaterReplacementLevel
    Inherits EnergyLibraryObject
    Implements IComparable

    <CheckDataAttribute()>
    Public Overloads Sub ValidateData(msgs As MessageList)
        Utilities.CheckNull(Me.HeatPump, "Heat Pump Type", msgs)
        Utilities.CheckBetween(Me.AuxiliaryPowerPercent, 0, 10, "Aux Power Percent", msgs, False)

        Utilities.CheckBetween(Me.AFUE, 40, 400, "AFUE", msgs, False)
        Utilities.CheckBetween(Me.LowCost, 400, 20000, "Low Cost", msgs, False)
        Utilities.CheckBetween(Me.HighCost, 600, 30000, "High Cost", msgs, False)
        ' With nullable operands, a Nothing on either side makes the test false, so only two
        ' differing values produce the message.
        If LowCost <> OriginalLowCost Then
            msgs.AddMessage("Low Cost", "Original Low Cost not updated.", True)
        End If
        If HighCost <> OriginalHighCost Then
            msgs.AddMessage("High Cost", "Original High Cost not updated.", True)
        End If
    End Sub

    Private mCosts As ImproveCostCalc
    ''' <summary>
    ''' Excluded from XML serialization. Unlike in DHWReplacement, the calculation here is assigned
    ''' from outside rather than built by the class.
    ''' </summary>
    <XmlIgnore()>
    Public Property Costs As ImproveCostCalc
        Get
            Return mCosts
        End Get
        Set(value As ImproveCostCalc)
            mCosts = value
        End Set
    End Property

    Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
        ' DirectCast throws if obj is of another type.
        Dim oth As HeaterReplacementLevel = DirectCast(obj, HeaterReplacementLevel)
        ' A missing AFUE becomes Single.MaxValue, so unrated levels sort after all rated ones.
        ' Comparing 80 with 95 gives -1, and comparing Nothing with 95 gives 1.
        Dim myAFUE As Single = CSng(LibUtil.ChgNull(Me.AFUE, Single.MaxValue))
        Dim othAFUE As Single = CSng(LibUtil.ChgNull(oth.AFUE, Single.MaxValue))
        Return myAFUE.CompareTo(othAFUE)
    End Function

    Public Property ReplaceId() As Integer?
    Public Property Active() As Boolean
    Public Property AFUE() As Single?
    Public Property AuxiliaryPowerPercent() As Single?
    Public Property HeatPump() As Short?
    Public Property LevelText() As String

    Public Property LowCost() As Single?
    Public Property HighCost() As Single?
    Public Property OriginalLowCost() As Single?
    Public Property OriginalHighCost() As Single?
    Public Property DIYAdjustment() As Single?
    Public Property MaintenanceFraction() As Single?

End Class
