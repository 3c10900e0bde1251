''' <summary>
''' Holds one user's prices for seven fuels, plus a city ID, as plain Single fields that default to
''' zero. FuelPriceDictionary copies those seven fields into a dictionary keyed by
''' EnergyUtil.FuelType. SetPrice writes them back one fuel at a time. The two methods map the same
''' seven fuel types to the same fields, so a fuel added to one needs a matching entry in the other.
''' A fuel type with no field here makes SetPrice throw.
''' </summary>
<Serializable()>
Public Class UserFuelPrice
    Inherits SmartObject
    ''' <summary>
    ''' CityID starts at -99 rather than 0, and nothing in this class changes it except the setter.
    ''' </summary>
    Private mCityID As Short = CShort(-99)
    Property CityID As Short
        Get
            Return mCityID
        End Get
        Set(value As Short)
            mCityID = value
        End Set
    End Property
    ''' <summary>
    ''' Each price defaults to 0, so FuelPriceDictionary reports an unset fuel as a zero price, not
    ''' as a missing entry.
    ''' </summary>
    Private mPropane As Single = 0
    Property Propane As Single
        Get
            Return mPropane
        End Get
        Set(ByVal value As Single)
            mPropane = value
        End Set
    End Property

    Private mOil1 As Single = 0
    Property Oil1 As Single
        Get
            Return mOil1
        End Get
        Set(ByVal value As Single)
            mOil1 = value
        End Set
    End Property

    Private mOil2 As Single = 0
    Property Oil2 As Single
        Get
            Return mOil2
        End Get
        Set(ByVal value As Single)
            mOil2 = value
        End Set
    End Property

    Private mBirch As Single = 0
    Property Birch As Single
        Get
            Return mBirch
        End Get
        Set(ByVal value As Single)
            mBirch = value
        End Set
    End Property

    Private mSpruce As Single = 0
    Property Spruce As Single
        Get
            Return mSpruce
        End Get
        Set(ByVal value As Single)
            mSpruce = value
        End Set
    End Property

    Private mWoodPellets As Single = 0
    Property WoodPellets As Single
        Get
            Return mWoodPellets
        End Get
        Set(ByVal value As Single)
            mWoodPellets = value
        End Set
    End Property

    Private mCoal As Single = 0
    Property Coal As Single
        Get
            Return mCoal
        End Get
        Set(ByVal value As Single)
            mCoal = value
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new dictionary from the current field values, so later property changes
    ''' do not appear in a dictionary returned earlier.
    ''' </summary>
    Function FuelPriceDictionary() As SingleDictionary(Of EnergyUtil.FuelType)
        ' The -99 goes to the SingleDictionary constructor, and only the seven fuel types below
        ' are added as keys.
        Dim FuelPrices As New SingleDictionary(Of EnergyUtil.FuelType)(-99)

        ' Add values to the dictionary
        FuelPrices(EnergyUtil.FuelType.Birch) = Birch
        FuelPrices(EnergyUtil.FuelType.Coal) = Coal
        FuelPrices(EnergyUtil.FuelType.Oil_No_1) = Oil1
        FuelPrices(EnergyUtil.FuelType.Oil_No_2) = Oil2
        FuelPrices(EnergyUtil.FuelType.Propane) = Propane
        FuelPrices(EnergyUtil.FuelType.Spruce) = Spruce
        FuelPrices(EnergyUtil.FuelType.Wood_Pellets) = WoodPellets
        Return FuelPrices
    End Function

    ''' <summary>
    ''' Does the reverse of FuelPriceDictionary by routing a price to the property for its fuel
    ''' type.
    ''' </summary>
    Sub SetPrice(ByVal f As EnergyUtil.FuelType, ByVal price As Single)
        Select Case f
            Case Is = EnergyUtil.FuelType.Birch
                Birch = price
            Case Is = EnergyUtil.FuelType.Coal
                Coal = price
            Case Is = EnergyUtil.FuelType.Oil_No_1
                Oil1 = price
            Case Is = EnergyUtil.FuelType.Oil_No_2
                Oil2 = price
            Case Is = EnergyUtil.FuelType.Propane
                Propane = price
            Case Is = EnergyUtil.FuelType.Spruce
                Spruce = price
            Case Is = EnergyUtil.FuelType.Wood_Pellets
                WoodPellets = price

            ' Any FuelType value without a field above, including one that FuelPriceDictionary
            ' never stores, is rejected here instead of being dropped silently.
            Case Else
                Throw New ArgumentException("Invalid Fuel Type.")
        End Select
    End Sub

End Class
