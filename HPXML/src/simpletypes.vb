' Defines the fixed sets of text values that the .NET XmlSerializer accepts and writes for HPXML
' simple types, one enum per type. Wherever the XML text has spaces, hyphens, slashes,
' apostrophes, a leading digit or other characters an identifier can't hold, an XmlEnumAttribute
' supplies the exact text. Members without that attribute are written and read as their own
' identifier, capitals included. Every enum shares the namespace named in its XmlTypeAttribute and
' is marked Serializable. Underlying integers start at zero and follow declaration order, not
' anything in the XML text, and Option Strict On means an Integer must be converted explicitly
' before it becomes one of these enums.
Option Strict On
Option Explicit On

#Region "Simple Types"
''' <summary>
''' Two choices for a door's third-party certification. The first member takes spaced XML text
''' through its XmlEnumAttribute, and other is written as its own name. EnergyStar has integer 0, so
''' it is also the value of a field of this type that was never assigned.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DoorThirdPartyCertifications_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Energy Star")>  _
    EnergyStar
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Door kinds whose XML text equals the member names, so no mapping attribute is needed.
''' Declaration order gives interior 0, exterior 1 and storm 2; reordering them changes the integers
''' but not the XML text.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DoorType_simple
    
    '''<remarks/>
    interior
    
    '''<remarks/>
    exterior
    
    '''<remarks/>
    storm
End Enum


''' <summary>
''' Whether one facility or all facilities are connected. Both are plain words written as they
''' stand. The integer is not a count: casting one to Integer gives 0, and all gives 1.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DrainWaterHeatRecoveryFacilitiesConnected_simple
    
    '''<remarks/>
    one
    
    '''<remarks/>
    all
End Enum


''' <summary>
''' Four burial levels for duct insulation, each mapped to spaced XML text such as "partially
''' buried" for partiallyburied. When a member carries the attribute, only that text is read and
''' written, not the joined member name. The integers 0 through 3 follow declaration order.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctBuriedInsulationLevel_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("not buried")>  _
    notburied
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("partially buried")>  _
    partiallyburied
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("fully buried")>  _
    fullyburied
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("deeply buried")>  _
    deeplyburied
End Enum


''' <summary>
''' Four ways of measuring duct leakage, all written with spaces in XML. Each member carries an
''' XmlEnumAttribute, so renaming a member in code leaves documents unaffected, while editing the
''' attribute text changes what is read and written.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctLeakageTestMethod_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("duct leakage tester")>  _
    ductleakagetester
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("blower door subtract")>  _
    blowerdoorsubtract
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("pressure pan")>  _
    pressurepan
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("visual inspection")>  _
    visualinspection
End Enum


''' <summary>
''' Units a leakage figure is reported in. CFM50, CFM25 and Percent serialize as their own names,
''' capitals included, and only CFMperStd152 needs mapped text. The digits are part of the name, not
''' the value: CFM50 is 0, CFM25 1, CFMperStd152 2 and Percent 3.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctLeakageTestUnitofMeasure_simple
    
    '''<remarks/>
    CFM50
    
    '''<remarks/>
    CFM25
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("CFM per Std 152")>  _
    CFMperStd152
    
    '''<remarks/>
    Percent
End Enum


''' <summary>
''' Whether a leakage figure covers all leakage or only leakage to outside. tooutside is declared
''' first, so it is integer 0 and the value of an unassigned field. It is the only member here that
''' needs spaced XML text.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctLeakageTotalOrToOutside_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("to outside")>  _
    tooutside
    
    '''<remarks/>
    total
End Enum


