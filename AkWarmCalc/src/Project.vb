Imports AkWarmEnergyLibrary

''' <summary>
''' The residential project: one home with the information on who made and changed the file. It is
''' saved as ProjectComm saves a building (XML, gzip, XOR) under the .hm2 extension; OpenFromFile
''' also reads the legacy binary home files through OldFileDefs.
''' </summary>
<Serializable()> Public Class Project
    Inherits SmartObject

    Public Enum hpxmlUseCase
        Standard
        HouseRater
    End Enum

    Private _Debug As String = ""
    Private _ModifiedVersionInfo As VersionInfo = New VersionInfo
    Private _OriginalVersionInfo As VersionInfo = New VersionInfo
    Private _FileName As String = ""
    Private _IsOfficial As Boolean = False
    ''' <summary>
    ''' Stays -99 until an official save, which replaces it with the PasswordId of the matched
    ''' password.
    ''' </summary>
    Private _OfficialRaterID As Integer = -99
    Private _FileCreationDate As Date = Now()
    Private _LastSaveDate As Date = Now()
    ''' <summary>
    ''' Holds this placeholder date until the first official save, because only official saves
    ''' update it.
    ''' </summary>
    Private _LastSaveOfficialDate As Date = #1/1/1970#
    ''' <summary>
    ''' Set on every save to whether the inputs still matched the last calculation. OpenFromFile
    ''' reads it back to decide whether the saved results count as current.
    ''' </summary>
    Private _LastSavePressedCalc As Boolean = False
    ''' <summary>
    ''' Created here, so the parameterless constructor used when reading a file already has a Home
    ''' for the serializer to fill.
    ''' </summary>
    Private _Hm As New Home
    Private _HomeEnergyScoreResult As New HomeEnergyScoreResult

    ''' <summary>
    ''' XmlSerializer in DeserializeFromFile needs this parameterless constructor. It adds no
    ''' default heaters, so the lists hold only what the file contains.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' A new home gets its default space and water heaters. New() leaves the lists empty, as
    ''' reading a saved project fills them.
    ''' </summary>
    Public Sub New(ByVal AddDefaults As Boolean)
        If AddDefaults Then
            Hm.HmInputs.SpaceHeaters.CreateDefaultHeaters()
            Hm.HmInputs.DHWheaters.CreateDefaultDHWHeaters()
        End If
    End Sub

