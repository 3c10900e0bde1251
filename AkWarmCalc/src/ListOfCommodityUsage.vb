''' <summary>
''' A list of utility usage entries, with helpers to add an entry from a utility and its readings
''' and to look one up.
''' </summary>
<Serializable>
Public Class ListOfCommodityUsage
    Inherits List(Of CommodityUsage)


    Public Overloads Sub Add(ByVal Commodity As EnergyUtil.MeasuredUtility, ByVal Usages As ActualUsages)
        MyBase.Add(New CommodityUsage With {.Commmodity = Commodity, .Usages = Usages})
    End Sub
    Public Function CommodityUsage(Commodity As EnergyUtil.MeasuredUtility) As CommodityUsage
        ' Returns the first entry for the utility, or Nothing when none matches.
        Return Me.Find(Function(x) x.Commmodity = Commodity)
    End Function

    Public Function Keys() As IEnumerable(Of EnergyUtil.MeasuredUtility)
        Return Me.Select(Function(x) x.Commmodity)
    End Function

End Class