''' <summary>
''' Places a duct can be located, with 29 members holding integers 0 through 28. Broad places such
''' as attic, basement, crawlspace and garage sit beside qualified variants like "attic - vented",
''' whose XML text keeps the spaced hyphen that the member name drops. The list is not alphabetical
''' after crawlspacevented, so adding a member anywhere but the end shifts every later integer; as
''' declared, outside is 25 and underslab is 28.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctLocation_simple
    
    '''<remarks/>
    attic
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("attic - conditioned")>  _
    atticconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("attic - unconditioned")>  _
    atticunconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("attic - unvented")>  _
    atticunvented
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("attic - vented")>  _
    atticvented
    
    '''<remarks/>
    basement
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("basement - conditioned")>  _
    basementconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("basement - unconditioned")>  _
    basementunconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("conditioned space")>  _
    conditionedspace
    
    '''<remarks/>
    crawlspace
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("crawlspace - conditioned")>  _
    crawlspaceconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("crawlspace - unconditioned")>  _
    crawlspaceunconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("crawlspace - unvented")>  _
    crawlspaceunvented
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("crawlspace - vented")>  _
    crawlspacevented
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("manufactured home belly")>  _
    manufacturedhomebelly
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("exterior wall")>  _
    exteriorwall
    
    '''<remarks/>
    garage
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("garage - conditioned")>  _
    garageconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("garage - unconditioned")>  _
    garageunconditioned
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("interstitial space")>  _
    interstitialspace
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("living space")>  _
    livingspace
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("other heated space")>  _
    otherheatedspace
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("other housing unit")>  _
    otherhousingunit
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("other multifamily buffer space")>  _
    othermultifamilybufferspace
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("other non-freezing space")>  _
    othernonfreezingspace
    
    '''<remarks/>
    outside
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("roof deck")>  _
    roofdeck
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("unconditioned space")>  _
    unconditionedspace
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("under slab")>  _
    underslab
End Enum


''' <summary>
''' Duct materials. Two of them, duct board and sheet metal, need spaced XML text, and the rest are
''' single words written as they stand. ductboard is 0 and is the value of an unassigned field,
''' while other is last at 5.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctMaterial_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("duct board")>  _
    ductboard
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("sheet metal")>  _
    sheetmetal
    
    '''<remarks/>
    galvanized
    
    '''<remarks/>
    flexible
    
    '''<remarks/>
    fiberboard
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Cross-section shapes of a duct, all single lowercase words serialized unchanged. rectangular is
''' 0 and so is the value of an unassigned field; other is 3.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctShape_simple
    
    '''<remarks/>
    rectangular
    
    '''<remarks/>
    round
    
    '''<remarks/>
    oval
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Supply or return duct. Return is a VB keyword, so the member is escaped as [return]. The
''' brackets only escape the keyword, and the serialized text is plain return with no
''' XmlEnumAttribute needed.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum DuctType_simple
    
    '''<remarks/>
    supply
    
    '''<remarks/>
    [return]
End Enum


''' <summary>
''' Charging connector standards. Two members need mapped text because their XML form has spaces,
''' and the other two serialize as their mixed-case names. The serializer compares enum text
''' exactly, so the letters in a document must match the case written here.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum EVChargingConnector_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("SAE J1772")>  _
    SAEJ1772
    
    '''<remarks/>
    CHAdeMO
    
    '''<remarks/>
    Tesla
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Combined Charging System")>  _
    CombinedChargingSystem
End Enum


''' <summary>
''' Ten education levels, running from no high school to doctoral degree. The XML values contain
''' spaces, apostrophes and slashes, as in "bachelor's degree" and "vocational/technical/associates
''' degree", so every member is mapped. The integers run 0 through 9 in the listed order, and
''' comparing them follows that order only as long as no member is inserted.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum EducationLevels_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("no high school")>  _
    nohighschool
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("some high school")>  _
    somehighschool
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("high school graduate")>  _
    highschoolgraduate
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("some college")>  _
    somecollege
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("vocational/technical/associates degree")>  _
    vocationaltechnicalassociatesdegree
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("bachelor's degree")>  _
    bachelorsdegree
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("some post graduate ")>  _
    somepostgraduate
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("master's degree")>  _
    mastersdegree
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("professional degree")>  _
    professionaldegree
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("doctoral degree")>  _
    doctoraldegree
End Enum


''' <summary>
''' How electric heat is delivered. baseboard serializes as its name, and the two radiant kinds use
''' spaced text. The integers are 0, 1 and 2.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ElectricDistributionType_simple
    
    '''<remarks/>
    baseboard
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("radiant floor")>  _
    radiantfloor
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("radiant ceiling")>  _
    radiantceiling
End Enum


''' <summary>
''' Panel voltage, written as the text "120" or "240". An identifier cannot begin with a digit, so
''' the members are Item120 and Item240, and the XmlEnumAttribute restores the bare number. The
''' integer is not the voltage: CInt(ElectricPanelVoltage_simple.Item240) is 1, so a cast never
''' yields volts.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ElectricPanelVoltage_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("120")>  _
    Item120
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("240")>  _
    Item240
