Imports System.IO
Imports System.Xml.Serialization
Imports Xunit

Public Class HPXMLTests

    <Fact>
    Public Sub WallWithInsulationSerializesInTheV4NamespaceAndReadsBack()
        Dim doc As New HPXML.HPXML
        ' BuildingDetails and its Enclosure are created up front because the wall is hung from
        ' Enclosure below and the read-back walks the same path.
        Dim bldg As New HPXML.Building With {.BuildingDetails = New HPXML.BuildingDetailsType With {.Enclosure = New HPXML.Enclosure}}
        bldg.BuildingID = New HPXML.SystemIdentifiersInfoType With {.id = "Building-1"}
        ' The read-back takes Building(0), so this building has to be the first entry AddToArray
        ' leaves in doc.Building.
        HPXML.HPXML.AddToArray(doc.Building, bldg)
        Dim enc = bldg.BuildingDetails.Enclosure
        enc.Walls = New HPXML.EnclosureWalls()
        ' The wall sets one value of each kind checked on the way back: an id attribute, an enum,
        ' a number, a choice element held in Item and an extension element.
        Dim wall As New HPXML.EnclosureWallsWall With {
            .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "Wall-1"},
            .ExteriorAdjacentTo = New HPXML.AdjacentTo With {.Value = HPXML.AdjacentTo_simple.outside},
            .Area = New HPXML.SurfaceArea With {.Value = 321.5},
            .WallType = New HPXML.WallType With {.Item = New HPXML.WallTypeWoodStud},
            .extension = HPXML.HPXML.GenerateExtensionNameElement("North wall")}
        wall.Insulation = New HPXML.InsulationInfo With {
            .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "Wall-1-Insulation"},
            .AssemblyEffectiveRValue = New HPXML.RValueGreaterThanZero With {.Value = 19.5}}
        HPXML.HPXML.AddToArray(enc.Walls.Wall, wall)

        Dim ser As New XmlSerializer(GetType(HPXML.HPXML))
        Dim sw As New StringWriter
        ser.Serialize(sw, doc)
        Dim text = sw.ToString
        Dim root = XDocument.Parse(text).Root
        Assert.Equal("http://hpxmlonline.com/2023/09", root.Name.NamespaceName)
        Assert.Equal("HPXML", root.Name.LocalName)

        ' Deserialize returns Object, so assigning it to HPXML.HPXML relies on VB's implicit
        ' narrowing conversion.
        Dim back As HPXML.HPXML = ser.Deserialize(New StringReader(text))
        ' Single throws unless exactly one wall came back.
        Dim w = back.Building(0).BuildingDetails.Enclosure.Walls.Wall.Single
        Assert.Equal("Wall-1", w.SystemIdentifier.id)
        Assert.Equal(HPXML.AdjacentTo_simple.outside, w.ExteriorAdjacentTo.Value)
        Assert.Equal(321.5, w.Area.Value)
        Assert.IsType(Of HPXML.WallTypeWoodStud)(w.WallType.Item)
        Assert.Equal(19.5, w.Insulation.AssemblyEffectiveRValue.Value)
        Assert.Equal("North wall", w.extension.Any(0).InnerText)
        ' Serializing the read-back document again must give the same text, so nothing was
        ' dropped, reordered or reformatted on the way in.
        Dim sw2 As New StringWriter
        ser.Serialize(sw2, back)
        Assert.Equal(text, sw2.ToString)
    End Sub

End Class
