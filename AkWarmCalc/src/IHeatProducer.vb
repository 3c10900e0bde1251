''' <summary>
''' Reports hourly sensible and latent heat gains, keyed by equipment location, as monthly
''' typical-week arrays.
''' </summary>
Public Interface IHeatProducer

    Function HourlySensibleHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)
    Function HourlyLatentHeatGain() As DictionaryOfMonthArrayOfTypicalWeek(Of EnergyUtil.EquipmentLocationEnum)

End Interface
