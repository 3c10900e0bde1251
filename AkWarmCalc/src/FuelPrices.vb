''' <summary>
''' Keeps one FuelPriceEntry per fuel type and offers lookups and bulk updates keyed by fuel type.
''' The constructor fills the list through the overloaded Add, which refuses duplicates by merging
''' the user price into the existing entry. Setting CityID pushes the city down to every entry,
''' which can clear their user prices. Price and cost queries are passed to the entry for the
''' requested fuel.
''' </summary>
<Serializable>
Public Class FuelPrices
    Inherits List(Of FuelPriceEntry)

    Private mCityID As Short = -99
    Public Property CityID As Short
        Get
            Return mCityID
        End Get
        Set(value As Short)
            mCityID = value
            ' Each entry's setter clears its user price when the city actually changes, so a city
            ' change can reset every override.
            For Each fpe As FuelPriceEntry In Me
                fpe.LibraryReferenceCityID = mCityID
            Next
        End Set
    End Property

    ''' <summary>
    ''' Every entry gets the same assumed usage and starts with the -99 city and utility IDs until
    ''' those are set.
    ''' </summary>
    Public Sub New(ByVal assumedUsage As Single)
        MyBase.New()
        Dim tempFuelTypeToAdd As EnergyUtil.FuelType
        For Each tempFuelTypeToAdd In [Enum].GetValues(tempFuelTypeToAdd.GetType)
            If (tempFuelTypeToAdd <> EnergyUtil.FuelType.Missing) And (tempFuelTypeToAdd <> EnergyUtil.FuelType.None) And (tempFuelTypeToAdd <> EnergyUtil.FuelType.Special_Hydro) Then 'add all fuels, except for Missing, None and Special_Hydro.
                Dim tempFuelPriceEntry As New FuelPriceEntry(assumedUsage)
                tempFuelPriceEntry.FuelType = tempFuelTypeToAdd
                Me.Add(tempFuelPriceEntry)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only a duplicate's user price is carried over; its utility, city and usage are discarded,
    ''' and the item itself is not stored.
    ''' </summary>
    Public Overloads Sub Add(ByVal item As FuelPriceEntry)
        Dim foundIndex As Integer = Me.FindIndex(Function(fpe As FuelPriceEntry) fpe.FuelType = item.FuelType)
        If foundIndex >= 0 Then 'then we had better update that value instead
            Me.Item(foundIndex).UserPrice = item.UserPrice ' there should only be one so take the first one. Also, we should be able to safely update this as this is a reference type. 
        Else 'it does not already exist in the list, so add it.
            MyBase.Add(item)
        End If
    End Sub

    Public Sub SetUserPrice(ByVal FuelType As EnergyUtil.FuelType, ByVal newPrice As Single?)
        Try
            ' Nothing clears the override and a positive value sets it, while zero or negative
            ' input is ignored and the old price stays; an unknown fuel type changes nothing.
            If Not newPrice.HasValue OrElse newPrice > 0 Then
                Dim thing As FuelPriceEntry = Me.Find(Function(fpe As FuelPriceEntry) fpe.FuelType = FuelType)
                If thing IsNot Nothing Then
                    thing.UserPrice = newPrice
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SetUtility(ByVal FuelType As EnergyUtil.FuelType, ByVal newUtility As Short)
        Try
            ' If no entry has this fuel type, the call fails and the exception is caught, so
            ' nothing changes.
            Dim thing As FuelPriceEntry = Me.Find(Function(fpe As FuelPriceEntry) fpe.FuelType = FuelType)
            thing.UtilityID = newUtility
        Catch ex As Exception

        End Try
    End Sub

    Public Sub UpdateUserPrices(ByVal NewPrices As List(Of FuelPriceEntry))
        If NewPrices IsNot Nothing Then
            For Each newPrice As FuelPriceEntry In Me
                ' Entries absent from NewPrices keep their price, extra fuels in NewPrices are
                ' ignored, and for duplicates the first match wins.
                Dim foundIndex As Integer = NewPrices.FindIndex(Function(fpe As FuelPriceEntry) fpe.FuelType = newPrice.FuelType)
                If foundIndex >= 0 Then
                    newPrice.UserPrice = NewPrices.Item(foundIndex).UserPrice
                End If
            Next
        End If
    End Sub

    Public Function FuelPriceDictionary() As SingleDictionary(Of EnergyUtil.FuelType)
        Dim fpd As New SingleDictionary(Of EnergyUtil.FuelType)(-99)
        fpd.Clear()
        For Each FuelPrice As FuelPriceEntry In Me
            ' Fuels with no price map to -99 through Price.
            fpd.Add(FuelPrice.FuelType, FuelPrice.Price)
        Next
        Return fpd
    End Function

    Public Function Matching(ByVal MatchList As List(Of EnergyUtil.FuelType)) As List(Of FuelPriceEntry)
        Dim matches As New List(Of FuelPriceEntry)
        For Each item As FuelPriceEntry In Me
            ' Results follow this list's order, not MatchList's, and fuels not in MatchList are
            ' left out.
            If MatchList.Contains(item.FuelType) Then
                matches.Add(CType(item.Clone(), FuelPriceEntry))
            End If
        Next
        Return matches
    End Function

    Public Overloads Function Cost(ByVal FuelType As EnergyUtil.FuelType, ByVal Quantity As Single, Optional ByVal peakKW As Single = 0) As Single
        ' The fuel type must have an entry here; otherwise Find returns Nothing and the call
        ' throws.
        Return Me.Find(Function(fpe As FuelPriceEntry) fpe.FuelType = FuelType).Cost(Quantity, peakKW)
    End Function

End Class
