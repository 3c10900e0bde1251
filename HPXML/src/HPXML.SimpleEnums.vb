''' <summary>
''' Maps each closed list of text values in the schema namespace onto a .NET enum, so XmlSerializer
''' turns element or attribute text into a member when reading and writes that member back as the
''' same text. A member with an XmlEnum attribute is read and written as the attribute's string,
''' spaces and punctuation included; one without is read and written as its own identifier, so
''' renaming it changes the XML. Matching is exact and case-sensitive, and unmatched text makes
''' deserialization throw. Members take implicit values from 0 in declaration order: summer is 0,
''' winter is 1, and an unassigned field of this type holds summer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PeakSeason_simple

    summer

    winter
End Enum

''' <summary>
''' Three members carry no XmlEnum attribute and serialize as their names, while "light commercial"
''' and "heavy commercial" need attributes because a space cannot appear in an identifier. Values
''' run from residential = 0 to heavycommercial = 4.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PerformanceClass_simple

    residential

    architectural

    <System.Xml.Serialization.XmlEnumAttribute("light commercial")>  _
    lightcommercial

    commercial

    <System.Xml.Serialization.XmlEnumAttribute("heavy commercial")>  _
    heavycommercial
End Enum

''' <summary>
''' The hyphen in "whole-house" is dropped from the identifier but kept in the XmlEnum text, so code
''' compares against wholehouseenergymanagementsystem while the file must hold the hyphenated form
''' exactly. other is value 4.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PlugLoadControlType_simple

    <System.Xml.Serialization.XmlEnumAttribute("advanced power strip for AV")>  _
    advancedpowerstripforAV

    <System.Xml.Serialization.XmlEnumAttribute("advanced power strip for IT")>  _
    advancedpowerstripforIT

    <System.Xml.Serialization.XmlEnumAttribute("whole-house energy management system")>  _
    wholehouseenergymanagementsystem

    <System.Xml.Serialization.XmlEnumAttribute("smart plug")>  _
    smartplug

    other
End Enum

''' <summary>
''' Eleven members, TVplasma = 0 to other = 10. A file holding "TV Plasma" with a capital P fails to
''' read, because matching against "TV plasma" is case-sensitive.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PlugLoadType_simple

    <System.Xml.Serialization.XmlEnumAttribute("TV plasma")>  _
    TVplasma

    <System.Xml.Serialization.XmlEnumAttribute("TV CRT")>  _
    TVCRT

    <System.Xml.Serialization.XmlEnumAttribute("TV other")>  _
    TVother

    computer

    <System.Xml.Serialization.XmlEnumAttribute("space heater")>  _
    spaceheater

    <System.Xml.Serialization.XmlEnumAttribute("water bed")>  _
    waterbed

    aquarium

    <System.Xml.Serialization.XmlEnumAttribute("electric vehicle charging")>  _
    electricvehiclecharging

    <System.Xml.Serialization.XmlEnumAttribute("well pump")>  _
    wellpump

    sauna

    other
End Enum

''' <summary>
''' The slash in "kWh/year" cannot appear in an identifier, so the member is kWhyear = 0, while W =
''' 1 needs no attribute. kWhyear here and kWhyear in the pool heater units enum are distinct types
''' that both hold 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PlugLoadUnits_simple

    <System.Xml.Serialization.XmlEnumAttribute("kWh/year")>  _
    kWhyear

    W
End Enum

''' <summary>
''' Ends with other, unknown and none as plain identifiers, a tail several pool enums below share,
''' but their values differ per enum: here they are 4, 5 and 6.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolCleanerType_simple

    robotic

    <System.Xml.Serialization.XmlEnumAttribute("suction side")>  _
    suctionside

    <System.Xml.Serialization.XmlEnumAttribute("pressure side")>  _
    pressureside

    <System.Xml.Serialization.XmlEnumAttribute("booster pump")>  _
    boosterpump

    other

    unknown

    none
End Enum

