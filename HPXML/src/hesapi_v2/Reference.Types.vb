Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace hesapi_v2

    ' The enums, completion delegates and the zone and hvac classes the generated proxy files use
    ' and do not declare; the values are those of the newer proxy in hesapi/.

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum aboutShape
        ''' <summary>
        ''' Member order fixes the numbers: rectangle is 0 and town_house 1, so a field of this type
        ''' that nothing assigns holds rectangle. Without an XmlEnum attribute, XmlSerializer writes
        ''' and reads each member's name as its text.
        ''' </summary>
        rectangle
        town_house
    End Enum

    ''' <summary>
    ''' Three wall sets whose text is the member name; back_front is 0 and so the value of an
    ''' unassigned field. AnonymousType marks the XML type as unnamed in the schema of the serve
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum aboutTown_house_walls
        back_front
        back_right_front
        back_front_left
    End Enum

    ''' <summary>
    ''' Nine lowercase texts in the same order as building_inputsAboutAssessment_type, so each
    ''' member has the same number in both (final is 1, void is 8); label_resultAssessment_type uses
    ''' different, capitalized texts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_addressAssessment_type
        initial
        final
        qa
        alternative
        test
        corrected
        mentor
        preconstruction
        void
    End Enum

    ''' <summary>
    ''' Fifty-one members numbered by position, AL at 0 through DC at 50; building_inputsAboutState
    ''' and label_resultState list the same names in the same order, so a numeric cast among the
    ''' three keeps the state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_addressState
        AL
        AK
        AZ
        AR
        CA
        CO
        CT
        DE
        FL
        GA
        HI
        ID
        IL
        ''' <summary>
        ''' Bracketed because In is a Visual Basic keyword; the bracket is not part of the name, so
        ''' the XML text stays IN.
        ''' </summary>
        [IN]
        IA
        KS
        KY
        LA
        ''' <summary>
        ''' Brackets escape the keyword Me; the text written and read is ME.
        ''' </summary>
        [ME]
        MD
        MA
        MI
        MN
        MS
        MO
        MT
        NE
        NV
        NH
        NJ
        NM
        NY
        NC
        ND
        OH
        OK
        ''' <summary>
        ''' Brackets escape the keyword Or; the XML text is OR.
        ''' </summary>
        [OR]
        PA
        RI
        SC
        SD
        TN
        TX
        UT
        VT
        VA
        WA
        WV
        WI
        WY
        DC
    End Enum

    ''' <summary>
    ''' Eight end uses with end_use first, so end_use is 0 and the value of an unassigned field;
    ''' total is 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_configuration_resultCalc_resultsEnd_use
        end_use
        total
        heating
        cooling
        hot_water
        large_appliance
        small_appliance
        lighting
    End Enum

    ''' <summary>
    ''' A Visual Basic name cannot begin with a digit, so each member carries its period number as
    ''' XmlEnum text; numbers run one below the text, Item1 being 0 and Item12 being 11, so CInt of
    ''' a value is not the period number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_configuration_resultCalc_resultsPeriod_number
        <System.Xml.Serialization.XmlEnumAttribute("1")>
        Item1
        <System.Xml.Serialization.XmlEnumAttribute("2")>
        Item2
        <System.Xml.Serialization.XmlEnumAttribute("3")>
        Item3
        <System.Xml.Serialization.XmlEnumAttribute("4")>
        Item4
        <System.Xml.Serialization.XmlEnumAttribute("5")>
        Item5
        <System.Xml.Serialization.XmlEnumAttribute("6")>
        Item6
        <System.Xml.Serialization.XmlEnumAttribute("7")>
        Item7
        <System.Xml.Serialization.XmlEnumAttribute("8")>
        Item8
        <System.Xml.Serialization.XmlEnumAttribute("9")>
        Item9
        <System.Xml.Serialization.XmlEnumAttribute("10")>
        Item10
        <System.Xml.Serialization.XmlEnumAttribute("11")>
        Item11
        ''' <summary>
        ''' Reads from and writes as 12, while its underlying value is 11.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("12")>
        Item12
    End Enum

    ''' <summary>
    ''' Five period lengths, hour at 0 through year at 4; the text is the member name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_configuration_resultCalc_resultsPeriod_type
        hour
        day
        week
        month
        year
    End Enum

    ''' <summary>
    ''' Nine resource kinds, electric at 0; hot_water here and hot_water in the end-use enum are
    ''' distinct types with different numbers (7 here, 3 there).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_configuration_resultCalc_resultsResource_type
        electric
        demand
        natural_gas
        lpg
        fuel_oil
        cold_water
        hot_water
        carbon
        currency
    End Enum

    ''' <summary>
    ''' Four units are written as their names and two take other text through XmlEnum; kWh is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_configuration_resultCalc_resultsUnits
        kWh
        watts
        kBtu
        gallons
        ''' <summary>
        ''' The text lbs co2 holds a space, which no identifier allows, so lbsco2 carries it; the
        ''' attribute text must match the service's text exactly or reading the value fails.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("lbs co2")>
        lbsco2
        ''' <summary>
        ''' The text $ cannot be an identifier, so Item maps it; where a reply property of this type
        ''' reaches CallService, ToString stores Item, not $.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("$")>
        Item
    End Enum

    ''' <summary>
    ''' Same nine texts, in the same order, as building_addressAssessment_type; initial is 0 and the
    ''' value of an unassigned field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsAboutAssessment_type
        initial
        final
        qa
        alternative
        test
        corrected
        mentor
        preconstruction
        void
    End Enum

    ''' <summary>
    ''' Eight compass points clockwise from north at 0, so south is 4 and north_west 7; both azimuth
    ''' enums use the same order and numbers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsAboutOrientation
        north
        north_east
        east
        south_east
        south
        south_west
        west
        north_west
    End Enum

    ''' <summary>
    ''' Same two members and numbers as aboutShape, rectangle at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsAboutShape
        rectangle
        town_house
    End Enum

    ''' <summary>
    ''' Same 51 states in the same order as building_addressState, DC at 50.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsAboutState
        AL
        AK
        AZ
        AR
        CA
        CO
        CT
        DE
        FL
        GA
        HI
        ID
        IL
        [IN]
        IA
        KS
        KY
        LA
        [ME]
        MD
        MA
        MI
        MN
        MS
        MO
        MT
        NE
        NV
        NH
        NJ
        NM
        NY
        NC
        ND
        OH
        OK
        [OR]
        PA
        RI
        SC
        SD
        TN
        TX
        UT
        VT
        VA
        WA
        WV
        WI
        WY
        DC
    End Enum

    ''' <summary>
    ''' Same three wall sets and numbers as aboutTown_house_walls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsAboutTown_house_walls
        back_front
        back_right_front
        back_front_left
    End Enum

    ''' <summary>
    ''' OK is 0 and FAIL 1, so a field of this type that is never assigned compares equal to OK.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsResult
        OK
        FAIL
    End Enum

    ''' <summary>
    ''' Two categories, unit at 0 and combined at 1; domestic_hot_waterCategory keeps the same
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsDomestic_hot_waterCategory
        unit
        combined
    End Enum

    ''' <summary>
    ''' user is 0 and shipment_weighted 1; the heating, cooling and water heater method enums all
    ''' keep this pair in this order, so their numbers agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsDomestic_hot_waterEfficiency_method
        user
        shipment_weighted
    End Enum

    ''' <summary>
    ''' Four fuels, electric 0 to fuel_oil 3; the heating fuel enums start with the same four in the
    ''' same order and add two wood fuels after them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsDomestic_hot_waterFuel_primary
        electric
        natural_gas
        lpg
        fuel_oil
    End Enum

    ''' <summary>
    ''' Four water heater types, storage at 0 and heat_pump at 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsDomestic_hot_waterType
        storage
        indirect
        tankless_coil
        heat_pump
    End Enum

    ''' <summary>
    ''' Same eight points and order as building_inputsAboutOrientation, north 0 and south 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsGenerationSolar_electricArray_azimuth
        north
        north_east
        east
        south_east
        south
        south_west
        west
        north_west
    End Enum

    ''' <summary>
    ''' Same user and shipment_weighted pair, numbered 0 and 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacCoolingEfficiency_method
        user
        shipment_weighted
    End Enum

    ''' <summary>
    ''' Seven cooling types with none last at 6, so a field never assigned holds packaged_dx, not
    ''' none; coolingType repeats this list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacCoolingType
        packaged_dx
        split_dx
        heat_pump
        gchp
        dec
        mini_split
        none
    End Enum

    ''' <summary>
    ''' user is 0, shipment_weighted is 1, as in the other method enums.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacHeatingEfficiency_method
        user
        shipment_weighted
    End Enum

    ''' <summary>
    ''' Six fuels: the four water heater fuels at 0 to 3, then pellet_wood at 4 and cord_wood at 5.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacHeatingFuel_primary
        electric
        natural_gas
        lpg
        fuel_oil
        pellet_wood
        cord_wood
    End Enum

    ''' <summary>
    ''' Nine heating types with heat_pump at 0, none at 7 and wood_stove after it at 8; an
    ''' unassigned field holds heat_pump.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacHeatingType
        heat_pump
        central_furnace
        wall_furnace
        baseboard
        boiler
        gchp
        mini_split
        none
        wood_stove
    End Enum

    ''' <summary>
    ''' Five duct locations, cond_space at 0 through uncond_attic at 4; hvac_distributionLocation
    ''' repeats the list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacHvac_distributionLocation
        cond_space
        uncond_basement
        unvented_crawl
        vented_crawl
        uncond_attic
    End Enum

    ''' <summary>
    ''' Three duct names, duct1 at 0; the text is the member name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacHvac_distributionName
        duct1
        duct2
        duct3
    End Enum

    ''' <summary>
    ''' Two system names, hvac1 at 0 and hvac2 at 1; hvacHvac_name keeps the same pair.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsSystemsHvacHvac_name
        hvac1
        hvac2
    End Enum

    ''' <summary>
    ''' Nine floor codes numbered by declared order, efwf00ca at 0 through efwf38ca at 8; each code
    ''' is written as its own name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_floorFloor_assembly_code
        efwf00ca
        efwf11ca
        efwf13ca
        efwf15ca
        efwf19ca
        efwf21ca
        efwf25ca
        efwf30ca
        efwf38ca
    End Enum

    ''' <summary>
    ''' Two floor names, floor1 at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_floorFloor_name
        floor1
        floor2
    End Enum

    ''' <summary>
    ''' Five foundation types, uncond_basement at 0 and slab_on_grade at 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_floorFoundation_type
        uncond_basement
        cond_basement
        vented_crawl
        unvented_crawl
        slab_on_grade
    End Enum

    ''' <summary>
    ''' Thirteen ceiling codes, ecwf00 at 0 through ecwf60 at 12; zone_roofCeiling_assembly_code
    ''' keeps the same order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_roofCeiling_assembly_code
        ecwf00
        ecwf03
        ecwf06
        ecwf09
        ecwf11
        ecwf19
        ecwf21
        ecwf25
        ecwf30
        ecwf38
        ecwf44
        ecwf49
        ecwf60
    End Enum

    ''' <summary>
    ''' Seventy-five roof codes numbered by declared order, not by sorted text: rfwf15co is 3 while
    ''' rfwf19co is 65.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_roofRoof_assembly_code
        rfwf00co
        rfwf11co
        rfwf13co
        rfwf15co
        rfwf00wo
        rfwf11wo
        rfwf13wo
        rfwf15wo
        rfwf19wo
        rfwf21wo
        rfwf27wo
        rfwf00rc
        rfwf11rc
        rfwf13rc
        rfwf15rc
        rfwf19rc
        rfwf21rc
        rfwf27rc
        rfwf00lc
        rfwf11lc
        rfwf13lc
        rfwf15lc
        rfwf19lc
        rfwf21lc
        rfwf27lc
        rfwf00tg
        rfwf11tg
        rfwf13tg
        rfwf15tg
        rfwf19tg
        rfwf21tg
        rfwf27tg
        rfrb00co
        rfrb00wo
        rfrb00rc
        rfrb00lc
        rfrb00tg
        rfps00co
        rfps11co
        rfps13co
        rfps15co
        rfps00wo
        rfps11wo
        rfps13wo
        rfps15wo
        rfps19wo
        rfps21wo
        rfps00rc
        rfps11rc
        rfps13rc
        rfps15rc
        rfps19rc
        rfps21rc
        rfps00lc
        rfps11lc
        rfps13lc
        rfps15lc
        rfps19lc
        rfps21lc
        rfps00tg
        rfps11tg
        rfps13tg
        rfps15tg
        rfps19tg
        rfps21tg
        ''' <summary>
        ''' Placed after the rfps group, the codes from here take the numbers 65 to 74; inserting a
        ''' member earlier in the list would shift them.
        ''' </summary>
        rfwf19co
        rfwf21co
        rfwf27co
        rfwf30co
        rfwf30wo
        rfwf30rc
        rfwf30lc
        rfwf30tg
        rfps19co
        rfps21co
    End Enum

    ''' <summary>
    ''' Six colors, white at 0 and cool_color at 5; an unassigned field holds white.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_roofRoof_color
        white
        light
        medium
        medium_dark
        dark
        cool_color
    End Enum

    ''' <summary>
    ''' Two roof names, roof1 at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_roofRoof_name
        roof1
        roof2
    End Enum

    ''' <summary>
    ''' Three roof types, vented_attic at 0 and cath_ceiling at 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_roofRoof_type
        vented_attic
        cond_attic
        cath_ceiling
    End Enum

    ''' <summary>
    ''' Eighteen codes, the same list and order as the window codes, dcaa at 0 and thmabw at 17.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_roofZone_skylightSkylight_code
        dcaa
        dcab
        dcaw
        dpeaab
        dpeaaw
        dpeaw
        dseaa
        dseaaw
        dseab
        dseaw
        dtaa
        dtab
        dtaw
        scna
        scnw
        stna
        stnw
        thmabw
    End Enum

    ''' <summary>
    ''' code is 0 and custom 1, so an unassigned field selects code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_roofZone_skylightSkylight_method
        code
        custom
    End Enum

    ''' <summary>
    ''' Four sides, front at 0 and left at 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_wallSide
        front
        back
        right
        left
    End Enum

    ''' <summary>
    ''' One hundred eighteen wall codes in declared order, ewwf00wo at 0 through ewsb00st at 117;
    ''' each is read and written by its name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_wallWall_assembly_code
        ewwf00wo
        ewwf03wo
        ewwf07wo
        ewwf11wo
        ewwf13wo
        ewwf15wo
        ewwf19wo
        ewwf21wo
        ewwf00st
        ewwf03st
        ewwf07st
        ewwf11st
        ewwf13st
        ewwf15st
        ewwf19st
        ewwf21st
        ewwf00vi
        ewwf03vi
        ewwf07vi
        ewwf11vi
        ewwf13vi
        ewwf15vi
        ewwf19vi
        ewwf21vi
        ewwf00al
        ewwf03al
        ewwf07al
        ewwf11al
        ewwf13al
        ewwf15al
        ewwf19al
        ewwf21al
        ewwf00br
        ewwf03br
        ewwf07br
        ewwf11br
        ewwf13br
        ewwf15br
        ewwf19br
        ewwf21br
        ewps00wo
        ewps03wo
        ewps07wo
        ewps11wo
        ewps13wo
        ewps15wo
        ewps19wo
        ewps21wo
        ewps00st
        ewps03st
        ewps07st
        ewps11st
        ewps13st
        ewps15st
        ewps19st
        ewps21st
        ewps00vi
        ewps03vi
        ewps07vi
        ewps11vi
        ewps13vi
        ewps15vi
        ewps19vi
        ewps21vi
        ewps00al
        ewps03al
        ewps07al
        ewps11al
        ewps13al
        ewps15al
        ewps19al
        ewps21al
        ewps00br
        ewps03br
        ewps07br
        ewps11br
        ewps13br
        ewps15br
        ewps19br
        ewps21br
        ewov19wo
        ewov21wo
        ewov27wo
        ewov33wo
        ewov38wo
        ewov19st
        ewov21st
        ewov27st
        ewov33st
        ewov38st
        ewov19vi
        ewov21vi
        ewov27vi
        ewov33vi
        ewov38vi
        ewov19al
        ewov21al
        ewov27al
        ewov33al
        ewov38al
        ewov19br
        ewov21br
        ewov27br
        ewov33br
        ewov38br
        ewbr00nn
        ewbr05nn
        ewbr10nn
        ewcb00st
        ewcb03st
        ewcb06st
        ewcb00br
        ewcb03br
        ewcb06br
        ewcb00nn
        ewcb03nn
        ewcb06nn
        ewsb00st
    End Enum

    ''' <summary>
    ''' Same eighteen codes as the skylight enum, numbered 0 to 17 in the same order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_wallZone_windowWindow_code
        dcaa
        dcab
        dcaw
        dpeaab
        dpeaaw
        dpeaw
        dseaa
        dseaaw
        dseab
        dseaw
        dtaa
        dtab
        dtaw
        scna
        scnw
        stna
        stnw
        thmabw
    End Enum

    ''' <summary>
    ''' code is 0 and custom 1, as for skylights.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_inputsZoneZone_wallZone_windowWindow_method
        code
        custom
    End Enum

    ''' <summary>
    ''' png is 0 and pdf 1; generate_label takes the first file's address and lets only a pdf
    ''' replace it, so files png a then pdf b give b, pdf b then png a give b, and png a alone gives
    ''' a.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_label_resultFileType
        png
        pdf
    End Enum

    ''' <summary>
    ''' generate_label compares the reply's result with OK to choose the success or errors status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum building_label_resultResult
        OK
        FAIL
    End Enum

    ''' <summary>
    ''' calculate_base_building and calculate_package_building compare against OK; FAIL gives the
    ''' message Failed: followed by the reply's message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum calculate_resultResult
        OK
        FAIL
    End Enum

    ''' <summary>
    ''' Same two members and numbers as the other efficiency method enums.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum coolingEfficiency_method
        user
        shipment_weighted
    End Enum

    ''' <summary>
    ''' Same seven types and order as building_inputsSystemsHvacCoolingType, none at 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum coolingType
        packaged_dx
        split_dx
        heat_pump
        gchp
        dec
        mini_split
        none
    End Enum

    ''' <summary>
    ''' Same png at 0 and pdf at 1 as building_label_resultFileType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum custom_building_label_resultFileType
        png
        pdf
    End Enum

    ''' <summary>
    ''' OK at 0 and FAIL at 1, as in the other result enums.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum custom_building_label_resultResult
        OK
        FAIL
    End Enum

    ''' <summary>
    ''' unit at 0 and combined at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum domestic_hot_waterCategory
        unit
        combined
    End Enum

    ''' <summary>
    ''' user at 0 and shipment_weighted at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum domestic_hot_waterEfficiency_method
        user
        shipment_weighted
    End Enum

    ''' <summary>
    ''' Same four fuels in the same order, electric at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum domestic_hot_waterFuel_primary
        electric
        natural_gas
        lpg
        fuel_oil
    End Enum

    ''' <summary>
    ''' Same four water heater types, storage at 0 and heat_pump at 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum domestic_hot_waterType
        storage
        indirect
        tankless_coil
        heat_pump
    End Enum

    ''' <summary>
    ''' user at 0, shipment_weighted at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum heatingEfficiency_method
        user
        shipment_weighted
    End Enum

    ''' <summary>
    ''' Same six fuels as building_inputsSystemsHvacHeatingFuel_primary, pellet_wood at 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum heatingFuel_primary
        electric
        natural_gas
        lpg
        fuel_oil
        pellet_wood
        cord_wood
    End Enum

    ''' <summary>
    ''' Same nine heating types, none at 7 and wood_stove at 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum heatingType
        heat_pump
        central_furnace
        wall_furnace
        baseboard
        boiler
        gchp
        mini_split
        none
        wood_stove
    End Enum

    ''' <summary>
    ''' Type of hvac.hvac_name; hvac1 at 0 is what that field holds until assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum hvacHvac_name
        hvac1
        hvac2
    End Enum

    ''' <summary>
    ''' Same five duct locations and numbers as the building_inputs list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum hvac_distributionLocation
        cond_space
        uncond_basement
        unvented_crawl
        vented_crawl
        uncond_attic
    End Enum

    ''' <summary>
    ''' Three duct names, duct1 at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum hvac_distributionName
        duct1
        duct2
        duct3
    End Enum

    ''' <summary>
    ''' Twelve texts, six renamed through XmlEnum because their text holds spaces or hyphens; where
    ''' a reply property of this type reaches CallService, ToString stores the member name, such as
    ''' OfficialFinal rather than Official - Final.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum label_resultAssessment_type
        ''' <summary>
        ''' The text must match the service's text character for character, spelling included; text
        ''' that matches no member makes reading the reply throw, and CallService turns that into
        ''' the errors status.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("Official - Initital")>  _
        OfficialInitital
        <System.Xml.Serialization.XmlEnumAttribute("Official - Corrected")>  _
        OfficialCorrected
        <System.Xml.Serialization.XmlEnumAttribute("Official - Final")>  _
        OfficialFinal
        <System.Xml.Serialization.XmlEnumAttribute("Alternative EEM")>  _
        AlternativeEEM
        QA
        Mentor
        Test
        Preconstruction
        Void
        ''' <summary>
        ''' Without an attribute this reads and writes as Official, a separate value from the three
        ''' renamed Official members.
        ''' </summary>
        Official
        <System.Xml.Serialization.XmlEnumAttribute("Non-Official Score")>  _
        NonOfficialScore
        <System.Xml.Serialization.XmlEnumAttribute("Corrections included")>  _
        Correctionsincluded
    End Enum

    ''' <summary>
    ''' Same 51 states and order as building_addressState, so DC is 50 here too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum label_resultState
        AL
        AK
        AZ
        AR
        CA
        CO
        CT
        DE
        FL
        GA
        HI
        ID
        IL
        [IN]
        IA
        KS
        KY
        LA
        [ME]
        MD
        MA
        MI
        MN
        MS
        MO
        MT
        NE
        NV
        NH
        NJ
        NM
        NY
        NC
        ND
        OH
        OK
        [OR]
        PA
        RI
        SC
        SD
        TN
        TX
        UT
        VT
        VA
        WA
        WV
        WI
        WY
        DC
    End Enum

    ''' <summary>
    ''' Same eight end uses and numbers as the calc results enum, end_use at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsEnd_use
        end_use
        total
        heating
        cooling
        hot_water
        large_appliance
        small_appliance
        lighting
    End Enum

    ''' <summary>
    ''' Digit texts mapped as in the calc results period enum, Item1 at 0 through Item12 at 11.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsPeriod_number
        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2
        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3
        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4
        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5
        <System.Xml.Serialization.XmlEnumAttribute("6")>  _
        Item6
        <System.Xml.Serialization.XmlEnumAttribute("7")>  _
        Item7
        <System.Xml.Serialization.XmlEnumAttribute("8")>  _
        Item8
        <System.Xml.Serialization.XmlEnumAttribute("9")>  _
        Item9
        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10
        <System.Xml.Serialization.XmlEnumAttribute("11")>  _
        Item11
        <System.Xml.Serialization.XmlEnumAttribute("12")>  _
        Item12
    End Enum

    ''' <summary>
    ''' Five period lengths, hour at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsPeriod_type
        hour
        day
        week
        month
        year
    End Enum

    ''' <summary>
    ''' Same nine resource kinds in the same order, electric at 0 and currency at 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum retrieve_resultsResource_type
        electric
        demand
        natural_gas
        lpg
        fuel_oil
        cold_water
        hot_water
        carbon
        currency
    End Enum

    ''' <summary>
    ''' Same eight compass points, north at 0 and south at 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum solar_electricArray_azimuth
        north
        north_east
        east
        south_east
        south
        south_west
        west
        north_west
    End Enum

    ''' <summary>
    ''' OK at 0 and FAIL at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum submit_address_resultResult
        OK
        FAIL
    End Enum

    ''' <summary>
    ''' submit_hpxml_inputs stores the building id only on OK; later calls given building_id 0 then
    ''' use it, so after a FAIL they fall back to the id of an earlier OK, or 0 if there was none.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum submit_hpxml_inputs_resultResult
        OK
        FAIL
    End Enum

    ''' <summary>
    ''' Same nine floor codes and numbers as building_inputsZoneZone_floorFloor_assembly_code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_floorFloor_assembly_code
        efwf00ca
        efwf11ca
        efwf13ca
        efwf15ca
        efwf19ca
        efwf21ca
        efwf25ca
        efwf30ca
        efwf38ca
    End Enum

    ''' <summary>
    ''' floor1 at 0, floor2 at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_floorFloor_name
        floor1
        floor2
    End Enum

    ''' <summary>
    ''' Same five foundation types, slab_on_grade at 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_floorFoundation_type
        uncond_basement
        cond_basement
        vented_crawl
        unvented_crawl
        slab_on_grade
    End Enum

    ''' <summary>
    ''' Same thirteen ceiling codes, ecwf60 at 12.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofCeiling_assembly_code
        ecwf00
        ecwf03
        ecwf06
        ecwf09
        ecwf11
        ecwf19
        ecwf21
        ecwf25
        ecwf30
        ecwf38
        ecwf44
        ecwf49
        ecwf60
    End Enum

    ''' <summary>
    ''' Same seventy-five roof codes in the same order, so rfwf19co is 65 here as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_assembly_code
        rfwf00co
        rfwf11co
        rfwf13co
        rfwf15co
        rfwf00wo
        rfwf11wo
        rfwf13wo
        rfwf15wo
        rfwf19wo
        rfwf21wo
        rfwf27wo
        rfwf00rc
        rfwf11rc
        rfwf13rc
        rfwf15rc
        rfwf19rc
        rfwf21rc
        rfwf27rc
        rfwf00lc
        rfwf11lc
        rfwf13lc
        rfwf15lc
        rfwf19lc
        rfwf21lc
        rfwf27lc
        rfwf00tg
        rfwf11tg
        rfwf13tg
        rfwf15tg
        rfwf19tg
        rfwf21tg
        rfwf27tg
        rfrb00co
        rfrb00wo
        rfrb00rc
        rfrb00lc
        rfrb00tg
        rfps00co
        rfps11co
        rfps13co
        rfps15co
        rfps00wo
        rfps11wo
        rfps13wo
        rfps15wo
        rfps19wo
        rfps21wo
        rfps00rc
        rfps11rc
        rfps13rc
        rfps15rc
        rfps19rc
        rfps21rc
        rfps00lc
        rfps11lc
        rfps13lc
        rfps15lc
        rfps19lc
        rfps21lc
        rfps00tg
        rfps11tg
        rfps13tg
        rfps15tg
        rfps19tg
        rfps21tg
        rfwf19co
        rfwf21co
        rfwf27co
        rfwf30co
        rfwf30wo
        rfwf30rc
        rfwf30lc
        rfwf30tg
        rfps19co
        rfps21co
    End Enum

    ''' <summary>
    ''' Same six colors, white at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_color
        white
        light
        medium
        medium_dark
        dark
        cool_color
    End Enum

    ''' <summary>
    ''' roof1 at 0, roof2 at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_name
        roof1
        roof2
    End Enum

    ''' <summary>
    ''' Same three roof types, vented_attic at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_roofRoof_type
        vented_attic
        cond_attic
        cath_ceiling
    End Enum

    ''' <summary>
    ''' Same eighteen codes as the window enums, thmabw at 17.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_skylightSkylight_code
        dcaa
        dcab
        dcaw
        dpeaab
        dpeaaw
        dpeaw
        dseaa
        dseaaw
        dseab
        dseaw
        dtaa
        dtab
        dtaw
        scna
        scnw
        stna
        stnw
        thmabw
    End Enum

    ''' <summary>
    ''' code at 0, custom at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_skylightSkylight_method
        code
        custom
    End Enum

    ''' <summary>
    ''' Same four sides, front at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_wallSide
        front
        back
        right
        left
    End Enum

    ''' <summary>
    ''' Same one hundred eighteen wall codes, ewsb00st at 117.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_wallWall_assembly_code
        ewwf00wo
        ewwf03wo
        ewwf07wo
        ewwf11wo
        ewwf13wo
        ewwf15wo
        ewwf19wo
        ewwf21wo
        ewwf00st
        ewwf03st
        ewwf07st
        ewwf11st
        ewwf13st
        ewwf15st
        ewwf19st
        ewwf21st
        ewwf00vi
        ewwf03vi
        ewwf07vi
        ewwf11vi
        ewwf13vi
        ewwf15vi
        ewwf19vi
        ewwf21vi
        ewwf00al
        ewwf03al
        ewwf07al
        ewwf11al
        ewwf13al
        ewwf15al
        ewwf19al
        ewwf21al
        ewwf00br
        ewwf03br
        ewwf07br
        ewwf11br
        ewwf13br
        ewwf15br
        ewwf19br
        ewwf21br
        ewps00wo
        ewps03wo
        ewps07wo
        ewps11wo
        ewps13wo
        ewps15wo
        ewps19wo
        ewps21wo
        ewps00st
        ewps03st
        ewps07st
        ewps11st
        ewps13st
        ewps15st
        ewps19st
        ewps21st
        ewps00vi
        ewps03vi
        ewps07vi
        ewps11vi
        ewps13vi
        ewps15vi
        ewps19vi
        ewps21vi
        ewps00al
        ewps03al
        ewps07al
        ewps11al
        ewps13al
        ewps15al
        ewps19al
        ewps21al
        ewps00br
        ewps03br
        ewps07br
        ewps11br
        ewps13br
        ewps15br
        ewps19br
        ewps21br
        ewov19wo
        ewov21wo
        ewov27wo
        ewov33wo
        ewov38wo
        ewov19st
        ewov21st
        ewov27st
        ewov33st
        ewov38st
        ewov19vi
        ewov21vi
        ewov27vi
        ewov33vi
        ewov38vi
        ewov19al
        ewov21al
        ewov27al
        ewov33al
        ewov38al
        ewov19br
        ewov21br
        ewov27br
        ewov33br
        ewov38br
        ewbr00nn
        ewbr05nn
        ewbr10nn
        ewcb00st
        ewcb03st
        ewcb06st
        ewcb00br
        ewcb03br
        ewcb06br
        ewcb00nn
        ewcb03nn
        ewcb06nn
        ewsb00st
    End Enum

    ''' <summary>
    ''' Same eighteen window codes, dcaa at 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_windowWindow_code
        dcaa
        dcab
        dcaw
        dpeaab
        dpeaaw
        dpeaw
        dseaa
        dseaaw
        dseab
        dseaw
        dtaa
        dtab
        dtaw
        scna
        scnw
        stna
        stnw
        thmabw
    End Enum

    ''' <summary>
    ''' code at 0, custom at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Public Enum zone_windowWindow_method
        code
        custom
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class zone
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' A nullable value with a Specified flag has three XML outcomes: flag False omits the
        ''' element, flag True with Nothing writes it as nil because of IsNullable, and flag True
        ''' with a value writes the value.
        ''' </summary>
        Private wall_construction_sameField As System.Nullable(Of Boolean)
        ''' <summary>
        ''' Assigning wall_construction_same leaves this flag as it was; a caller must set both for
        ''' the value to be written.
        ''' </summary>
        Private wall_construction_sameFieldSpecified As Boolean
        Private window_construction_sameField As System.Nullable(Of Boolean)
        Private window_construction_sameFieldSpecified As Boolean
        ''' <summary>
        ''' Nothing writes no zone_roof elements and an empty array writes none either; reading
        ''' replaces the array rather than adding to it.
        ''' </summary>
        Private zone_roofField() As zone_roof
        Private zone_floorField() As zone_floor
        Private zone_wallField() As zone_wall
        ''' <summary>
        ''' IsNullable lets a value of Nothing be written as an empty nil element when the flag is
        ''' set, instead of being left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property wall_construction_same() As System.Nullable(Of Boolean)
            Get
                Return Me.wall_construction_sameField
            End Get
            Set
                Me.wall_construction_sameField = value
                ' Raised on every set, even when the new value equals the old one.
                Me.RaisePropertyChanged("wall_construction_same")
            End Set
        End Property
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML; XmlSerializer checks it by its Specified suffix
        ''' before writing window_construction_same's partner wall_construction_same.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property wall_construction_sameSpecified() As Boolean
            Get
                Return Me.wall_construction_sameFieldSpecified
            End Get
            Set
                Me.wall_construction_sameFieldSpecified = value
                ' Changing the flag raises its own event, separate from the value's.
                Me.RaisePropertyChanged("wall_construction_sameSpecified")
            End Set
        End Property
        ''' <summary>
        ''' Same three outcomes as wall_construction_same: omitted, nil, or the value, decided by
        ''' its flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property window_construction_same() As System.Nullable(Of Boolean)
            Get
                Return Me.window_construction_sameField
            End Get
            Set
                Me.window_construction_sameField = value
                Me.RaisePropertyChanged("window_construction_same")
            End Set
        End Property
        ''' <summary>
        ''' Checked by XmlSerializer before window_construction_same is written; setting the value
        ''' does not set it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property window_construction_sameSpecified() As Boolean
            Get
                Return Me.window_construction_sameFieldSpecified
            End Get
            Set
                Me.window_construction_sameFieldSpecified = value
                Me.RaisePropertyChanged("window_construction_sameSpecified")
            End Set
        End Property
        ''' <summary>
        ''' On an array, XmlElement writes each item as a zone_roof sibling directly inside zone,
        ''' with no wrapping element around the list.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_roof")>  _
        Public Property zone_roof() As zone_roof()
            Get
                Return Me.zone_roofField
            End Get
            Set
                Me.zone_roofField = value
                Me.RaisePropertyChanged("zone_roof")
            End Set
        End Property
        ''' <summary>
        ''' Items are written as repeated zone_floor elements in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_floor")>  _
        Public Property zone_floor() As zone_floor()
            Get
                Return Me.zone_floorField
            End Get
            Set
                Me.zone_floorField = value
                Me.RaisePropertyChanged("zone_floor")
            End Set
        End Property
        ''' <summary>
        ''' Items are written as repeated zone_wall elements in array order; replacing one item
        ''' inside the array raises no event, only assigning a new array does.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("zone_wall")>  _
        Public Property zone_wall() As zone_wall()
            Get
                Return Me.zone_wallField
            End Get
            Set
                Me.zone_wallField = value
                Me.RaisePropertyChanged("zone_wall")
            End Set
        End Property
        ''' <summary>
        ''' Not serialized through XmlSerializer, which ignores events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Protected so code in derived classes can raise the event for its own properties by name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://hesapi.labworks.org/st_api/serve")>  _
    Partial Public Class hvac
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' A plain enum with no Specified partner, so XmlSerializer writes it in every hvac
        ''' element, as hvac1 when never assigned.
        ''' </summary>
        Private hvac_nameField As hvacHvac_name
        ''' <summary>
        ''' No range check happens here; any Single, including values above 1, is stored and
        ''' written.
        ''' </summary>
        Private hvac_fractionField As System.Nullable(Of Single)
        ''' <summary>
        ''' Must be True for hvac_fraction to be written; with it True and the value Nothing the
        ''' element is written as nil.
        ''' </summary>
        Private hvac_fractionFieldSpecified As Boolean
        ''' <summary>
        ''' Written only when not Nothing, since this XmlElement has no IsNullable.
        ''' </summary>
        Private heatingField As heating
        Private coolingField As cooling
        ''' <summary>
        ''' Each item becomes a hvac_distribution element directly inside hvac; Nothing writes none.
        ''' </summary>
        Private hvac_distributionField() As hvac_distribution
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property hvac_name() As hvacHvac_name
            Get
                Return Me.hvac_nameField
            End Get
            Set
                Me.hvac_nameField = value
                ' Raised on every set, as in zone.
                Me.RaisePropertyChanged("hvac_name")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property hvac_fraction() As System.Nullable(Of Single)
            Get
                Return Me.hvac_fractionField
            End Get
            Set
                Me.hvac_fractionField = value
                Me.RaisePropertyChanged("hvac_fraction")
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property hvac_fractionSpecified() As Boolean
            Get
                Return Me.hvac_fractionFieldSpecified
            End Get
            Set
                Me.hvac_fractionFieldSpecified = value
                Me.RaisePropertyChanged("hvac_fractionSpecified")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property heating() As heating
            Get
                Return Me.heatingField
            End Get
            Set
                Me.heatingField = value
                Me.RaisePropertyChanged("heating")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property cooling() As cooling
            Get
                Return Me.coolingField
            End Get
            Set
                Me.coolingField = value
                Me.RaisePropertyChanged("cooling")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute("hvac_distribution")>  _
        Public Property hvac_distribution() As hvac_distribution()
            Get
                Return Me.hvac_distributionField
            End Get
            Set
                Me.hvac_distributionField = value
                Me.RaisePropertyChanged("hvac_distribution")
            End Set
        End Property
        ''' <summary>
        ''' Consumers such as bound controls subscribe here to see each property set.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Each delegate takes the sending object and the completion arguments of the operation named
    ''' at its start.
    ''' </summary>
    Public Delegate Sub archive_buildings_by_idCompletedEventHandler(ByVal sender As Object, ByVal e As archive_buildings_by_idCompletedEventArgs)
    Public Delegate Sub building_ca_idCompletedEventHandler(ByVal sender As Object, ByVal e As building_ca_idCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for calculate_base_building; HES_API's method of that name makes the
    ''' blocking call instead.
    ''' </summary>
    Public Delegate Sub calculate_base_buildingCompletedEventHandler(ByVal sender As Object, ByVal e As calculate_base_buildingCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for calculate_package_building.
    ''' </summary>
    Public Delegate Sub calculate_package_buildingCompletedEventHandler(ByVal sender As Object, ByVal e As calculate_package_buildingCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for commit_results, whose blocking reply HES_API reads for base_score.
    ''' </summary>
    Public Delegate Sub commit_resultsCompletedEventHandler(ByVal sender As Object, ByVal e As commit_resultsCompletedEventArgs)
    Public Delegate Sub delete_buildings_by_idCompletedEventHandler(ByVal sender As Object, ByVal e As delete_buildings_by_idCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for destroy_session_token, the operation Dispose calls to end the
    ''' session.
    ''' </summary>
    Public Delegate Sub destroy_session_tokenCompletedEventHandler(ByVal sender As Object, ByVal e As destroy_session_tokenCompletedEventArgs)
    Public Delegate Sub export_label_resultsCompletedEventHandler(ByVal sender As Object, ByVal e As export_label_resultsCompletedEventArgs)
    Public Delegate Sub export_partner_label_resultsCompletedEventHandler(ByVal sender As Object, ByVal e As export_partner_label_resultsCompletedEventArgs)
    Public Delegate Sub generate_custom_labelCompletedEventHandler(ByVal sender As Object, ByVal e As generate_custom_labelCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for generate_label.
    ''' </summary>
    Public Delegate Sub generate_labelCompletedEventHandler(ByVal sender As Object, ByVal e As generate_labelCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for get_session_token, the operation the HES_API constructor calls to
    ''' open a session.
    ''' </summary>
    Public Delegate Sub get_session_tokenCompletedEventHandler(ByVal sender As Object, ByVal e As get_session_tokenCompletedEventArgs)
    Public Delegate Sub get_user_infoCompletedEventHandler(ByVal sender As Object, ByVal e As get_user_infoCompletedEventArgs)
    Public Delegate Sub retrieve_buildings_by_idCompletedEventHandler(ByVal sender As Object, ByVal e As retrieve_buildings_by_idCompletedEventArgs)
    Public Delegate Sub retrieve_buildings_by_partnerCompletedEventHandler(ByVal sender As Object, ByVal e As retrieve_buildings_by_partnerCompletedEventArgs)
    Public Delegate Sub retrieve_extended_resultsCompletedEventHandler(ByVal sender As Object, ByVal e As retrieve_extended_resultsCompletedEventArgs)
    Public Delegate Sub retrieve_inputsCompletedEventHandler(ByVal sender As Object, ByVal e As retrieve_inputsCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for retrieve_label_results, which retrieve_results calls.
    ''' </summary>
    Public Delegate Sub retrieve_label_resultsCompletedEventHandler(ByVal sender As Object, ByVal e As retrieve_label_resultsCompletedEventArgs)
    Public Delegate Sub retrieve_recommendationsCompletedEventHandler(ByVal sender As Object, ByVal e As retrieve_recommendationsCompletedEventArgs)
    Public Delegate Sub retrieve_resultsCompletedEventHandler(ByVal sender As Object, ByVal e As retrieve_resultsCompletedEventArgs)
    Public Delegate Sub submit_addressCompletedEventHandler(ByVal sender As Object, ByVal e As submit_addressCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for submit_hpxml_inputs.
    ''' </summary>
    Public Delegate Sub submit_hpxml_inputsCompletedEventHandler(ByVal sender As Object, ByVal e As submit_hpxml_inputsCompletedEventArgs)
    Public Delegate Sub submit_inputsCompletedEventHandler(ByVal sender As Object, ByVal e As submit_inputsCompletedEventArgs)
    Public Delegate Sub user_existsCompletedEventHandler(ByVal sender As Object, ByVal e As user_existsCompletedEventArgs)
    ''' <summary>
    ''' Completion handler for validate_inputs.
    ''' </summary>
    Public Delegate Sub validate_inputsCompletedEventHandler(ByVal sender As Object, ByVal e As validate_inputsCompletedEventArgs)

End Namespace
