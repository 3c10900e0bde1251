''' <summary>
''' One regression period: its dates, its daily usage rate, and optional weather figures that
''' UpdateRegressionData fills in.
''' </summary>
<Serializable>
Public Class UsageRegressionItem
    Public Property FromDate As Date
    Public Property ToDate As Date
    Public Property UsageQuantity As Double
    Public Property AverageTemperature As Double?
    Public Property AverageSolar As Double?
    Public Property HDD As Double?
    Public Property CDD As Double?
End Class