''' <summary>
''' Here the same tail sits at other = 3, unknown = 4 and none = 5, so comparing integers across
''' pool enums instead of members would mismatch.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolFilterType_simple

    sand

    <System.Xml.Serialization.XmlEnumAttribute("diatomaceous earth")>  _
    diatomaceousearth

    cartridge

    other

    unknown

    none
End Enum

''' <summary>
''' gasfired = 0 through solar = 3, then other = 4, unknown = 5 and none = 6, the same numbers as
''' the cleaner enum because both list four specific kinds first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolHeaterType_simple

    <System.Xml.Serialization.XmlEnumAttribute("gas fired")>  _
    gasfired

    <System.Xml.Serialization.XmlEnumAttribute("electric resistance")>  _
    electricresistance

    <System.Xml.Serialization.XmlEnumAttribute("heat pump")>  _
    heatpump

    solar

    other

    unknown

    none
End Enum

''' <summary>
''' Mixes per-year energy units with rate units. "kWh/year" and "therm/year" need XmlEnum text for
''' their slashes, while W and Btuh are written as their names. Values are kWhyear 0, thermyear 1, W
''' 2 and Btuh 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolHeaterUnits_simple

    <System.Xml.Serialization.XmlEnumAttribute("kWh/year")>  _
    kWhyear

    <System.Xml.Serialization.XmlEnumAttribute("therm/year")>  _
    thermyear

    W

    Btuh
End Enum

''' <summary>
''' Every specific member needs an XmlEnum attribute because its text has spaces. For example,
''' ENERGYSTARMostEfficient is written as "ENERGY STAR Most Efficient" and holds value 1, and
''' CEETier3 holds 4.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolPump3rdPartyCertification_simple

    <System.Xml.Serialization.XmlEnumAttribute("ENERGY STAR")>  _
    ENERGYSTAR

    <System.Xml.Serialization.XmlEnumAttribute("ENERGY STAR Most Efficient")>  _
    ENERGYSTARMostEfficient

    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 1")>  _
    CEETier1

    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 2")>  _
    CEETier2

    <System.Xml.Serialization.XmlEnumAttribute("CEE Tier 3")>  _
    CEETier3

    other

    unknown

    none
End Enum

''' <summary>
''' low = 0, high = 1 and mostefficient = 2, the last written as "most efficient"; the remaining
''' three follow the same other/unknown/none tail as the other pool enums.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolPumpSpeedSetting_simple

    low

    high

    <System.Xml.Serialization.XmlEnumAttribute("most efficient")>  _
    mostefficient

    other

    unknown

    none
End Enum

''' <summary>
''' Each of the four pump kinds needs XmlEnum text for the space in its name. For example,
''' variablespeed is read from and written as "variable speed" and has value 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolPumpType_simple

    <System.Xml.Serialization.XmlEnumAttribute("single speed")>  _
    singlespeed

    <System.Xml.Serialization.XmlEnumAttribute("multi speed")>  _
    multispeed

    <System.Xml.Serialization.XmlEnumAttribute("variable speed")>  _
    variablespeed

    <System.Xml.Serialization.XmlEnumAttribute("variable flow")>  _
    variableflow

    other

    unknown

    none
End Enum

''' <summary>
''' Only the three ground positions need attributes. inground = 0 reads "in ground", so a file
''' writing "in-ground" would not match and would stop deserialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum PoolType_simple

    <System.Xml.Serialization.XmlEnumAttribute("in ground")>  _
    inground

    <System.Xml.Serialization.XmlEnumAttribute("on ground")>  _
    onground

    <System.Xml.Serialization.XmlEnumAttribute("above ground")>  _
    aboveground

    other

    unknown

    none
End Enum

''' <summary>
''' Long phrases such as "top side of truss under sheathing" collapse into one lowercase identifier,
''' but it is the XmlEnum text, not the identifier, that has to match the file. other = 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum RadiantBarrierLocation_simple

    <System.Xml.Serialization.XmlEnumAttribute("top side of truss under sheathing")>  _
    topsideoftrussundersheathing

    <System.Xml.Serialization.XmlEnumAttribute("below bottom chord of truss")>  _
    belowbottomchordoftruss

    <System.Xml.Serialization.XmlEnumAttribute("underside of rafters")>  _
    undersideofrafters

    other
End Enum

