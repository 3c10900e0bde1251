Imports AkWarmEnergyLibrary
Imports AkWarmEnergyLibrary.Utilities

''' <summary>
''' Holds one saved project: the Building with its inputs and results, plus file and rating details.
''' Calculate fills the results from the inputs, and OpenFromFile and SaveToFile move the whole
''' object to and from an .hmc file. The file holds XML that is gzip-compressed and then passed
''' through CompressionHelper.XorEncryptStream. Two text snapshots, one of the whole project at last
''' save and one of the calculation inputs at last calculation, let IsDirty and IsCalcDirty report
''' unsaved edits and stale results.
''' </summary>
<Serializable()> Public Class ProjectComm
    Inherits SmartObject


    '	calculator object
    <Xml.Serialization.XmlIgnore()> _
    Public EnergyCalculator As EnergyCalcComm

    '	improvement analyzer (All Improvements) object
    <Xml.Serialization.XmlIgnore()> _
    Public ImprovementAnalyzer As ImprovementAnalyzerComm

    '	information on who is doing the modification and installation
    Private _Debug As String = ""
    ''' <summary>
    ''' Passed to the inputs' UpgradeVersion right after a file is opened, and set to the current
    ''' version by every successful SaveToFile.
    ''' </summary>
    Private _ModifiedVersionInfo As VersionInfo = New VersionInfo
    Private _OriginalVersionInfo As VersionInfo = New VersionInfo
    ''' <summary>
    ''' OpenFromFile replaces this with the path it opened, and SaveToFile forces an .hmc extension
    ''' on it before writing.
    ''' </summary>
    Private _FileName As String = ""
    ''' <summary>
    ''' Only SaveToFile(True, pwd) sets this True, and only when the password matches an entry with
    ''' OfficialRating; any other save sets it False.
    ''' </summary>
    Private _IsOfficial As Boolean = False
    ''' <summary>
    ''' An official save overwrites this with the matching PasswordId; otherwise it keeps the loaded
    ''' or initial value.
    ''' </summary>
    Private _OfficialRaterID As Integer = -99
    ''' <summary>
    ''' Both dates start at construction time; XmlSerializer then overwrites them with any saved
    ''' values when a file is read.
    ''' </summary>
    Private _FileCreationDate As Date = Now()
    Private _LastSaveDate As Date = Now()
    ''' <summary>
    ''' Updated only by official saves, together with LastSaveDate.
    ''' </summary>
    Private _LastSaveOfficialDate As Date = #1/1/1970#
    ''' <summary>
    ''' Records whether the stored results matched the inputs at save time. When True, OpenFromFile
    ''' retakes the calc snapshot so the loaded results count as current.
    ''' </summary>
    Private _LastSavePressedCalc As Boolean = False
    '	project building content
    Private _Bldg As New Building

#Region " --- Create the objects ---"
    ''' <summary>
    ''' Each call builds a fresh calculator and analyzer, so runs never mix. The analyzer is handed
    ''' the calculator after it has run, so EnergyCalculator.Calculate must finish first. Results
    ''' are then copied into Bldg, which is what gets serialized, because both engine fields are
    ''' XmlIgnore.
    ''' </summary>
    Public Sub Calculate()
        EnergyCalculator = New EnergyCalcComm
        EnergyCalculator.Calculate(Bldg.BldgInputs)

        ImprovementAnalyzer = New ImprovementAnalyzerComm(EnergyCalculator)
        ImprovementAnalyzer.Calculate()

        Bldg.EnrgResults = EnergyCalculator.CreateEnergyResults
        Dim ia As ImprovementAnalyzerComm = ImprovementAnalyzer
        With Bldg.ImpResults
            .ImprovementList = ia.Improvements
            ' SummaryTotals(False) fills TotalsAll and SummaryTotals(True) fills
            ' TotalsCostEffective. AllEnrgResults comes from the analyzer's ImprovedCalc rather
            ' than from the base calculator.
            .TotalsAll = ia.SummaryTotals(False)
            .TotalsCostEffective = ia.SummaryTotals(True)
            .AllEnrgResults = ia.ImprovedCalc.CreateEnergyResults
        End With
        ' The calc snapshot is taken last, so IsCalcDirty returns False until the inputs change
        ' again.
        UpdateLastCalcXML()
    End Sub
#End Region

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

    Public Property Bldg() As Building
        Get
            Return _Bldg
        End Get
        Set(ByVal value As Building)
            _Bldg = value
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
    ''' Accepts only names whose text after the last dot is hmc in any case; for example,
    ''' "House.v2.HMC" gives "hmc". Anything else throws ArgumentException before the file is read.
    ''' After loading, the copied schedules are relinked, FileName is set to fname, and the inputs
    ''' are upgraded from the saved version. The calc snapshot is retaken when LastSavePressedCalc
    ''' is True.
    ''' </summary>
    Public Shared Function OpenFromFile(ByVal fname As String) As ProjectComm

        Dim ext As String = Split(fname, ".").Last.ToLower
        Dim p As ProjectComm = Nothing
        Select Case ext
            Case "hmc"
                ' XmlSerializer writes every reference as its own copy, so a schedule shared by
                ' several loads comes back as separate objects. Each loop below swaps such a copy
                ' for the identical instance in UsageSchedules, so edits to that schedule reach
                ' every user again.
                p = DeserializeFromFile(fname)
                'we do some tricky stuff here to ensure shared references 
                'to schedules that may have been added since the last save opperation
                For Each ld As AkWarmLoad In p.Bldg.BldgInputs.ElectricalLoads
                    ' The schedule is passed ByRef, so the call can replace the load's own copy in
                    ' place.
                    With ld.ExistingLoad
                        p.LinkToIdenticalMainSched(.UsageSchedule)
                    End With
                    With ld.RetrofitLoad
                        p.LinkToIdenticalMainSched(.UsageSchedule)
                    End With
                Next
                For Each s As BldgSpace In p.Bldg.BldgInputs.BldgSpaceList
                    With s
                        p.LinkToIdenticalMainSched(.OccupiedSchedule)
                    End With
                Next
                For Each d As Distribution In p.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.ThermalDistributionList
                    For Each pf As PumpFan In d.Auxiliaries
                        With pf
                            p.LinkToIdenticalMainSched(.OperatingSchedule)
                        End With
                    Next
                Next
                ' A proposed system may be Nothing, and it is then skipped.
                If Not p.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem Is Nothing Then
                    For Each d As Distribution In p.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.ThermalDistributionList
                        For Each pf As PumpFan In d.Auxiliaries
                            With pf
                                p.LinkToIdenticalMainSched(.OperatingSchedule)
                            End With
                        Next
                    Next
                End If

                For Each pf As PumpFan In p.Bldg.BldgInputs.HVACsystemExistingProposed.ExistingSystem.DHWsys.Pumps
                    With pf
                        p.LinkToIdenticalMainSched(.OperatingSchedule)
                    End With
                Next
                If Not p.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem Is Nothing Then
                    For Each pf As PumpFan In p.Bldg.BldgInputs.HVACsystemExistingProposed.ProposedSystem.DHWsys.Pumps
                        With pf
                            p.LinkToIdenticalMainSched(.OperatingSchedule)
                        End With
                    Next
                End If
                For Each pf As Ventilation In p.Bldg.BldgInputs.VentSysPrePost.ExistingSystem
                    With pf
                        p.LinkToIdenticalMainSched(.HighUseSchedule)
                    End With
                Next
                If Not p.Bldg.BldgInputs.VentSysPrePost.ProposedSystem Is Nothing Then
                    For Each pf As Ventilation In p.Bldg.BldgInputs.VentSysPrePost.ProposedSystem
                        With pf
                            p.LinkToIdenticalMainSched(.HighUseSchedule)
                        End With
                    Next
                End If
                For Each pf As AnyFuelLoad In p.Bldg.BldgInputs.CookingPrePost.ExistingSystem
                    With pf
                        p.LinkToIdenticalMainSched(.PrimaryUseSchedule)
                    End With
                Next
                If Not p.Bldg.BldgInputs.CookingPrePost.ProposedSystem Is Nothing Then
                    For Each pf As AnyFuelLoad In p.Bldg.BldgInputs.CookingPrePost.ProposedSystem
                        With pf
                            p.LinkToIdenticalMainSched(.PrimaryUseSchedule)
                        End With
                    Next
                End If
                For Each pf As AnyFuelLoad In p.Bldg.BldgInputs.ClothesDryingPrePost.ExistingSystem
                    With pf
                        p.LinkToIdenticalMainSched(.PrimaryUseSchedule)
                    End With
                Next

                If Not p.Bldg.BldgInputs.ClothesDryingPrePost.ProposedSystem Is Nothing Then
                    For Each pf As AnyFuelLoad In p.Bldg.BldgInputs.ClothesDryingPrePost.ProposedSystem
                        With pf
                            p.LinkToIdenticalMainSched(.PrimaryUseSchedule)
                        End With
                    Next
                End If

                For Each pf As GenericLoadPrePost In p.Bldg.BldgInputs.OtherGenericLoads
                    With pf.ExistingSystem
                        p.LinkToIdenticalMainSched(.PrimaryUseSchedule)
                    End With
                    If Not pf.ProposedSystem Is Nothing Then
                        With pf.ProposedSystem
                            p.LinkToIdenticalMainSched(.PrimaryUseSchedule)
                        End With
                    End If
                Next

            Case Else
                Throw New ArgumentException(fname & " is not an AkWarm file.")
        End Select

        ' Set after deserializing, so the path the file was opened from wins over the name stored
        ' inside it.
        p.FileName = fname
        ' Runs after relinking and hands the version recorded at last save to the inputs' own
        ' upgrade.
        p.UpgradeVersion()
        'indicate that the associated results were saved
        If p.LastSavePressedCalc Then p.UpdateLastCalcXML()
        Return p
    End Function

    ''' <summary>
    ''' Undoes ToByteArray in reverse order: the file bytes go through
    ''' CompressionHelper.XorEncryptStream, then gzip decompression, and the result is deserialized.
    ''' Each helper returns a new MemoryStream that replaces s. The Finally closes the file stream
    ''' and the last memory stream, and any exception is rethrown to the caller.
    ''' </summary>
    Private Shared Function DeserializeFromFile(ByVal fname As String) As ProjectComm
        Dim fs As IO.FileStream = Nothing
        Dim ms As IO.MemoryStream = Nothing
        Try
            Dim xs As New Xml.Serialization.XmlSerializer(GetType(ProjectComm))
            fs = New IO.FileStream(fname, IO.FileMode.Open, IO.FileAccess.Read)
            Dim s As IO.Stream = fs
            ms = CompressionHelper.XorEncryptStream(s)
            s = ms
            ms = CompressionHelper.GZipDecompressLibrary(s)
            s = ms
            Return CType(xs.Deserialize(s), ProjectComm)

        Catch ex As Exception
            Throw ex
        Finally
            If fs IsNot Nothing Then
                fs.Close()
            End If
            If ms IsNot Nothing Then
                ms.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Replaces sched with the first entry of UsageSchedules for which IsIdenticalTo is True. With
    ''' no match, sched is left as it was.
    ''' </summary>
    Private Sub LinkToIdenticalMainSched(ByRef sched As UsageSchedule)
        For Each s As UsageSchedule In Me.Bldg.BldgInputs.UsageSchedules
            If sched.IsIdenticalTo(s) Then
                sched = s
                Exit For
            End If
        Next
    End Sub

    Private Sub UpgradeVersion()
        Bldg.BldgInputs.UpgradeVersion(ModifiedVersionInfo)
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the whole project's ToString text for IsDirty to compare against;
    ''' SaveToFile calls it after each successful write.
    ''' </summary>
    Public Sub UpdateLastSavedXML()
        mLastSavedProjectXML = Me.ToString
    End Sub

    Public Sub UpdateLastCalcXML()
        mLastCalcXML = CalcXML()
    End Sub

    ''' <summary>
    ''' ImageLinks is detached during ToString and then put back, so image edits alone never make
    ''' IsCalcDirty True. A fresh VersionInfo is appended instead of the stored ones.
    ''' </summary>
    Private Function CalcXML() As String 'without Images and with the current Version
        ' temporarily set img to nothing instead of copying everything over
        Dim img As ImageLinkList = Me.Bldg.BldgInputs.ImageLinks
        Me.Bldg.BldgInputs.ImageLinks = Nothing
        Dim vi As New VersionInfo
        Dim s As String = Me.Bldg.BldgInputs.ToString & vi.ToString
        Me.Bldg.BldgInputs.ImageLinks = img
        Return s
    End Function
    ''' <summary>
    ''' Text of the project at last save; only IsDirty reads it.
    ''' </summary>
    Private mLastSavedProjectXML As String = ""
    ''' <summary>
    ''' Calc-input text at last calculation. Calculate and OpenFromFile set it, and SaveToFile
    ''' patches its file name.
    ''' </summary>
    Private mLastCalcXML As String = ""
    ''' <summary>
    ''' Compares the full text, so any change, including FileName, images or dates, counts as
    ''' unsaved.
    ''' </summary>
    Public Function IsDirty() As Boolean
        Return IIf(Me.ToString <> Me.mLastSavedProjectXML, True, False)
    End Function
    ''' <summary>
    ''' Builds CalcXML afresh on each call and compares it with the snapshot.
    ''' </summary>
    Public Function IsCalcDirty() As Boolean
        Return CalcXML() <> Me.mLastCalcXML
    End Function

    ''' <summary>
    ''' Stores the new name, then saves non-officially, which clears IsOfficial.
    ''' </summary>
    Public Function SaveToFile(ByVal fname As String) As Boolean
        Me.FileName = fname
        Return SaveToFile(False)
    End Function
    ''' <summary>
    ''' Saves under the current FileName, also non-officially.
    ''' </summary>
    Public Function SaveToFile() As Boolean
        Return SaveToFile(False)
    End Function
    ''' <summary>
    ''' Returns False only when an official save is requested and no password matches with
    ''' OfficialRating. Nothing is written in that case, though the steps before the password check
    ''' have already run. Otherwise the file is written and True is returned, unless SerializeToFile
    ''' throws.
    ''' </summary>
    Public Function SaveToFile(ByVal AttemptOfficial As Boolean, Optional ByVal pwd As String = "") As Boolean
        ' For example, "C:\p\house.txt" becomes "C:\p\house.hmc", and "house" becomes "house.hmc".
        If IO.Path.GetExtension(Me.FileName).ToLower <> ".hmc" Then
            Me.FileName = IO.Path.ChangeExtension(Me.FileName, ".hmc")
        End If

        ' Escape makes the name match XML text; for example, & becomes &amp;. The snapshot's
        ' FileName element is then rewritten to this name. startIdx adds 10 to skip the
        ' 10-character "<FileName>" tag, and an empty "<FileName />" is expanded into a full
        ' element.
        Dim fn As String = Security.SecurityElement.Escape(Me.FileName)
        If mLastCalcXML.IndexOf("<FileName>") >= 0 Then
            Dim startIdx As Integer = mLastCalcXML.IndexOf("<FileName>") + 10
            Dim endIdx As Integer = mLastCalcXML.IndexOf("</FileName>")
            mLastCalcXML = mLastCalcXML.Replace("<FileName>" & mLastCalcXML.Substring(startIdx, endIdx - startIdx), _
                                                "<FileName>" & fn)
        ElseIf mLastCalcXML.IndexOf("<FileName />") >= 0 Then
            mLastCalcXML = mLastCalcXML.Replace("<FileName />", "<FileName>" & fn & "</FileName>")
        End If

        ' Must follow the patch above, since IsCalcDirty compares against that snapshot.
        If Me.IsCalcDirty Then
            Me.LastSavePressedCalc = False
        Else
            Me.LastSavePressedCalc = True
        End If

        If AttemptOfficial Then
            ' Both sides are trimmed and upper-cased, so " abc " matches "ABC"; the first match
            ' found is used.
            Dim pw As AkWarmEnergyLibraryEntities.Password = EnergyUtil.EnergyLibrary.GetEnergyLibraryObjectAll(Of AkWarmEnergyLibraryEntities.Password) _
                .Find(Function(r) r.PasswordText.Trim.ToUpper = pwd.Trim.ToUpper)
            If pw Is Nothing OrElse Not pw.OfficialRating Then Return False
            OfficialRaterID = pw.PasswordId
            IsOfficial = True
            _ChangedToUnofficial = False
        Else
            ' ChangedToUnofficial is True only when a project that was official is now saved
            ' unofficially.
            _ChangedToUnofficial = IIf(IsOfficial, True, False)
            IsOfficial = False
        End If
        ' Runs before serializing, so whatever it updates in ImpResults is written to the file.
        Bldg.ImpResults.RefreshFromUserInputs(Bldg.BldgInputs)
        ModifiedVersionInfo.SetToCurrent()

        ' The dates are set before SerializeToFile so the written file carries them.
        LastSaveDate = Now()
        If IsOfficial Then LastSaveOfficialDate = Now()

        SerializeToFile()
        ' Taken only after the write succeeds; if SerializeToFile throws, IsDirty keeps reporting
        ' changes.
        UpdateLastSavedXML()
        Return True
    End Function

    ''' <summary>
    ''' Reports the effect of the most recent SaveToFile; every save rewrites it except an official
    ''' attempt that returns False.
    ''' </summary>
    Private _ChangedToUnofficial As Boolean = False
    Public ReadOnly Property ChangedToUnofficial() As Boolean
        Get
            Return _ChangedToUnofficial
        End Get
    End Property

    ''' <summary>
    ''' FileMode.Create replaces any existing file. The bytes come from ToByteArray, in the same
    ''' layered format that DeserializeFromFile reads.
    ''' </summary>
    Private Sub SerializeToFile()
        Dim fs As IO.FileStream = Nothing
        Try
            fs = New IO.FileStream(Me.FileName, IO.FileMode.Create)
            Dim bytes() As Byte = Me.ToByteArray
            fs.Write(bytes, 0, bytes.Length)
        Catch ex As Exception
            Throw ex
        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Serializes to XML in memory, gzip-compresses it, then runs
    ''' CompressionHelper.XorEncryptStream, which is the reverse of DeserializeFromFile's order.
    ''' Each helper returns a new MemoryStream that is assigned back to ms. ToArray is taken before
    ''' the Finally closes the writer and the last stream.
    ''' </summary>
    Public Function ToByteArray() As Byte()
        Dim sw As IO.StreamWriter = Nothing
        Dim ms As New IO.MemoryStream
        Try
            Dim xs As New Xml.Serialization.XmlSerializer(Me.GetType)
            sw = New IO.StreamWriter(ms)

            xs.Serialize(sw, Me)
            ms = CompressionHelper.GZipCompressLibrary(ms)
            ms = CompressionHelper.XorEncryptStream(ms)

            Return ms.ToArray

        Catch ex As Exception
            Throw ex
        Finally
            If sw IsNot Nothing Then sw.Close()
            If ms IsNot Nothing Then
                ms.Close()
            End If
        End Try
    End Function

#End Region

End Class