End Enum


''' <summary>
''' Category of an email address. Three plain words are written unchanged, and personal is 0, the
''' value of an unassigned field.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum EmailTypeCode_simple
    
    '''<remarks/>
    personal
    
    '''<remarks/>
    work
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Emitted substances. CO2, methane and N2O serialize exactly as written, mixed case included, and
''' CO2equivalent maps to "CO2 equivalent" with a space. The digits in CO2 and N2O belong to the
''' names and have nothing to do with their integers, which are 0 and 2.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum EmissionType_simple
    
    '''<remarks/>
    CO2
    
    '''<remarks/>
    methane
    
    '''<remarks/>
    N2O
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("CO2 equivalent")>  _
    CO2equivalent
End Enum


''' <summary>
''' Units for emission quantities. ton (1) and metricton (2) are separate members. Only metricton
''' needs spaced text, so the single word ton in XML reads as ton and not as metric ton.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum EmissionUnits_simple
    
    '''<remarks/>
    kg
    
    '''<remarks/>
    ton
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("metric ton")>  _
    metricton
    
    '''<remarks/>
    pound
End Enum


''' <summary>
''' Kinds of project events. Several XML values join two phrases with a slash and hyphens, such as
''' "job completion testing/final inspection", and the member names flatten these into one run of
''' letters. preconstruction is declared last at integer 6, after audit at 0, so sorting by integer
''' does not place it first.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum EventType_simple
    
    '''<remarks/>
    audit
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("proposed workscope")>  _
    proposedworkscope
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("approved workscope")>  _
    approvedworkscope
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("construction-period testing/daily test out")>  _
    constructionperiodtestingdailytestout
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("job completion testing/final inspection")>  _
    jobcompletiontestingfinalinspection
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("quality assurance/monitoring")>  _
    qualityassurancemonitoring
    
    '''<remarks/>
    preconstruction
End Enum


''' <summary>
''' Where water intrusion or damage was found. interiorceiling and aroundwindows are the two spaced
''' values. basement is 3 here but 5 in DuctLocation_simple, so converting one enum to the other by
''' integer would not carry the same word across; Option Strict also refuses that conversion unless
''' it is explicit.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ExteriorLocationsWaterIntrusionorDamage_simple
    
    '''<remarks/>
    roof
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("interior ceiling")>  _
    interiorceiling
    
    '''<remarks/>
    foundation
    
    '''<remarks/>
    basement
    
    '''<remarks/>
    crawlspace
    
    '''<remarks/>
    walls
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("around windows")>  _
    aroundwindows
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Kinds of exterior shading. none is declared last at integer 8, so a field that was never
''' assigned holds externaloverhangs, not none. A document without shading therefore needs none set
''' explicitly.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ExteriorShading_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("external overhangs")>  _
    externaloverhangs
    
    '''<remarks/>
    awnings
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("solar screens")>  _
    solarscreens
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("solar film")>  _
    solarfilm
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("deciduous tree")>  _
    deciduoustree
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("evergreen tree")>  _
    evergreentree
    
    '''<remarks/>
    building
    
    '''<remarks/>
    other
    
    '''<remarks/>
    none
End Enum


''' <summary>
''' Kinds of linked external resources. Six single words are written unchanged, from photo at 0 to
''' other at 5.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum ExternalResourceType_simple
    
    '''<remarks/>
    photo
    
    '''<remarks/>
    illustration
    
    '''<remarks/>
    document
    
    '''<remarks/>
    spreadsheet
    
    '''<remarks/>
    website
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Which fan ring was in place during a test: open, or the uppercase letters A and B. These
''' serialize as they stand, so a lowercase a or b in XML does not match.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FanRingUsed_simple
    
    '''<remarks/>
    open
    
    '''<remarks/>
    A
    
    '''<remarks/>
    B
End Enum


''' <summary>
''' Three fan speed settings. Declaration order gives low 0, medium 1 and high 2, so comparing the
''' integers ranks the speeds in the listed order.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FanSpeed_simple
    
    '''<remarks/>
    low
    
    '''<remarks/>
    medium
    
    '''<remarks/>
    high
End Enum


''' <summary>
''' Floor finishes. none is last at integer 4, so carpet, at 0, is the value of an unassigned field.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FloorCovering_simple
    
    '''<remarks/>
    carpet
    
    '''<remarks/>
    tile
    
    '''<remarks/>
    hardwood
    
    '''<remarks/>
    vinyl
    
    '''<remarks/>
    none