''' <summary>
''' Only livingroom needs an XmlEnum attribute. The other five members are written as their
''' identifiers, so their spelling is the XML text itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum RadonTestLocation_simple

    kitchen

    crawlspace

    basement

    bedroom

    <System.Xml.Serialization.XmlEnumAttribute("living room")>  _
    livingroom

    other
End Enum

''' <summary>
''' Has no other or unknown member, so any text outside the six listed kinds fails to deserialize.
''' The hyphen in "alpha-track detectors" survives only in the XmlEnum text; the identifier is
''' alphatrackdetectors, value 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum RadonTestTypes_simple

    <System.Xml.Serialization.XmlEnumAttribute("activated charcoal absorption")>  _
    activatedcharcoalabsorption

    <System.Xml.Serialization.XmlEnumAttribute("alpha-track detectors")>  _
    alphatrackdetectors

    <System.Xml.Serialization.XmlEnumAttribute("unfiltered track detection")>  _
    unfilteredtrackdetection

    <System.Xml.Serialization.XmlEnumAttribute("short term electret ion chamber")>  _
    shorttermelectretionchamber

    <System.Xml.Serialization.XmlEnumAttribute("long term electret ion chamber")>  _
    longtermelectretionchamber

    <System.Xml.Serialization.XmlEnumAttribute("continuous radon monitoring")>  _
    continuousradonmonitoring
End Enum

''' <summary>
''' nocontrol = 0 is written "no control", while timer and temperature need no attribute. A field of
''' this type that is never assigned holds nocontrol, the zero member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum RecirculationControlType_simple

    <System.Xml.Serialization.XmlEnumAttribute("no control")>  _
    nocontrol

    timer

    temperature

    <System.Xml.Serialization.XmlEnumAttribute("presence sensor demand control")>  _
    presencesensordemandcontrol

    <System.Xml.Serialization.XmlEnumAttribute("manual demand control")>  _
    manualdemandcontrol
End Enum

''' <summary>
''' A three-way choice: require = 0, recommend = 1 and norecommendation = 2, the last written as "no
''' recommendation".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum Recommendation_simple

    require

    recommend

    <System.Xml.Serialization.XmlEnumAttribute("no recommendation")>  _
    norecommendation
End Enum

''' <summary>
''' Fifteen members, basement = 0 to unconditionedspace = 14. The conditioned and unconditioned
''' variants use " - " with a space on each side, as in "basement - conditioned", so a file with a
''' bare hyphen matches nothing. basement and garage also exist as plain members, giving three
''' distinct values for each.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum RefrigeratorLocation_simple

    basement

    <System.Xml.Serialization.XmlEnumAttribute("basement - conditioned")>  _
    basementconditioned

    <System.Xml.Serialization.XmlEnumAttribute("basement - unconditioned")>  _
    basementunconditioned

    <System.Xml.Serialization.XmlEnumAttribute("conditioned space")>  _
    conditionedspace

    garage

    <System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")>  _
    garageconditioned

    <System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")>  _
    garageunconditioned

    kitchen

    <System.Xml.Serialization.XmlEnumAttribute("living space")>  _
    livingspace

    other

    <System.Xml.Serialization.XmlEnumAttribute("other heated space")>  _
    otherheatedspace

    <System.Xml.Serialization.XmlEnumAttribute("other housing unit")>  _
    otherhousingunit

    <System.Xml.Serialization.XmlEnumAttribute("other multifamily buffer space")>  _
    othermultifamilybufferspace

    <System.Xml.Serialization.XmlEnumAttribute("other non-freezing space")>  _
    othernonfreezingspace

    <System.Xml.Serialization.XmlEnumAttribute("unconditioned space")>  _
    unconditionedspace
End Enum

