''' <summary>
''' Holds library-wide settings in one entry: the library version timestamp, discount rate, general
''' and electric regulatory surcharges, PCE kWh limit and funding percent, and base years for CO2
''' cost and fuel escalation.
''' </summary>
Public Class MiscellaneousInformation
    Inherits EnergyLibraryObject

    Public Property LibraryVersion As DateTime
    Public Property DiscountRate As Nullable(Of Single)
    Public Property RegulatorySurcharge As Nullable(Of Single)
    Public Property RegulatorySurchargeElectric As Nullable(Of Single)
    Public Property PCEkWhLimit As Nullable(Of Short)
    Public Property PCEFundingPercent As Nullable(Of Single)
    Public Property CO2CostBaseYear As Nullable(Of Short)
    Public Property FuelEscalationBaseYear As Nullable(Of Short)

    Public Property MiscellaneousNotes As String

End Class
