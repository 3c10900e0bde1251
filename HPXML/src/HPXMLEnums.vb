'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum UnitLocation_simple

    '''<remarks/>
    attic

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("attic - conditioned")>
    atticconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("attic - unconditioned")>
    atticunconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("attic - unvented")>
    atticunvented

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("attic - vented")>
    atticvented

    '''<remarks/>
    basement

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("basement - conditioned")>
    basementconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("basement - unconditioned")>
    basementunconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("conditioned space")>
    conditionedspace

    '''<remarks/>
    crawlspace

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - conditioned")>
    crawlspaceconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - unconditioned")>
    crawlspaceunconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - unvented")>
    crawlspaceunvented

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("crawlspace - vented")>
    crawlspacevented

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("manufactured home belly")>
    manufacturedhomebelly

    '''<remarks/>
    garage

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")>
    garageconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")>
    garageunconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("living space")>
    livingspace

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("mechanical closet")>
    mechanicalcloset

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("other exterior")>
    otherexterior

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("other heated space")>
    otherheatedspace

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("other housing unit")>
    otherhousingunit

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("other interior")>
    otherinterior

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("other multifamily buffer space")>
    othermultifamilybufferspace

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("other non-freezing space")>
    othernonfreezingspace

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("roof deck")>
    roofdeck

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("unconditioned space")>
    unconditionedspace
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum UsageBin_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("very small")>
    verysmall

    '''<remarks/>
    low

    '''<remarks/>
    medium

    '''<remarks/>
    high
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum VentSystem_simple

    '''<remarks/>
    atmospheric

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("induced draft")>
    induceddraft

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("power vented (at unit)")>
    powerventedatunit

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("power vented (at exterior)")>
    powerventedatexterior

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("direct vented")>
    directvented

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("sealed combustion")>
    sealedcombustion
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum VentilationFanLocation_simple

    '''<remarks/>
    bath

    '''<remarks/>
    garage

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")>
    garageconditioned

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")>
    garageunconditioned

    '''<remarks/>
    hallway

    '''<remarks/>
    kitchen

    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum VentilationFanThirdPartyCertification_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star")>
    EnergyStar

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Home Ventilation Institute")>
    HomeVentilationInstitute

    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum VentilationFanType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("exhaust only")>
    exhaustonly

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("supply only")>
    supplyonly

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("heat recovery ventilator")>
    heatrecoveryventilator

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("energy recovery ventilator")>
    energyrecoveryventilator

    '''<remarks/>
    balanced

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("central fan integrated supply")>
    centralfanintegratedsupply
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum VentilationRateUnits_simple

    '''<remarks/>
    ACH

    '''<remarks/>
    CFMnat
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum VentilationUnit_simple

    '''<remarks/>
    SLA

    '''<remarks/>
    ACHnatural

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("CFM per sq.ft.")>
    CFMpersqft
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum VerticalSurroundings_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("unit above")>
    unitabove

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("unit below")>
    unitbelow

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("unit above and below")>
    unitaboveandbelow

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("no units above or below")>
    nounitsaboveorbelow
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WallAndRoofColor_simple

    '''<remarks/>
    light

    '''<remarks/>
    medium

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("medium dark")>
    mediumdark

    '''<remarks/>
    dark

    '''<remarks/>
    reflective
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WaterFixtureThirdPartyCertification_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star")>
    EnergyStar

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star Most Efficient")>
    EnergyStarMostEfficient

    '''<remarks/>
    WaterSense

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 1")>
    CEETier1

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 2")>
    CEETier2

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 3")>
    CEETier3

    '''<remarks/>
    other

    '''<remarks/>
    unknown
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WaterFixtureType_simple

    '''<remarks/>
    faucet

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("shower head")>
    showerhead

    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WaterHeaterType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("storage water heater")>
    storagewaterheater

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("dedicated boiler with storage tank")>
    dedicatedboilerwithstoragetank

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("instantaneous water heater")>
    instantaneouswaterheater

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("heat pump water heater")>
    heatpumpwaterheater

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("split heat pump water heater")>
    splitheatpumpwaterheater

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("space-heating boiler with storage tank")>
    spaceheatingboilerwithstoragetank

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("space-heating boiler with tankless coil")>
    spaceheatingboilerwithtanklesscoil
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WaterType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("indoor and outdoor water")>
    indoorandoutdoorwater

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("indoor water")>
    indoorwater

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("outdoor water")>
    outdoorwater

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("wastewater/sewer")>
    wastewatersewer
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WaterUseIntensityUnits_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("gal/sq.ft.")>
    galsqft

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("gal/day/person")>
    galdayperson
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WeatherStationType_simple

    '''<remarks/>
    TMY

    '''<remarks/>
    TMY2

    '''<remarks/>
    TMY3

    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WeatherStationUse_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("billing analysis")>
    billinganalysis

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("energy modeling")>
    energymodeling
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WholeBldgVentilationRequirementMethod_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("ASHRAE 62.2-1989")>
    ASHRAE6221989

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("ASHRAE 62.2-2007")>
    ASHRAE6222007

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("ASHRAE 62.2-2010")>
    ASHRAE6222010

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("ASHRAE 62.2-2013")>
    ASHRAE6222013
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WindConditions_simple

    '''<remarks/>
    windy

    '''<remarks/>
    normal
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WindThirdPartyCertification_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("AWEA 9.1-2009")>
    AWEA912009

    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WindowCondition_simple

    '''<remarks/>
    good

    '''<remarks/>
    moderate

    '''<remarks/>
    poor
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WindowThirdPartyCertification_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Energy Star")>
    EnergyStar

    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum WindowType_simple

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("double hung")>
    doublehung

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("single hung")>
    singlehung

    '''<remarks/>
    casement

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("horizontal slider")>
    horizontalslider

    '''<remarks/>
    picture

    '''<remarks/>
    awning

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("tilt and turn")>
    tiltandturn

    '''<remarks/>
    egress

    '''<remarks/>
    jalousie

    '''<remarks/>
    bay

    '''<remarks/>
    garden

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("glass block")>
    glassblock

    '''<remarks/>
    bow

    '''<remarks/>
    hopper

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("door glazing")>
    doorglazing

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("sliding glass door")>
    slidingglassdoor

    '''<remarks/>
    other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum ZoneType_simple

    '''<remarks/>
    conditioned

    '''<remarks/>
    unconditioned
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum eGridRegions_simple

    '''<remarks/>
    Alaska

    '''<remarks/>
    Eastern

    '''<remarks/>
    ERCOT

    '''<remarks/>
    Hawaii

    '''<remarks/>
    Western

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Puerto Rico")>
    PuertoRico
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum eGridSubregions_simple

    '''<remarks/>
    AKGD

    '''<remarks/>
    AKMS

    '''<remarks/>
    AZNM

    '''<remarks/>
    CAMX

    '''<remarks/>
    ERCT

    '''<remarks/>
    FRCC

    '''<remarks/>
    HIMS

    '''<remarks/>
    HIOA

    '''<remarks/>
    MROE

    '''<remarks/>
    MROW

    '''<remarks/>
    NEWE

    '''<remarks/>
    NWPP

    '''<remarks/>
    NYCW

    '''<remarks/>
    NYLI

    '''<remarks/>
    NYUP

    '''<remarks/>
    PRMS

    '''<remarks/>
    RFCE

    '''<remarks/>
    RFCM

    '''<remarks/>
    RFCW

    '''<remarks/>
    RMPA

    '''<remarks/>
    SPNO

    '''<remarks/>
    SPSO

    '''<remarks/>
    SRMV

    '''<remarks/>
    SRMW

    '''<remarks/>
    SRSO

    '''<remarks/>
    SRTV

    '''<remarks/>
    SRVC
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum endUseType_simple

    '''<remarks/>
    Heating

    '''<remarks/>
    Cooling

    '''<remarks/>
    HotWater

    '''<remarks/>
    Appliance

    '''<remarks/>
    Lighting

    '''<remarks/>
    PV

    '''<remarks/>
    SolarThermal

    '''<remarks/>
    Other
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum energyUnitType_simple

    '''<remarks/>
    cmh

    '''<remarks/>
    ccf

    '''<remarks/>
    kcf

    '''<remarks/>
    Mcf

    '''<remarks/>
    cfh

    '''<remarks/>
    kWh

    '''<remarks/>
    MWh

    '''<remarks/>
    Btu

    '''<remarks/>
    kBtu

    '''<remarks/>
    MBtu

    '''<remarks/>
    therms

    '''<remarks/>
    lbs

    '''<remarks/>
    kLbs

    '''<remarks/>
    MLbs

    '''<remarks/>
    tonnes

    '''<remarks/>
    cords

    '''<remarks/>
    gal

    '''<remarks/>
    kgal

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("ton hours")>
    tonhours
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum schemaVersionType

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("4.0")>
    Item40

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("4.1")>
    Item41
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),
 System.SerializableAttribute(),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>
Public Enum waterUnitType_simple

    '''<remarks/>
    gal

    '''<remarks/>
    kgal

    '''<remarks/>
    Mgal

    '''<remarks/>
    cf

    '''<remarks/>
    ccf

    '''<remarks/>
    kcf

    '''<remarks/>
    Mcf
End Enum