''' <summary>
''' Ends with uncategorized rather than other, so the text "other" does not deserialize into this
''' enum. sidebyside = 0 is written "side-by-side", and uncategorized = 11 has no attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum RefrigeratorStyle_simple

    <System.Xml.Serialization.XmlEnumAttribute("side-by-side")>  _
    sidebyside

    <System.Xml.Serialization.XmlEnumAttribute("top freezer")>  _
    topfreezer

    <System.Xml.Serialization.XmlEnumAttribute("bottom freezer")>  _
    bottomfreezer

    <System.Xml.Serialization.XmlEnumAttribute("single door")>  _
    singledoor

    <System.Xml.Serialization.XmlEnumAttribute("single door with freezer")>  _
    singledoorwithfreezer

    <System.Xml.Serialization.XmlEnumAttribute("full-size one door")>  _
    fullsizeonedoor

    <System.Xml.Serialization.XmlEnumAttribute("full-size two doors")>  _
    fullsizetwodoors

    <System.Xml.Serialization.XmlEnumAttribute("half or quarter size")>  _
    halforquartersize

    <System.Xml.Serialization.XmlEnumAttribute("walk-in")>  _
    walkin

    <System.Xml.Serialization.XmlEnumAttribute("open case")>  _
    opencase

    <System.Xml.Serialization.XmlEnumAttribute("closed case")>  _
    closedcase

    uncategorized
End Enum

''' <summary>
''' nospecificresidentpopulation = 0 is the zero member, so an unassigned field holds it. student,
''' military and senior serialize as their names, and other = 7.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ResidentPopulationType_simple

    <System.Xml.Serialization.XmlEnumAttribute("no specific resident population")>  _
    nospecificresidentpopulation

    student

    military

    senior

    <System.Xml.Serialization.XmlEnumAttribute("special accessibility needs")>  _
    specialaccessibilityneeds

    <System.Xml.Serialization.XmlEnumAttribute("young children")>  _
    youngchildren

    <System.Xml.Serialization.XmlEnumAttribute("at risk")>  _
    atrisk

    other
End Enum

''' <summary>
''' Two entries start with a digit, which a Visual Basic identifier cannot do, so they take an Item
''' prefix and their attribute text carries the real value. The three multi-family members use the
''' spaced " - " separator.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ResidentialFacilityType_simple

    <System.Xml.Serialization.XmlEnumAttribute("single-family detached")>  _
    singlefamilydetached

    <System.Xml.Serialization.XmlEnumAttribute("single-family attached")>  _
    singlefamilyattached

    <System.Xml.Serialization.XmlEnumAttribute("manufactured home")>  _
    manufacturedhome

    ''' <summary>
    ''' Reads and writes "2-4 unit building" and holds value 3.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("2-4 unit building")>  _
    Item24unitbuilding

    ''' <summary>
    ''' The plus sign exists only in the XmlEnum text "5+ unit building"; the value is 4.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("5+ unit building")>  _
    Item5unitbuilding

    <System.Xml.Serialization.XmlEnumAttribute("multi-family - uncategorized")>  _
    multifamilyuncategorized

    <System.Xml.Serialization.XmlEnumAttribute("multi-family - town homes")>  _
    multifamilytownhomes

    <System.Xml.Serialization.XmlEnumAttribute("multi-family - condos")>  _
    multifamilycondos

    <System.Xml.Serialization.XmlEnumAttribute("apartment unit")>  _
    apartmentunit

    <System.Xml.Serialization.XmlEnumAttribute("studio unit")>  _
    studiounit

    other

    unknown
End Enum

''' <summary>
''' shingles with no qualifier is value 0 and is distinct from the three specific shingle kinds, 1
''' to 3. "plastic/rubber/synthetic sheeting" keeps its slashes only in the XmlEnum text.
''' noonemajortype = 10 and other = 11.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum RoofType_simple

    shingles

    <System.Xml.Serialization.XmlEnumAttribute("slate or tile shingles")>  _
    slateortileshingles

    <System.Xml.Serialization.XmlEnumAttribute("wood shingles or shakes")>  _
    woodshinglesorshakes

    <System.Xml.Serialization.XmlEnumAttribute("asphalt or fiberglass shingles")>  _
    asphaltorfiberglassshingles

    <System.Xml.Serialization.XmlEnumAttribute("metal surfacing")>  _
    metalsurfacing

    <System.Xml.Serialization.XmlEnumAttribute("expanded polystyrene sheathing")>  _
    expandedpolystyrenesheathing

    <System.Xml.Serialization.XmlEnumAttribute("plastic/rubber/synthetic sheeting")>  _
    plasticrubbersyntheticsheeting

    concrete

    <System.Xml.Serialization.XmlEnumAttribute("cool roof")>  _
    coolroof

    <System.Xml.Serialization.XmlEnumAttribute("green roof")>  _
    greenroof

    <System.Xml.Serialization.XmlEnumAttribute("no one major type")>  _
    noonemajortype

    other
