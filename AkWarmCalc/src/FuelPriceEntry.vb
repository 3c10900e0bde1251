' Holds one fuel's price and decides which price and cost the rest of the calculation uses. A
' price entered by the user wins. Otherwise a library price is used, taken either from the
' utility's rate schedule averaged over an assumed usage or from the reference city's fuel price
' table. Cost then adds the city's municipal and borough sales taxes. Setters raise
' PropertyChanged for the changed property and for properties derived from it, so bound views also
' refresh Label and PricePerMMBTU.
Imports System.ComponentModel

<Serializable>
Public Class FuelPriceEntry
    Inherits SmartObject
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Divisor used in LibraryPrice to turn a utility's total cost into a per-unit price.
    ''' </summary>
    Private _AssumedUsageForPriceCalc As Single
    Private _FuelType As EnergyUtil.FuelType
    Private _LibraryReferenceCityID As Short = -99
    Private _UtilityID As Short = -99
    Private _UserPrice As Single?


    Public Sub New(ByVal assumedUsage As Single)
        MyBase.New()
        AssumedUsageForPriceCalc = assumedUsage
    End Sub

    Public Sub New()
        Me.New(500)
    End Sub

    Public Property AssumedUsageForPriceCalc As Single
        Set(value As Single)
            _AssumedUsageForPriceCalc = value
        End Set
        Get
            Return _AssumedUsageForPriceCalc
        End Get
    End Property

    Public Property FuelType As EnergyUtil.FuelType
        Set(ByVal value As EnergyUtil.FuelType)
            _FuelType = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("FuelType"))
            ' Label is derived from the fuel type, so its listeners are told too.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Label"))
        End Set
        Get
            Return _FuelType
        End Get
    End Property

    Public ReadOnly Property Label As String
        Get
            Dim name As String = [Enum].GetName(_FuelType.GetType, _FuelType)
            Dim descriptionList = _FuelType.GetType.GetField(name).GetCustomAttributes(GetType(DataAttributes.EnumDescriptionAttribute), True)
            If descriptionList.Count > 0 Then
                name = descriptionList(0).Description
            Else
                name = Replace(name, "_", " ")
            End If
            ' The returned text comes from the fuel's library data, e.g. a fuel with Name Oil and
            ' Unit gal yields "Oil, ($/gal)".
            Return EnergyUtil.FuelData(_FuelType).Name & ", ($/" & EnergyUtil.FuelData(_FuelType).Unit & ")"
        End Get
    End Property

    Public Property LibraryReferenceCityID As Short
        Set(ByVal value As Short)
            ' The user price is cleared only on a switch between two different real cities, since
            ' the old price belonged to the old city; moving from or to a none/missing ID keeps
            ' it.
            If Not NoneOrMissing(value) AndAlso Not NoneOrMissing(_LibraryReferenceCityID) AndAlso value <> _LibraryReferenceCityID Then
                Me.UserPrice = Nothing
            End If
            _LibraryReferenceCityID = value
        End Set
        Get
            Return _LibraryReferenceCityID
        End Get
    End Property

    Public ReadOnly Property TotalTaxRate As Single
        Get
            Dim taxRate As Single
            If Not NoneOrMissing(LibraryReferenceCityID) Then
                Dim City As AkWarmEnergyLibraryEntities.City = EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of AkWarmEnergyLibraryEntities.City)(LibraryReferenceCityID)
                ' Both taxes are fractions, with null counted as zero; e.g. 0.05 and 0.02 give
                ' 0.07, which Cost applies as a factor of 1.07. With no city the rate stays 0.
                taxRate += CSng(EnergyUtil.ChgNull(City.MunicipalSalesTax, 0.0F) + EnergyUtil.ChgNull(City.BoroughSalesTax, 0.0F))
            End If
            Return taxRate
        End Get
    End Property

    <Xml.Serialization.XmlIgnore>
    Public ReadOnly Property LibraryPrice As Single?
        Get
            ' Without a utility the price is looked up by city and fuel; a failed lookup counts as
            ' an empty table, and a non-positive entry means no library price.
            If Utility Is Nothing Then
                Dim fpd As SingleDictionary(Of EnergyUtil.FuelType)
                Try
                    fpd = EnergyUtil.FuelPrices(LibraryReferenceCityID)
                Catch ex As Exception
                    fpd = New SingleDictionary(Of EnergyUtil.FuelType)
                End Try
                If fpd.Item(FuelType) > 0 Then
                    Return fpd.Item(FuelType)
                Else
                    Return Nothing
                End If
            Else
                ' The average rate is the cost of the assumed usage divided by that usage, e.g. a
                ' cost of 100 for 500 units gives 0.2 per unit.
                Return Me.Utility.Cost(AssumedUsageForPriceCalc) / AssumedUsageForPriceCalc
            End If
        End Get
    End Property

    Public Property UtilityID As Short
        Set(value As Short)
            _UtilityID = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("UtilityID"))
        End Set
        Get
            Return _UtilityID
        End Get
    End Property

    <Xml.Serialization.XmlIgnore>
    Public ReadOnly Property Utility As AkWarmEnergyLibraryEntities.Utility
        Get
            If NoneOrMissing(UtilityID) Then
                Return Nothing
            Else
                Try
                    Return EnergyUtil.UtilityCalced(UtilityID)
                Catch ex As Exception
                    Return Nothing
                End Try
            End If
        End Get
    End Property

    Public Property UserPrice As Single?
        Set(value As Single?)
            ' Zero or negative input is stored as Nothing, which removes the override rather than
            ' pricing the fuel at zero.
            If value <= 0 Then
                _UserPrice = Nothing
            Else
                _UserPrice = value
            End If
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("UserPrice"))
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("PricePerMMBTU"))
        End Set
        Get
            Return _UserPrice
        End Get
    End Property

    Public Function Price() As Single
        ' Precedence is user price, then library price, then -99 as the no-price marker that
        ' PricePerMMBTU tests by sign.
        If UserPrice.HasValue Then
            Return UserPrice.Value
        ElseIf LibraryPrice.HasValue Then
            Return LibraryPrice.Value
        Else
            Return -99
        End If
    End Function

    Public Function Cost(ByVal Quantity As Single, Optional ByVal peakKW As Single = 0) As Single
        ' The utility's rate schedule, which can use peak demand, applies only without a user
        ' override; otherwise cost is linear, e.g. 100 units at 2.0 with a 0.07 tax rate give 100
        ' * 2 * 1.07 = 214.
        If Not UserPrice.HasValue AndAlso Utility IsNot Nothing Then
            Return Utility.Cost(Quantity, peakKW) * (1 + TotalTaxRate)
        Else
            Return Quantity * Price() * (1 + TotalTaxRate)
        End If
    End Function

    Public ReadOnly Property PricePerMMBTU As Single
        Get
            ' Converts price per unit to price per million Btu, e.g. 2.0 per unit at 100,000 Btu
            ' per unit gives 20; a -99 price yields 0.
            If Price() > 0 Then
                Return Price() / EnergyUtil.FuelData(FuelType).BtuPerUnit * 1000000
            Else
                Return 0
            End If
        End Get
    End Property

End Class