End Enum


''' <summary>
''' A two-way choice between floor and ceiling, both serialized by name. floor is 0.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FloorOrCeiling_simple
    
    '''<remarks/>
    floor
    
    '''<remarks/>
    ceiling
End Enum


''' <summary>
''' Result of a flue check. pass is 0 and fail is 1, so a field that was never assigned reads as
''' pass.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FlueCondition_simple
    
    '''<remarks/>
    pass
    
    '''<remarks/>
    fail
End Enum


''' <summary>
''' Ballast kinds. electronic and magnetic are single words, and the three start modes need spaced
''' text such as "rapid start". The enum has no FlagsAttribute, so a value is meant to hold one of
''' the five, not a combination.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FluorescentBallastType_simple
    
    '''<remarks/>
    electronic
    
    '''<remarks/>
    magnetic
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("instant start")>  _
    instantstart
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("rapid start")>  _
    rapidstart
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("programmed start")>  _
    programmedstart
End Enum


''' <summary>
''' Tube designations from T2 to T17, plus superT8. The number in a name is not its integer: T8 is
''' 3, superT8 is 4 and T17 is 8. Only superT8 needs mapped text, for its space; the others
''' serialize with their capital T.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FluorescentTubeType_simple
    
    '''<remarks/>
    T2
    
    '''<remarks/>
    T4
    
    '''<remarks/>
    T5
    
    '''<remarks/>
    T8
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("super T8")>  _
    superT8
    
    '''<remarks/>
    T9
    
    '''<remarks/>
    T10
    
    '''<remarks/>
    T12
    
    '''<remarks/>
    T17
End Enum


''' <summary>
''' Building footprint shapes. The lettered shapes keep a capital letter and a hyphen in XML, such
''' as "L-shaped" for Lshaped, supplied by XmlEnumAttribute. rectangular is 0 and other is 7.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FootprintShape_simple
    
    '''<remarks/>
    rectangular
    
    '''<remarks/>
    square
    
    '''<remarks/>
    circular
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("L-shaped")>  _
    Lshaped
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("U-shaped")>  _
    Ushaped
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("I-shaped")>  _
    Ishaped
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("V-shaped")>  _
    Vshaped
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Whether the thermal boundary of a foundation is its floor or its wall. foundationwall maps to
''' spaced text and is integer 1.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FoundationThermalBoundary_simple
    
    '''<remarks/>
    floor
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("foundation wall")>  _
    foundationwall
End Enum


''' <summary>
''' Foundation wall constructions. Five concrete block variants share one prefix and differ only in
''' their last words, so each spaced XML value must be matched in full. wood is the last member, at
''' integer 7.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FoundationWallType_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("solid concrete")>  _
    solidconcrete
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("concrete block")>  _
    concreteblock
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("concrete block foam core")>  _
    concreteblockfoamcore
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("concrete block vermiculite core")>  _
    concreteblockvermiculitecore
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("concrete block perlite core")>  _
    concreteblockperlitecore
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("concrete block solid core")>  _
    concreteblocksolidcore
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("double brick")>  _
    doublebrick
    
    '''<remarks/>
    wood
End Enum


''' <summary>
''' Framing methods. Four plain words are written unchanged, from platform at 0 to other at 3.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FramingType_simple
    
    '''<remarks/>
    platform
    
    '''<remarks/>
    balloon
    
    '''<remarks/>
    timber
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Freezer styles. Case is a VB keyword, so that member is written [case] and serializes as plain
''' case, and two other values need hyphenated or spaced text. uncategorized comes first, so it is
''' the value of an unassigned field.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FreezerStyle_simple
    
    '''<remarks/>
    uncategorized
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("manual defrost")>  _
    manualdefrost
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("frost free")>  _
    frostfree
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("walk-in")>  _
    walkin
    
    '''<remarks/>
    [case]
End Enum


''' <summary>
''' Whether a fuel supply is interruptible, firm or na. All three serialize exactly as written, and
''' na is integer 2.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FuelInterruptibility_simple
    
    '''<remarks/>
    interruptible
    
    '''<remarks/>
    firm
    
    '''<remarks/>
    na
End Enum


''' <summary>
''' Categories of fuel-burning loads. Four plain words run from grill at 0 to other at 3.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FuelLoadType_simple
    
    '''<remarks/>
    grill
    
    '''<remarks/>
    lighting
    
    '''<remarks/>
    fireplace
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Units for a fuel load. thermyear maps to "therm/year", which needs the attribute because of its
''' slash, and Btuh serializes with its capital B as written.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FuelLoadUnits_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("therm/year")>  _
    thermyear
    
    '''<remarks/>
    Btuh