End Enum

''' <summary>
''' Three materials serialize under their own names, while stainlesssteel and bronzecopper need
''' XmlEnum text for the space. other = 5.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ScreenMaterial_simple

    fiberglass

    aluminum

    polyester

    <System.Xml.Serialization.XmlEnumAttribute("stainless steel")>  _
    stainlesssteel

    <System.Xml.Serialization.XmlEnumAttribute("bronze copper")>  _
    bronzecopper

    other
End Enum

''' <summary>
''' Not a Boolean: yes = 0, no = 1 and commonmeter = 2 form a three-way choice, and the XML text
''' must be the lowercase words "yes" and "no", not "true" or "false".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SharedEnergySystem_simple

    yes

    no

    <System.Xml.Serialization.XmlEnumAttribute("common meter")>  _
    commonmeter
End Enum

''' <summary>
''' wellshielded = 0 is written "well-shielded", while normal = 1 and exposed = 2 need no attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ShieldingofHome_simple

    <System.Xml.Serialization.XmlEnumAttribute("well-shielded")>  _
    wellshielded

    normal

    exposed
End Enum

''' <summary>
''' stucco = 1 is the only specific material without an attribute; the nine others carry XmlEnum
''' text for their spaces. other = 10 and none = 11.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum Siding_simple

    <System.Xml.Serialization.XmlEnumAttribute("wood siding")>  _
    woodsiding

    stucco

    <System.Xml.Serialization.XmlEnumAttribute("synthetic stucco")>  _
    syntheticstucco

    <System.Xml.Serialization.XmlEnumAttribute("vinyl siding")>  _
    vinylsiding

    <System.Xml.Serialization.XmlEnumAttribute("aluminum siding")>  _
    aluminumsiding

    <System.Xml.Serialization.XmlEnumAttribute("brick veneer")>  _
    brickveneer

    <System.Xml.Serialization.XmlEnumAttribute("asbestos siding")>  _
    asbestossiding

    <System.Xml.Serialization.XmlEnumAttribute("fiber cement siding")>  _
    fibercementsiding

    <System.Xml.Serialization.XmlEnumAttribute("composite shingle siding")>  _
    compositeshinglesiding

    <System.Xml.Serialization.XmlEnumAttribute("masonite siding")>  _
    masonitesiding

    other

    none
End Enum

''' <summary>
''' Three plain members, rural = 0, suburban = 1 and urban = 2, all written as their names.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SiteType_simple

    rural

    suburban

    urban
End Enum

''' <summary>
''' high = 0 and low = 1 both serialize as their names. The underscore in the type name affects only
''' code, not the XML values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SodiumLight_Pressure_simple

    high

    low
End Enum

''' <summary>
''' sand = 0 through gravel = 4, then other = 5 and unknown = 6. There is no none member, so the
''' text "none" fails to read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SoilType_simple

    sand

    silt

    clay

    loam

    gravel

    other

    unknown
End Enum

''' <summary>
''' Five loop kinds, each with XmlEnum text containing a space; for example, passivethermosyphon = 4
''' is read from "passive thermosyphon".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SolarThermalCollectorLoopType_simple

    <System.Xml.Serialization.XmlEnumAttribute("air direct")>  _
    airdirect

    <System.Xml.Serialization.XmlEnumAttribute("air indirect")>  _
    airindirect

    <System.Xml.Serialization.XmlEnumAttribute("liquid direct")>  _
    liquiddirect

    <System.Xml.Serialization.XmlEnumAttribute("liquid indirect")>  _
    liquidindirect

    <System.Xml.Serialization.XmlEnumAttribute("passive thermosyphon")>  _
    passivethermosyphon
End Enum

