''' <summary>
''' Holds one Single per end use and fills them through LoadFromFunction from a caller-supplied
''' function keyed by EnergyCalcComm.EndUses. Each field maps to exactly one enum value, so the
''' caller decides what the numbers mean and in what units. The class is marked Serializable, so a
''' filled summary can be serialized together with its field values.
''' </summary>
<Serializable>
Public Class SummaryByEndUseComm
    Inherits SmartObject

    ''' <summary>
    ''' Any function taking an end use and returning a Single fits; its result is stored unchanged,
    ''' with no scaling or check for negative values.
    ''' </summary>
    Public Delegate Function GetEndUseData(ByVal endUse As EnergyCalcComm.EndUses) As Single
    ''' <summary>
    ''' func is called once for each end use listed here, and each call overwrites the field it
    ''' fills. An end use that is not listed here never reaches the summary and keeps its previous
    ''' value.
    ''' </summary>
    Public Sub LoadFromFunction(func As GetEndUseData)

        ' The calls run in the order written, so any side effects in func happen in this order.
        SpaceHeating = func(EnergyCalcComm.EndUses.Space_Heating)
        SpaceCooling = func(EnergyCalcComm.EndUses.Space_Cooling)
        DHW = func(EnergyCalcComm.EndUses.DHW)

        VentilationFans = func(EnergyCalcComm.EndUses.Ventilation_Fans)
        Cooking = func(EnergyCalcComm.EndUses.Cooking)
        ClothesDrying = func(EnergyCalcComm.EndUses.Clothes_Drying)


        Lighting = func(EnergyCalcComm.EndUses.Lighting)
        Refrigeration = func(EnergyCalcComm.EndUses.Refrigeration)
        OtherElectrical = func(EnergyCalcComm.EndUses.Other_Electrical)
        ServiceFees = func(EnergyCalcComm.EndUses.Service_Fees)
        Snowmelt = func(EnergyCalcComm.EndUses.Snowmelt)
        Raw_Water_Heat_Add = func(EnergyCalcComm.EndUses.Raw_Water_Heat_Add)
        Water_Circulation_Heat = func(EnergyCalcComm.EndUses.Water_Circulation_Heat)
        Tank_Heat = func(EnergyCalcComm.EndUses.Tank_Heat)
        Swimming_Pool = func(EnergyCalcComm.EndUses.Swimming_Pool)

        Other = func(EnergyCalcComm.EndUses.Other)
    End Sub
    ''' <summary>
    ''' Each field starts at 0, so an instance that has not been loaded reports zero for every end
    ''' use.
    ''' </summary>
    Public SpaceHeating As Single = 0
    Public SpaceCooling As Single = 0
    Public DHW As Single = 0
    Public VentilationFans As Single = 0
    Public Cooking As Single = 0
    Public ClothesDrying As Single = 0
    Public Lighting As Single = 0
    Public Refrigeration As Single = 0
    Public OtherElectrical As Single = 0
    Public ServiceFees As Single = 0
    Public Snowmelt As Single = 0
    Public Raw_Water_Heat_Add As Single = 0
    Public Water_Circulation_Heat As Single = 0
    Public Tank_Heat As Single = 0
    Public Swimming_Pool As Single = 0

    Public Other As Single = 0

End Class
