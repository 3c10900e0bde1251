' Checks the energy library's record validator and its file round trip. The validator test builds
' an electric utility with no CO2 and a high second rate, and expects one message for each. The
' messages can be filtered by property, and they are gone once both values change. The cache test
' saves two classes of records, encrypted as .lib or plain as .xml. It then loads the file into a
' new library and reads records by ID, by a filter and sort expression, and by class name.
Imports System.IO
Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibraryEntities
Imports Xunit

Public Class EnergyLibraryTests

    <Fact>
    Public Sub ValidatingALibraryRecordNamesTheBadPropertiesFromItsCheckData()
        Dim u As New Utility With {.Type = Utility.UTILITY_ELECTRIC, .Rate1 = 0.15F, .Rate2 = 2.0F}
        Dim msgs = New DataAttributes.Validator().Validate(u)
        ' The messages come in this order, the CO2 one first, and each names the property or sum
        ' its check covers.
        Assert.Equal({"CO2", "Rate2 + Fuel Surcharge + Purchased Energy"}, msgs.Select(Function(m) m.PropertyName).ToArray)
        Assert.Same(u, msgs(0).ParentObject)

        ' With a property name, only the messages about that property.
        Assert.Equal("CO2", New DataAttributes.Validator().Validate(u, "CO2").Single.PropertyName)
        u.CO2 = 1.5F
        u.Rate2 = 0.2F
        Assert.Empty(New DataAttributes.Validator().Validate(u))
    End Sub

    <Theory>
    <InlineData(".lib")>
    <InlineData(".xml")>
    Public Sub ASavedCacheLoadsBackAndIsFilteredAndSorted(ext As String)
        Dim cache As New SerializableObjectDictionary(Of String)
        cache("City") = New List(Of City) From {
            New City With {.ID = 1, .Name = "Anchorage", .Active = True, .WeatherID = 7, .Oil1Price = 4.25F},
            New City With {.ID = 2, .Name = "Bethel", .Active = False},
            New City With {.ID = 3, .Name = "Cordova", .Active = True, .FuelRefer = True, .FuelCityID = 1}}
        cache("Weather") = New List(Of Weather) From {New Weather With {.ID = 7, .Name = "Anchorage Intl", .DegreeDays = 10470},
            New Weather With {.ID = 8, .Name = "Test station", .IsTestObject = True}}
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "2026-06-30" & ext)
        ' Both extensions are written as XML, but only the .lib file is encrypted, so only the
        ' .xml one is parsed directly below.
        Dim opts = If(ext = ".lib", LibraryEnumerations.FileFormatOptions.Encrypt, LibraryEnumerations.FileFormatOptions.None)
        Call New EnergyLibrary() With {.Cache = cache}.Save(file, LibraryEnumerations.FileSaveFormat.XmlFormat, opts)
        If ext = ".xml" Then Assert.Equal("dictionary", XDocument.Load(file).Root.Name.LocalName)

        Dim elib = New EnergyLibrary(file)
        Dim anchorage = elib.GetEnergyLibraryObject(Of City)(1)
        Assert.Equal(4.25F, anchorage.Oil1Price)
        Assert.Equal(10470.0F, elib.GetEnergyLibraryObject(Of Weather)(anchorage.WeatherID).DegreeDays)
        ' Bethel is inactive and drops out; the rest sort by name descending, so Cordova comes
        ' before Anchorage.
        Dim active As List(Of City) = elib.GetEnergyLibraryObjects("City", "Active = true", "Name desc")
        Assert.Equal({"Cordova", "Anchorage"}, active.Select(Function(c) c.Name).ToArray)
        ' Listing by class name includes test records, as GetEnergyLibraryObjects asks.
        Assert.Equal(2, CType(elib.GetEnergyLibraryObjects("Weather"), List(Of Weather)).Count)
        Directory.Delete(dir, True)
    End Sub

End Class