#Region " --- public properties and methods ---"

    Public Property Debug() As String
        Get
            Return _Debug
        End Get
        Set(ByVal value As String)
            _Debug = value
        End Set
    End Property

    Public Property ModifiedVersionInfo() As VersionInfo
        Get
            Return _ModifiedVersionInfo
        End Get
        Set(ByVal value As VersionInfo)
            _ModifiedVersionInfo = value
        End Set
    End Property

    Public Property OriginalVersionInfo() As VersionInfo
        Get
            Return _OriginalVersionInfo
        End Get
        Set(ByVal value As VersionInfo)
            _OriginalVersionInfo = value
        End Set
    End Property

    Public Property Hm() As Home
        Get
            Return _Hm
        End Get
        Set(ByVal value As Home)
            _Hm = value
        End Set
    End Property

    Public Property HomeEnergyScoreResult() As HomeEnergyScoreResult
        Get
            Return _HomeEnergyScoreResult
        End Get
        Set(ByVal value As HomeEnergyScoreResult)
            _HomeEnergyScoreResult = value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal value As String)
            _FileName = value
        End Set
    End Property

    Public Property IsOfficial() As Boolean
        Get
            Return _IsOfficial
        End Get
        Set(ByVal value As Boolean)
            _IsOfficial = value
        End Set
    End Property

    Public Property OfficialRaterID() As Integer
        Get
            Return _OfficialRaterID
        End Get
        Set(ByVal value As Integer)
            _OfficialRaterID = value
        End Set
    End Property

    Public Property FileCreationDate() As Date
        Get
            Return _FileCreationDate
        End Get
        Set(ByVal value As Date)
            _FileCreationDate = value
        End Set
    End Property

    Public Property LastSaveDate() As Date
        Get
            Return _LastSaveDate
        End Get
        Set(ByVal value As Date)
            _LastSaveDate = value
        End Set
    End Property

    Public Property LastSaveOfficialDate() As Date
        Get
            Return _LastSaveOfficialDate
        End Get
        Set(ByVal value As Date)
            _LastSaveOfficialDate = value
        End Set
    End Property

    Public Property LastSavePressedCalc() As Boolean
        Get
            Return _LastSavePressedCalc
        End Get
        Set(ByVal value As Boolean)
            _LastSavePressedCalc = value
        End Set
    End Property

    ''' <summary>
    ''' Opens a home file: .hm2 in the current format, .hom in the current format or else the legacy
    ''' binary one.
    ''' </summary>
    Public Shared Function OpenFromFile(ByVal fname As String) As Project
        ' Takes the text after the last dot, so "Smith.Home.HM2" gives "hm2". A path whose only
        ' dot is in a folder name, such as "c:\my.files\home", gives "files\home" and is rejected
        ' below.
        Dim ext As String = Split(fname, ".").Last.ToLower
        Dim p As Project
        Select Case ext
            Case "hm2"
                p = DeserializeFromFile(fname)
            Case "hom"
                ' A .hom file is tried in the current format first. Any exception from that path
                ' sends it to the legacy reader, so for a damaged current-format .hom file the
                ' legacy reader's error is the one that surfaces.
                Try
                    p = DeserializeFromFile(fname)
                Catch ex As Exception
                    p = OldFileDefs.ReadOldAkWarmFile(fname)
                End Try
            Case Else
                Throw New ArgumentException(fname & " is not an AkWarm file.")
        End Select

        ' The actual path replaces whatever file name was stored inside the file, so a later
        ' SaveToFile() writes back to where the file was opened from.
        p.FileName = fname
        ' Upgrades inputs from the version recorded at the last save. This runs before the
        ' snapshots below, so changes made by the upgrade are not reported by IsDirty or
        ' IsCalcDirty.
        p.Hm.HmInputs.UpgradeVersion(p.ModifiedVersionInfo)
        'indicate that the associated results were saved
        If p.LastSavePressedCalc Then p.UpdateLastCalcXML(False)
        ' Sets the baseline for IsDirty, so a freshly opened project reads as unchanged.
        p.UpdateLastSavedXML()
        Return p
    End Function

    Private Shared Function DeserializeFromFile(ByVal fname As String) As Project
        ' Both streams start as Nothing, so the Finally block closes only the ones that were
        ' actually opened.
        Dim fs As IO.FileStream = Nothing
        Dim ms As IO.MemoryStream = Nothing
        Try
            Dim xs As New Xml.Serialization.XmlSerializer(GetType(Project))
            fs = New IO.FileStream(fname, IO.FileMode.Open, IO.FileAccess.Read)
            Dim s As IO.Stream = fs
            ' The layers come off in the reverse order of ToByteArray: the same XorEncryptStream
            ' step that ToByteArray applies last is applied first here, then the gzip layer is
            ' removed before deserializing.
            ms = CompressionHelper.XorEncryptStream(s)
            s = ms
            ms = CompressionHelper.GZipDecompressLibrary(s)
            s = ms
            Return CType(xs.Deserialize(s), Project)
        Finally
            If fs IsNot Nothing Then fs.Close()
            If ms IsNot Nothing Then ms.Close()
        End Try
    End Function

    Public Sub UpdateLastSavedXML()
        ' Records the project's string form at save or open time; IsDirty compares against this
        ' snapshot.
        mLastSavedProjectXML = Me.ToString
    End Sub

    ''' <summary>
    ''' Takes the current inputs as the ones last calculated; with ClearCalc the project instead
    ''' reads as not calculated.
    ''' </summary>
    Public Sub UpdateLastCalcXML(ByVal ClearCalc As Boolean)
        mLastCalcXML = If(ClearCalc, "", CalcXML())
    End Sub

    Private Function CalcXML() As String 'without Images and with the current Version
        ' Image links are detached while the string is built and restored afterwards, so adding or
        ' removing images does not make the calculation look out of date.
        Dim img As ImageLinkList = Me.Hm.HmInputs.ImageLinks
        Me.Hm.HmInputs.ImageLinks = Nothing
        ' A fresh VersionInfo stands for the running version. A project last calculated under
        ' another version therefore reads as calc-dirty until it is calculated again.
        Dim vi As New VersionInfo
        Dim s As String = Me.Hm.HmInputs.ToString & vi.ToString
        Me.Hm.HmInputs.ImageLinks = img
        Return s
    End Function
    ''' <summary>
    ''' Both snapshots start empty and are filled by OpenFromFile, SaveToFile and UpdateLastCalcXML.
    ''' </summary>
    Private mLastSavedProjectXML As String = ""
    Private mLastCalcXML As String = ""
    ''' <summary>
    ''' Any difference from the snapshot taken at the last open or save counts as an unsaved change,
    ''' including changes to dates or the file name if they are part of the string form.
    ''' </summary>
    Public Function IsDirty() As Boolean
        Return Me.ToString <> Me.mLastSavedProjectXML
    End Function
    ''' <summary>
    ''' True when the inputs, ignoring images, differ from those last marked as calculated by
    ''' UpdateLastCalcXML.
    ''' </summary>
    Public Function IsCalcDirty() As Boolean
        Return CalcXML() <> Me.mLastCalcXML
    End Function

    ''' <summary>
    ''' Both plain overloads save as unofficial. Saving an official project through them clears
    ''' IsOfficial and sets ChangedToUnofficial.
    ''' </summary>
    Public Function SaveToFile(ByVal fname As String) As Boolean
        Me.FileName = fname
        Return SaveToFile(False)
    End Function
    Public Function SaveToFile() As Boolean
        Return SaveToFile(False)
    End Function
    Public Function SaveToFile(ByVal AttemptOfficial As Boolean, Optional ByVal pwd As String = "") As Boolean
        ' Forces the .hm2 extension: "home.hom" becomes "home.hm2" and "home" becomes "home.hm2",
        ' so a legacy file is never overwritten in place.
        If IO.Path.GetExtension(Me.FileName).ToLower <> ".hm2" Then
            Me.FileName = IO.Path.ChangeExtension(Me.FileName, ".hm2")
        End If

        ' Taken before any field changes, so it describes the inputs exactly as they are written
        ' to the file.
        Me.LastSavePressedCalc = Not Me.IsCalcDirty

        If AttemptOfficial Then
            ' The password match ignores surrounding spaces and letter case.
            Dim pw As AkWarmEnergyLibraryEntities.Password = EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.Password) _
                .Find(Function(r) r.PasswordText.Trim.ToUpper = pwd.Trim.ToUpper)
            ' Returns False before the file is written, but FileName and LastSavePressedCalc have
            ' already been updated by this point.
            If pw Is Nothing OrElse Not pw.OfficialRating Then Return False
            OfficialRaterID = pw.PasswordId
            IsOfficial = True
            _ChangedToUnofficial = False
        Else
            ' True only when the project was official before this save, letting the caller report
            ' the change in status.
            _ChangedToUnofficial = IsOfficial
            IsOfficial = False
        End If
        ' Stamps the current version into the file; OpenFromFile later passes this to
        ' UpgradeVersion.
        ModifiedVersionInfo.SetToCurrent()

        LastSaveDate = Now()
        ' The official date moves only on official saves, so it can lag LastSaveDate.
        If IsOfficial Then LastSaveOfficialDate = Now()

        ' Any exception from writing propagates before the snapshot below is taken, so a failed
        ' write leaves IsDirty true.
        IO.File.WriteAllBytes(Me.FileName, Me.ToByteArray)
        UpdateLastSavedXML()
        Return True
    End Function

    Private _ChangedToUnofficial As Boolean = False
    ''' <summary>
    ''' False until a save turns an official project unofficial; it is reset only by a successful
    ''' official save.
    ''' </summary>
    Public ReadOnly Property ChangedToUnofficial() As Boolean
        Get
            Return _ChangedToUnofficial
        End Get
    End Property

    Public Function ToByteArray() As Byte()
        Dim ms As New IO.MemoryStream
        Dim sw As New IO.StreamWriter(ms)
        Try
            Dim xs As New Xml.Serialization.XmlSerializer(Me.GetType)
            xs.Serialize(sw, Me)
            ' Flushes the writer so every serialized byte reaches the stream before it is rewound
            ' and compressed.
            sw.Flush()
            ' Rewinds the stream so compression reads it from the start.
            ms.Position = 0
            ms = CompressionHelper.GZipCompressLibrary(ms)
            ' gzip first, then XOR; DeserializeFromFile removes the layers in the opposite order.
            ms = CompressionHelper.XorEncryptStream(ms)
            Return ms.ToArray
        Finally
            ' Closing the writer also closes the first memory stream it wraps; the second line
            ' closes the last stream produced by the chain.
            sw.Close()
            ms.Close()
        End Try
    End Function

#End Region

#Region " --- HPXML ---"

    ''' <summary>
    ''' The whole home as an HPXML v4 document: transaction header, site, the building summary, the
    ''' measured air leakage, every shell component through its own AddToHPXML, the heaters and the
    ''' main water heater. The house rater use case adds the measured consumption with its BPI-2400
    ''' calibration.
    ''' </summary>
    Public Function AsHPXML(Optional ByVal Transaction As HPXML.TransactionType_simple? = Nothing,
                            Optional ByVal EventType As HPXML.EventType_simple? = Nothing,
                            Optional ByVal IsMentorAssessment As Boolean = False,
                            Optional ByVal UseCase As hpxmlUseCase? = Nothing) As String
        Dim inp As HomeInputs = Hm.HmInputs
        ' The heaters read their city's weather through the shared location.
        EnergyUtil.Location = inp
        ' Runs after the shared location is set and before any input is read into the document.
        inp.Calculate()

        ' Emits schema version 4.0. Transaction and EventType fall back to create and audit when
        ' the caller passes Nothing.
        Dim doc As New HPXML.HPXML With {.schemaVersion = HPXML.schemaVersionType.Item40}
        doc.XMLTransactionHeaderInformation = New HPXML.XMLTransactionHeaderInformation With {
            .XMLType = New HPXML.XMLType With {.Value = "HPXML"},
            .XMLGeneratedBy = New HPXML.XMLGeneratedBy With {.Value = "AkWarm"},
            .CreatedDateAndTime = New HPXML.CreatedDateAndTime With {.Value = Now},
            .Transaction = New HPXML.TransactionType With {.Value = If(Transaction, HPXML.TransactionType_simple.create)}}
        doc.SoftwareInfo = New HPXML.SoftwareInfo With {
            .SoftwareProgramUsed = New HPXML.SoftwareProgramUsed With {.Value = "AkWarm"},
            .SoftwareProgramVersion = New HPXML.SoftwareProgramVersion With {.Value = ModifiedVersionInfo.AkWarmCalcVersion}}

        Dim bldg As New HPXML.Building With {.BuildingID = New HPXML.SystemIdentifiersInfoType With {.id = "Building"}}
        bldg.Site = New HPXML.BuildingSite With {
            .SiteID = New HPXML.SystemIdentifiersInfoType With {.id = "Site"},
            .Address = New HPXML.AddressInformation With {
                .Address1 = New HPXML.HPXMLString With {.Value = inp.HomeAddr},
                .CityMunicipality = New HPXML.HPXMLString With {.Value = inp.HomeCity},
                .StateCode = New HPXML.StateCode With {.Value = inp.HomeState},
                .ZipCode = New HPXML.ZipCode With {.Value = inp.HomeZip}}}
        bldg.ProjectStatus = New HPXML.ProjectStatus With {
            .EventType = New HPXML.EventType With {.Value = If(EventType, HPXML.EventType_simple.audit)},
            .Date = New HPXML.HPXMLDate With {.Value = inp.RatingDateTime.Date}}
        ' A mentor assessment is marked by an extension element named AssessmentType with the
        ' value mentor.
        If IsMentorAssessment Then bldg.ProjectStatus.extension = ExtensionElement("AssessmentType", "mentor")

        ' Negative bedroom counts are clamped to zero: -1 is written as "0", and 3 as "3".
        Dim construction As New HPXML.BuildingDetailsTypeBuildingSummaryBuildingConstruction With {
            .ResidentialFacilityType = New HPXML.ResidentialFacilityType With {.Value = FacilityType(inp.HouseType)},
            .NumberofBedrooms = New HPXML.IntegerGreaterThanOrEqualToZero With {.Value = CStr(Math.Max(0, CInt(inp.Bedrooms)))},
            .ConditionedFloorArea = New HPXML.SurfaceArea With {.Value = inp.FloorArea.Value},
            .AverageCeilingHeight = New HPXML.LengthMeasurement With {.Value = inp.CeilingHeight}}
        ' A year such as "unknown" or a blank is left out. A numeric value with surrounding
        ' spaces, such as " 1985 ", is trimmed before it is written.
        If IsNumeric(inp.YearBuilt) Then construction.YearBuilt = New HPXML.Year With {.Value = inp.YearBuilt.Trim}

        ' The components append to these containers; below-grade ones attach to a foundation,
        ' the first for the living space and a second (crawlspace) for cool-zone components.
        Dim encl As New HPXML.Enclosure With {
            .Roofs = New HPXML.EnclosureRoofs With {.Roof = {}},
            .Attics = New HPXML.EnclosureAttics With {.Attic = {}}}
        Dim belowGrade As List(Of ShellComponent) = inp.ShellComponents.FindAll(Function(c) c.CompTypeID = ShellComponent.ShellCompType.Below_grade_Wall OrElse
            c.CompTypeID = ShellComponent.ShellCompType.Below_grade_Floor_Perimeter OrElse c.CompTypeID = ShellComponent.ShellCompType.Below_grade_Floor_Center)
        If belowGrade.Count > 0 Then
            ' The main foundation is a slab unless some below-grade wall faces the living space,
            ' which makes it a conditioned basement. Only floor components at living temperature
            ' therefore give a slab.
            Dim mainType As Object = New HPXML.FoundationTypeSlabOnGrade
            If belowGrade.Exists(Function(c) c.CompTypeID = ShellComponent.ShellCompType.Below_grade_Wall AndAlso c.Temp = ShellComponent.IndoorTemp.Living_Space) Then
                mainType = New HPXML.FoundationTypeBasement With {.Conditioned = New HPXML.HPXMLBoolean With {.Value = True}}
            End If
            encl.Foundations = New HPXML.EnclosureFoundations With {.Foundation = {New HPXML.EnclosureFoundationsFoundation With {
                .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "Foundation-Main"},
                .FoundationType = New HPXML.FoundationType With {.Item = mainType}}}}
            ' Adds a crawlspace foundation when any below-grade component is at the cool
            ' temperature. The main foundation is still written even if every below-grade
            ' component is cool.
            If belowGrade.Exists(Function(c) c.Temp = ShellComponent.IndoorTemp.Cool) Then
                HPXML.HPXML.AddToArray(encl.Foundations.Foundation, New HPXML.EnclosureFoundationsFoundation With {
                    .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "Foundation-Cool"},
                    .FoundationType = New HPXML.FoundationType With {.Item = New HPXML.FoundationTypeCrawlspace}})
            End If
        End If
        ' Leakage is written only for a positive rate, measured at 50 Pa and rounded to two
        ' places; 4.567 ACH is written as 4.57.
        If inp.EnACH > 0 Then
            encl.AirInfiltration = New HPXML.EnclosureAirInfiltration With {
                .AirInfiltrationMeasurement = {New HPXML.AirInfiltrationMeasurementType With {
                    .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "AirInfiltrationMeasurement"},
                    .HousePressure = New HPXML.HousePressure With {.Value = 50},
                    .BuildingAirLeakage = New HPXML.AirInfiltrationMeasurementTypeBuildingAirLeakage With {
                        .UnitofMeasure = New HPXML.BuildingAirLeakageUnit With {.Value = HPXML.BuildingAirLeakageUnit_simple.ACH},
                        .AirLeakage = New HPXML.BuildingAirLeakage With {.Value = Math.Round(inp.EnACH, 2)}},
                    .InfiltrationVolume = New HPXML.HPXMLDoubleGreaterThanZero With {.Value = inp.EnVolumeExpression.Value}}}}
        End If
        ' Runs after the foundations and air leakage are set, because every component writes into
        ' this same Enclosure.
        For Each sc As ShellComponent In inp.ShellComponents
            sc.AddToHPXML(encl)
        Next

        ' Systems starts empty; HVAC and WaterHeating are added below only when something
        ' qualifies.
        bldg.BuildingDetails = New HPXML.BuildingDetailsType With {
            .BuildingSummary = New HPXML.BuildingDetailsTypeBuildingSummary With {.BuildingConstruction = construction},
            .Enclosure = encl, .Systems = New HPXML.Systems}

        ' The heaters in use and the main water heater.
        Dim plant As New HPXML.SystemsHVACHVACPlant
        ' Identifiers follow list position, so skipped heaters leave gaps: using only heaters one
        ' and three gives HeatingSystem-1 and HeatingSystem-3.
        For i As Integer = 0 To inp.SpaceHeaters.Count - 1
            Dim htr As Heater = inp.SpaceHeaters(i)
            Dim served As Single = htr.FractionLoadServed.GetValueOrDefault(0)
            ' Heaters with no fuel, a missing fuel, no plant efficiency or no share of the load
            ' are skipped.
            If htr.Fuel = EnergyUtil.FuelType.None OrElse htr.Fuel = EnergyUtil.FuelType.Missing OrElse htr.EfficiencyPlant <= 0 OrElse served <= 0 Then Continue For
            ' Forced-air distribution maps to a furnace and hydronic distribution to a boiler;
            ' every other distribution type is written as a space heater.
            Dim kind As HPXML.ItemChoiceType2 = HPXML.ItemChoiceType2.SpaceHeater
            Dim item As Object = New HPXML.HeatingSystemTypeSpaceHeater
            If htr.Distribution.DistribType = HtrDistribution.DistributionType.Forced_Air Then
                kind = HPXML.ItemChoiceType2.Furnace : item = New HPXML.HeatingSystemTypeFurnace
            ElseIf htr.Distribution.DistribType = HtrDistribution.DistributionType.Hydronic Then
                kind = HPXML.ItemChoiceType2.Boiler : item = New HPXML.HeatingSystemTypeBoiler
            End If
            ' Efficiency and the fraction of load served are both rounded to three places.
            HPXML.HPXML.AddToArray(plant.HeatingSystem, New HPXML.HeatingSystemInfoType With {
                .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "HeatingSystem-" & (i + 1)},
                .HeatingSystemType = New HPXML.HeatingSystemType With {.Item = item, .ItemElementName = kind},
                .HeatingSystemFuel = EnergyUtil.FuelData(htr.Fuel).FuelTypeHPXML,
                .AnnualHeatingEfficiency = {New HPXML.HeatingEfficiencyType With {
                    .Units = New HPXML.HeatingEfficiencyUnits With {.Value = HPXML.HeatingEfficiencyUnits_simple.Percent},
                    .Value = New HPXML.Efficiency With {.Value = Math.Round(htr.EfficiencyPlant, 3)}}},
                .FractionHeatLoadServed = New HPXML.Fraction With {.Value = Math.Round(served, 3)}})
        Next
        ' The HVAC section appears only when at least one heater was added.
        If plant.HeatingSystem IsNot Nothing Then bldg.BuildingDetails.Systems.HVAC = New HPXML.SystemsHVAC With {.HVACPlant = plant}
        ' Only the first water heater is exported, and only if it has a fuel.
        Dim dhw As DHWheater = If(inp.DHWheaters.Count > 0, inp.DHWheaters(0), Nothing)
        If dhw IsNot Nothing AndAlso dhw.Fuel <> EnergyUtil.FuelType.None AndAlso dhw.Fuel <> EnergyUtil.FuelType.Missing Then
            ' A stored energy factor of zero or less falls back to the output's default. Tank
            ' presence selects between a storage and an instantaneous heater.
            bldg.BuildingDetails.Systems.WaterHeating = New HPXML.SystemsWaterHeating With {
                .WaterHeatingSystem = {New HPXML.SystemsWaterHeatingWaterHeatingSystem With {
                    .SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "WaterHeatingSystem-1"},
                    .FuelType = EnergyUtil.FuelData(dhw.Fuel).FuelTypeHPXML,
                    .WaterHeaterType = New HPXML.WaterHeaterType With {.Value = If(dhw.Output.HasTank, HPXML.WaterHeaterType_simple.storagewaterheater, HPXML.WaterHeaterType_simple.instantaneouswaterheater)},
                    .EnergyFactor = New HPXML.EnergyFactor With {.Value = Math.Round(CDbl(If(dhw.EnergyFactor > 0, dhw.EnergyFactor, dhw.Output.EFDefault)), 3)}}}}
        End If
        doc.Building = {bldg}

        ' A UseCase of Nothing is treated as Standard, which writes no consumption data.
        If UseCase.GetValueOrDefault(hpxmlUseCase.Standard) = hpxmlUseCase.HouseRater Then
            ' Each fuel with readings carries them, one detail a reading, with its utility and its
            ' BPI-2400 calibration; the consumption is the home's client's.
            Dim infos As New List(Of HPXML.ConsumptionInfoType)
            Dim providers As New List(Of HPXML.UtilityFuelProvider)
            For Each cu As CommodityUsage In inp.ActualUsages
                If cu.Usages Is Nothing OrElse cu.Usages.Count = 0 Then Continue For
                Dim fd As EnergyUtil.FuelDataStruct = cu.FuelData
                ' Fuels without readings are skipped before an identifier is taken, so the numbers
                ' stay consecutive: Utility-1, Utility-2.
                Dim utilityID As String = "Utility-" & (providers.Count + 1)
                providers.Add(New HPXML.UtilityFuelProvider With {.SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = utilityID}})
                ' Calibration is matched by commodity. When no match is found, fc is Nothing and
                ' the BPI-2400 inputs are omitted for that fuel.
                Dim fc As FuelCalibrationResults = Hm.CalibrationResults.FuelCalibrationDetails.Find(Function(x) x.Commodity = cu.Commmodity)
                infos.Add(New HPXML.ConsumptionInfoType With {
                    .UtilityID = New HPXML.RemoteReference With {.idref = utilityID},
                    .ConsumptionType = New HPXML.EnergyAndWaterUseTypeDescription With {
                        .Item = New HPXML.EnergyAndWaterUseTypeDescriptionEnergy With {.FuelType = fd.FuelTypeHPXML, .UnitofMeasure = fd.UnitTypeHPXML}},
                    .ConsumptionDetail = cu.Usages.Select(Function(u) New HPXML.ConsumptionInfoTypeConsumptionDetail With {
                        .Consumption = New HPXML.HPXMLDouble With {.Value = u.UsageQuantity},
                        .EndDateTime = New HPXML.HPXMLDateTime With {.Value = u.ReadDate}}).ToArray,
                    .BPI2400Inputs = fc?.ToHPXML})
            Next
            ' Customer, Utility and Consumption are written only when some fuel has readings.
            ' Consumption refers to the building and the customer by their identifiers.
            If infos.Count > 0 Then
                doc.Customer = {New HPXML.Customer With {.CustomerDetails = New HPXML.CustomerCustomerDetails With {
                    .Person = New HPXML.IndividualInfo With {.SystemIdentifier = New HPXML.SystemIdentifiersInfoType With {.id = "Customer"},
                        .Name = New HPXML.IndividualInfoName With {.FirstName = New HPXML.HPXMLString With {.Value = inp.ClientFirst}, .LastName = New HPXML.HPXMLString With {.Value = inp.ClientLast}}}}}}
                doc.Utility = {New HPXML.Utility With {.UtilitiesorFuelProviders = New HPXML.UtilityUtilitiesorFuelProviders With {.UtilityFuelProvider = providers.ToArray}}}
                doc.Consumption = {New HPXML.Consumption With {
                    .BuildingID = New HPXML.RemoteReference With {.idref = bldg.BuildingID.id},
                    .CustomerID = New HPXML.RemoteReference With {.idref = "Customer"},
                    .ConsumptionDetails = New HPXML.ConsumptionConsumptionDetails With {.ConsumptionInfo = infos.ToArray}}}
            End If
        End If

        Dim ms As New IO.MemoryStream
        ' Writes UTF-8 without a byte-order mark, so the returned string does not start with one.
        ' Disposing the writer flushes it into the stream before ToArray reads the bytes.
        Using xw As Xml.XmlWriter = Xml.XmlWriter.Create(ms, New Xml.XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False), .Indent = True})
            Dim xs As New Xml.Serialization.XmlSerializer(GetType(HPXML.HPXML))
            xs.Serialize(xw, doc)
        End Using
        Return Text.Encoding.UTF8.GetString(ms.ToArray)
    End Function

    ''' <summary>
    ''' Home types with no mapping here are written as other.
    ''' </summary>
    Private Shared Function FacilityType(ByVal t As HomeInputs.HomeType) As HPXML.ResidentialFacilityType_simple
        Select Case t
            Case HomeInputs.HomeType.Single_Family : Return HPXML.ResidentialFacilityType_simple.singlefamilydetached
            Case HomeInputs.HomeType.Mobile_Home : Return HPXML.ResidentialFacilityType_simple.manufacturedhome
            Case HomeInputs.HomeType.Multi_Family_One_Unit : Return HPXML.ResidentialFacilityType_simple.apartmentunit
            Case HomeInputs.HomeType.Multi_Family_Whole_Building : Return HPXML.ResidentialFacilityType_simple.multifamilyuncategorized
            Case Else : Return HPXML.ResidentialFacilityType_simple.other
        End Select
    End Function

    Private Shared Function ExtensionElement(ByVal Name As String, ByVal Value As String) As HPXML.extensionType
        ' A throwaway XmlDocument creates the element in the HPXML extension namespace; the
        ' element is then carried in the extension's Any array.
        Dim el As Xml.XmlElement = New Xml.XmlDocument().CreateElement(Name, "http://hpxmlonline.com/2023/09")
        el.InnerText = Value
        Dim ext As New HPXML.extensionType
        HPXML.HPXML.AddToArray(ext.Any, el)
        Return ext
    End Function

#End Region

End Class