End Enum


''' <summary>
''' Fuels and energy sources, with 24 members holding integers 0 through 23. Graded oils carry their
''' grade in both the name and the text, but the name drops the slash, so fueloil56 is read from
''' "fuel oil 5/6". The grade digits are not the integer; fueloil4, for example, is 7. General and
''' specific forms such as fueloil and fueloil2, or coal and anthracitecoal, are separate members,
''' so a test for one never matches the other.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum FuelType_simple
    
    '''<remarks/>
    electricity
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("renewable electricity")>  _
    renewableelectricity
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("natural gas")>  _
    naturalgas
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("renewable natural gas")>  _
    renewablenaturalgas
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("fuel oil")>  _
    fueloil
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("fuel oil 1")>  _
    fueloil1
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("fuel oil 2")>  _
    fueloil2
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("fuel oil 4")>  _
    fueloil4
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("fuel oil 5/6")>  _
    fueloil56
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("district steam")>  _
    districtsteam
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("district hot water")>  _
    districthotwater
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("district chilled water")>  _
    districtchilledwater
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("solar hot water")>  _
    solarhotwater
    
    '''<remarks/>
    propane
    
    '''<remarks/>
    kerosene
    
    '''<remarks/>
    diesel
    
    '''<remarks/>
    coal
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("anthracite coal")>  _
    anthracitecoal
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("bituminous coal")>  _
    bituminouscoal
    
    '''<remarks/>
    coke
    
    '''<remarks/>
    wood
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("wood pellets")>  _
    woodpellets
    
    '''<remarks/>
    combination
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Where a garage sits. firstfloor needs spaced text; basement is 0 and detached is 2.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GarageLocation_simple
    
    '''<remarks/>
    basement
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("first floor")>  _
    firstfloor
    
    '''<remarks/>
    detached
End Enum


''' <summary>
''' Gas between glazing layers. Six plain words are serialized unchanged, with air at 0 as the value
''' of an unassigned field.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GasFill_simple
    
    '''<remarks/>
    air
    
    '''<remarks/>
    argon
    
    '''<remarks/>
    krypton
    
    '''<remarks/>
    xenon
    
    '''<remarks/>
    nitrogen
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Glazing layer arrangements. The pane counts use hyphens in XML, as in "double-pane", and
''' glassblock uses a space. The integers count from 0, so singlepane is 0 and triplepane is 2,
''' which is not the number of panes.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GlassLayers_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("single-pane")>  _
    singlepane
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("double-pane")>  _
    doublepane
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("triple-pane")>  _
    triplepane
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("multi-layered")>  _
    multilayered
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("glass block")>  _
    glassblock
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Glass coatings and tints. Two low-e variants have a comma and a space in their XML text, as in
''' "low-e, low-solar-gain", and tintedreflective joins two words with a slash; reading must match
''' those strings exactly. Plain lowe, tinted and reflective are separate members from the combined
''' ones.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GlassType_simple
    
    '''<remarks/>
    clear
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("low-e")>  _
    lowe
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("low-e, high-solar-gain")>  _
    lowehighsolargain
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("low-e, low-solar-gain")>  _
    lowelowsolargain
    
    '''<remarks/>
    tinted
    
    '''<remarks/>
    reflective
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("tinted/reflective")>  _
    tintedreflective
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Glazing materials. Three plain words give glass 0, plastic 1 and other 2.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GlazingMaterial_simple
    
    '''<remarks/>
    glass
    
    '''<remarks/>
    plastic
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Who supplied a verification. Unlike most enums in this file, every member here starts with a
''' capital letter, including Other. That capital is part of the serialized text, so a lowercase
''' other is not a value of this type. Mapped members keep their spaces, as in "See Remarks".
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GreenBuildingVerificationSource_simple
    
    '''<remarks/>
    Administrator
    
    '''<remarks/>
    Assessor
    
    '''<remarks/>
    Builder
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Contractor or Installer")>  _
    ContractororInstaller
    
    '''<remarks/>
    Other
    
    '''<remarks/>
    Owner
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Program Sponsor")>  _
    ProgramSponsor
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Program Verifier")>  _
    ProgramVerifier
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Public Records")>  _
    PublicRecords
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("See Remarks")>  _
    SeeRemarks
End Enum


''' <summary>
''' Status of a verification. complete is 0, and inprocess maps to spaced text and is 1.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GreenBuildingVerificationStatus_simple
    
    '''<remarks/>
    complete
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("in process")>  _
    inprocess
