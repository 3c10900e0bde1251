''' <summary>
''' Stores one month's quantity of one metered fuel, and the list type aggregates many such records.
''' The list can look up a single fuel and month, total a fuel across the year, or build a per-fuel
''' annual total in MMBtu. That conversion uses the BtuPerUnit from EnergyUtil.FuelData, so Quantity
''' is taken to be in that fuel's own units.
''' </summary>
<Serializable()> Public Class CalcMonthlyFuelUse
    Inherits SmartObject


#Region "Declarations"
    Private mFuelType As EnergyUtil.MeasuredUtility = EnergyUtil.MeasuredUtility.Missing
    Private mQuantity As Single = 0
    ''' <summary>
    ''' Defaults to 0, and no month range is enforced, so lookups match whatever integer was stored.
    ''' </summary>
    Private mMonth As Integer = 0

#End Region

#Region "Properties"
    Public Property FuelType() As EnergyUtil.MeasuredUtility
        Get
            Return mFuelType
        End Get
        Set(ByVal Value As EnergyUtil.MeasuredUtility)
            mFuelType = Value
        End Set
    End Property

    Public Property Quantity() As Single
        Get
            Return mQuantity
        End Get
        Set(ByVal Value As Single)
            mQuantity = Value
        End Set
    End Property

    Public Property Month() As Integer
        Get
            Return mMonth
        End Get
        Set(ByVal Value As Integer)
            mMonth = Value
        End Set
    End Property

#End Region

End Class

<Serializable()> Public Class CalcMonthlyFuelUseList
    Inherits List(Of CalcMonthlyFuelUse)


#Region "Methods"
    ''' <summary>
    ''' Assigns rather than adds, so if several records share the fuel and month, the last one in
    ''' list order wins; no match returns 0.
    ''' </summary>
    Public Function GetQuantityByFuelAndMonth(ByVal pFuelType As EnergyUtil.MeasuredUtility, ByVal pMonth As Integer) As Single
        Dim output As Single = 0
        For Each fuelYear As CalcMonthlyFuelUse In Me
            If fuelYear.FuelType = pFuelType And fuelYear.Month = pMonth Then
                output = fuelYear.Quantity
            End If
        Next

        Return output
    End Function

    ''' <summary>
    ''' Sums every record of the fuel regardless of month; returns 0 when the fuel is absent.
    ''' </summary>
    Public Function GetAnnualQuantityByFuel(ByVal pFuelType As EnergyUtil.MeasuredUtility) As Single
        Dim output As Single = 0
        For Each fuelYear As CalcMonthlyFuelUse In Me
            If fuelYear.FuelType = pFuelType Then
                output = output + fuelYear.Quantity
            End If
        Next

        Return output
    End Function

    Public Function AnnualMMBtuDictionary() As SingleDictionary(Of EnergyUtil.MeasuredUtility)
        Dim usage As New SingleDictionary(Of EnergyUtil.MeasuredUtility)(False)

        For Each fueluse As CalcMonthlyFuelUse In Me
            ' Divides quantity by units per MMBtu, e.g. BtuPerUnit 100,000 gives 10 units per
            ' MMBtu, so 50 units adds 5 MMBtu to that fuel's running total.
            usage(fueluse.FuelType) += fueluse.Quantity / (1000000.0 / EnergyUtil.FuelData(fueluse.FuelType).BtuPerUnit)
        Next

        Return usage
    End Function

#End Region

End Class