''' <summary>
''' The four glazing members pair single or double with black or selective, values 0 to 3, followed
''' by evacuatedtube = 4 and integratedcollectorstorage = 5.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SolarThermalCollectorType_simple

    <System.Xml.Serialization.XmlEnumAttribute("single glazing black")>  _
    singleglazingblack

    <System.Xml.Serialization.XmlEnumAttribute("single glazing selective")>  _
    singleglazingselective

    <System.Xml.Serialization.XmlEnumAttribute("double glazing black")>  _
    doubleglazingblack

    <System.Xml.Serialization.XmlEnumAttribute("double glazing selective")>  _
    doubleglazingselective

    <System.Xml.Serialization.XmlEnumAttribute("evacuated tube")>  _
    evacuatedtube

    <System.Xml.Serialization.XmlEnumAttribute("integrated collector storage")>  _
    integratedcollectorstorage
End Enum

''' <summary>
''' hotwaterandspaceheating = 1 is its own member, not a combination of hotwater = 0 and
''' spaceheating = 2. The enum has no Flags attribute, so values are not meant to be OR-ed together.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SolarThermalSystemType_simple

    <System.Xml.Serialization.XmlEnumAttribute("hot water")>  _
    hotwater

    <System.Xml.Serialization.XmlEnumAttribute("hot water and space heating")>  _
    hotwaterandspaceheating

    <System.Xml.Serialization.XmlEnumAttribute("space heating")>  _
    spaceheating

    <System.Xml.Serialization.XmlEnumAttribute("hybrid system")>  _
    hybridsystem
End Enum

''' <summary>
''' Only crawlspace = 2 is written as its name; the first two need XmlEnum text for their spaces.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SpaceAboveGarage_simple

    <System.Xml.Serialization.XmlEnumAttribute("conditioned area")>  _
    conditionedarea

    <System.Xml.Serialization.XmlEnumAttribute("unconditioned attic")>  _
    unconditionedattic

    crawlspace
End Enum

''' <summary>
''' garage = 1 coexists with the conditioned and unconditioned garage members, 2 and 3, whose text
''' uses the spaced " - " separator. bath, kitchen and other serialize by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SpotVentilationLocation_simple

    bath

    garage

    <System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")>  _
    garageconditioned

    <System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")>  _
    garageunconditioned

    kitchen

    other
End Enum

''' <summary>
''' CFM and ACH are written as their uppercase names and must match that case. "L/s" needs an
''' XmlEnum attribute because of the slash, which gives the member Ls = 2.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum SpotVentilationUnits_simple

    CFM

    ACH

    <System.Xml.Serialization.XmlEnumAttribute("L/s")>  _
    Ls
End Enum

''' <summary>
''' All three units contain a slash in their text, so every member needs an XmlEnum attribute.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum StandbyLossUnits_simple

    <System.Xml.Serialization.XmlEnumAttribute("F/hr")>  _
    Fhr

    ''' <summary>
    ''' The percent sign and slash are dropped from the identifier, leaving hr, but it still reads
    ''' and writes "%/hr" and holds value 1, distinct from Fhr = 0, whose text is "F/hr".
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("%/hr")>  _
    hr

    <System.Xml.Serialization.XmlEnumAttribute("Btu/hr")>  _
    Btuhr
End Enum

''' <summary>
''' All three sources carry XmlEnum text; perOEMdocumentation = 2 keeps the uppercase letters from
''' "per OEM documentation".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum StaticPressureSource_simple

    <System.Xml.Serialization.XmlEnumAttribute("as measured")>  _
    asmeasured

    <System.Xml.Serialization.XmlEnumAttribute("per design report")>  _
    perdesignreport

    <System.Xml.Serialization.XmlEnumAttribute("per OEM documentation")>  _
    perOEMdocumentation
End Enum

''' <summary>
''' Two members, interior = 0 and exterior = 1, serialized by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum StormLocation_simple

    interior

    exterior
End Enum

''' <summary>
''' Only wood = 0 and metal = 1 exist, so any other material text fails to deserialize.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum StudMaterial_simple

    wood

    metal
End Enum

''' <summary>
''' Each size begins with a digit, so each identifier gets an Item prefix while the XmlEnum text
''' holds the bare size. For example, Item2x4 reads and writes "2x4" with value 2, Item2x16 is value
''' 8, and other = 9.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum StudSize_simple

    <System.Xml.Serialization.XmlEnumAttribute("2x2")>  _
    Item2x2

    <System.Xml.Serialization.XmlEnumAttribute("2x3")>  _
    Item2x3

    <System.Xml.Serialization.XmlEnumAttribute("2x4")>  _
    Item2x4

    <System.Xml.Serialization.XmlEnumAttribute("2x6")>  _
    Item2x6

    <System.Xml.Serialization.XmlEnumAttribute("2x8")>  _
    Item2x8

    <System.Xml.Serialization.XmlEnumAttribute("2x10")>  _
    Item2x10

    <System.Xml.Serialization.XmlEnumAttribute("2x12")>  _
    Item2x12

    <System.Xml.Serialization.XmlEnumAttribute("2x14")>  _
    Item2x14

    <System.Xml.Serialization.XmlEnumAttribute("2x16")>  _
    Item2x16

    other