End Enum


''' <summary>
''' Named verification and certification programs, 18 members in all. Most XML values contain
''' spaces, capitals or punctuation, so nearly every member carries an XmlEnumAttribute, and the
''' names drop that punctuation; one value ending in a plus sign loses the plus in its member name.
''' The lowercase other is last at integer 17, unlike the capitalized Other in the verification
''' source enum.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GreenBuildingVerificationType_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("BPI-2101-compliant Certificate of Residential Energy Efficiency Features and Performance")>  _
    BPI2101compliantCertificateofResidentialEnergyEfficiencyFeaturesandPerformance
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Certified Passive House")>  _
    CertifiedPassiveHouse
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("ENERGY STAR Certified Homes")>  _
    ENERGYSTARCertifiedHomes
    
    '''<remarks/>
    EnerPHit
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("HERS Index Score")>  _
    HERSIndexScore
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Home Energy Score")>  _
    HomeEnergyScore
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Home Performance with ENERGY STAR")>  _
    HomePerformancewithENERGYSTAR
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Indoor airPLUS")>  _
    IndoorairPLUS
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("LEED For Homes")>  _
    LEEDForHomes
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Living Building Challenge")>  _
    LivingBuildingChallenge
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("NGBS New Construction")>  _
    NGBSNewConstruction
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("NGBS Small Projects Remodel")>  _
    NGBSSmallProjectsRemodel
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("NGBS Whole-Home Remodel")>  _
    NGBSWholeHomeRemodel
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Pearl Home Certification")>  _
    PearlHomeCertification
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("PHIUS+")>  _
    PHIUS
    
    '''<remarks/>
    WaterSense
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Zero Energy Ready Home")>  _
    ZeroEnergyReadyHome
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Whether a figure is gross or net. gross is 0 and so is the value of an unassigned field.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GrossOrNet_simple
    
    '''<remarks/>
    gross
    
    '''<remarks/>
    net
End Enum


''' <summary>
''' Grout or pipe grade: standard, or thermallyenhanced, which maps to spaced text and is integer 1.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum GroutOrPipeType_simple
    
    '''<remarks/>
    standard
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("thermally enhanced")>  _
    thermallyenhanced
End Enum


''' <summary>
''' Installation standard followed. The first member maps to a spaced, mixed-case XML value whose
''' digit stays inside the member name, and other is 1.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HVACInstallationStandard_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("ACCA 5 QI HVAC")>  _
    ACCA5QIHVAC
    
    '''<remarks/>
    other
End Enum


''' <summary>
''' Maintenance frequency, with eleven members. none is first, so an unassigned field reads as none,
''' followed by yesunspecified at 1 and asneeded at 2, then daily at 3 through annually at 10.
''' Hyphenated values such as "bi-weekly" and "semi-annually" need mapped text, and a value read
''' back keeps its hyphen.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HVACMaintenanceSchedule_simple
    
    '''<remarks/>
    none
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("yes - unspecified")>  _
    yesunspecified
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("as needed")>  _
    asneeded
    
    '''<remarks/>
    daily
    
    '''<remarks/>
    weekly
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("bi-weekly")>  _
    biweekly
    
    '''<remarks/>
    monthly
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("semi-quarterly")>  _
    semiquarterly
    
    '''<remarks/>
    quarterly
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("semi-annually")>  _
    semiannually
    
    '''<remarks/>
    annually
End Enum


''' <summary>
''' Sizing calculation method. The two mapped values are lowercase with spaces. The combined value
''' is a member of its own at integer 1, not a flag combination, so a check for manualj does not
''' match manualjandmanuald.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.8.3928.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://hpxmlonline.com/2023/09")>  _
Public Enum HVACSizingCalcs_simple
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("manual j")>  _
    manualj
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("manual j and manual d")>  _
    manualjandmanuald
    
    '''<remarks/>
    other
End Enum
#End Region