End Enum

''' <summary>
''' standalone = 0 is written "stand-alone". The three attached members hold values 1, 2 and 3,
''' equal to the side count in their text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum Surroundings_simple

    <System.Xml.Serialization.XmlEnumAttribute("stand-alone")>  _
    standalone

    <System.Xml.Serialization.XmlEnumAttribute("attached on one side")>  _
    attachedononeside

    <System.Xml.Serialization.XmlEnumAttribute("attached on two sides")>  _
    attachedontwosides

    <System.Xml.Serialization.XmlEnumAttribute("attached on three sides")>  _
    attachedonthreesides
End Enum

''' <summary>
''' day = 0, evening = 1 and mobile = 2, all written by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum TelephoneTypeCode_simple

    day

    evening

    mobile
End Enum

''' <summary>
''' Values follow declaration order, from nonetoslight = 0 to veryheavy = 3, so comparing integers
''' compares positions in this list. Each member needs XmlEnum text for its spaces.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum TermiteZone_simple

    <System.Xml.Serialization.XmlEnumAttribute("none to slight")>  _
    nonetoslight

    <System.Xml.Serialization.XmlEnumAttribute("slight to moderate")>  _
    slighttomoderate

    <System.Xml.Serialization.XmlEnumAttribute("moderate to heavy")>  _
    moderatetoheavy

    <System.Xml.Serialization.XmlEnumAttribute("very heavy")>  _
    veryheavy
End Enum

''' <summary>
''' passed = 0, failed = 1, and nottested = 2, written "not tested". An unassigned field of this
''' type holds passed, the zero member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum TestResultType_simple

    passed

    failed

    <System.Xml.Serialization.XmlEnumAttribute("not tested")>  _
    nottested
End Enum

''' <summary>
''' Three thermostat kinds need XmlEnum text, while timer = 3, EMCS = 4 and other = 5 serialize by
''' name, EMCS in uppercase.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ThermostatType_simple

    <System.Xml.Serialization.XmlEnumAttribute("programmable thermostat")>  _
    programmablethermostat

    <System.Xml.Serialization.XmlEnumAttribute("manual thermostat")>  _
    manualthermostat

    <System.Xml.Serialization.XmlEnumAttribute("digital thermostat")>  _
    digitalthermostat

    timer

    EMCS

    other
End Enum

''' <summary>
''' create = 0 and update = 1, both written as lowercase names in the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum TransactionType_simple

    create

    update
End Enum

''' <summary>
''' pressurization = 0 and depressurization = 1, serialized by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum TypeofBlowerDoorTest_simple

    pressurization

    depressurization
End Enum

''' <summary>
''' All four need XmlEnum text: buildingtotal = 0, unittotal = 1, unitexterioronly = 2 and
''' unitinterioronly = 3.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum TypeofInfiltrationLeakage_simple

    <System.Xml.Serialization.XmlEnumAttribute("building total")>  _
    buildingtotal

    <System.Xml.Serialization.XmlEnumAttribute("unit total")>  _
    unittotal

    <System.Xml.Serialization.XmlEnumAttribute("unit exterior only")>  _
    unitexterioronly

    <System.Xml.Serialization.XmlEnumAttribute("unit interior only")>  _
    unitinterioronly
End Enum

''' <summary>
''' blowerdoor = 0 and tracergas = 1 need XmlEnum text, while estimate = 2 and checklist = 3
''' serialize by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum TypeofInfiltrationMeasurement_simple

    <System.Xml.Serialization.XmlEnumAttribute("blower door")>  _
    blowerdoor

    <System.Xml.Serialization.XmlEnumAttribute("tracer gas")>  _
    tracergas

    estimate

    checklist
End Enum
