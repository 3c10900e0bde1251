' Keeps a per-user folder of energy library files filled from the copy installed beside the
' application. It scans that folder into a cached, sorted list of library entries and picks the
' library that best matches a requested date. The cached list and the list of disabled file names
' are shared static state: downloading a file or replacing the disabled list clears the cache, and
' the next call to EnergyLibraryList rescans the folder. Update checking reads a remote index,
' reports files not yet installed, and rewrites the disabled list from the files the index marks
' as needing a newer application. DownloadLibraryFile then fetches a chosen file into the folder.
Imports System.IO
Imports System.Net

Public Class LibraryUtil

    ''' <summary>
    ''' Cache built by EnergyLibraryList; Nothing means the folder is rescanned on the next call.
    ''' </summary>
    Private Shared _EnergyLibraryList As List(Of EnergyLibraryInfo) = Nothing
    ''' <summary>
    ''' Lazily loaded copy of the disabled-files text file, read and written only through
    ''' DisabledLibraryFilesList.
    ''' </summary>
    Private Shared _DisabledLibraryFilesList As List(Of String) = Nothing

    ''' <summary>
    ''' Returns the enabled libraries, or all of them when IncludeDisabled is True, after making
    ''' sure the user folder holds every bundled file. With IncludeDisabled the cached list object
    ''' itself is returned, so a caller that changes it changes the cache; otherwise FindAll builds
    ''' a new list.
    ''' </summary>
    Public Shared Function EnergyLibraryList(Optional ByVal IncludeDisabled As Boolean = False) As List(Of EnergyLibraryInfo)
        If Not (Directory.Exists(EnergyLibraryPath)) Then
            CopyLibraryDirectory(Path.Combine(My.Application.Info.DirectoryPath, "LibraryFiles"), EnergyLibraryPath)
        End If
        ' Runs even when the folder already exists, so a bundled file missing from the user folder
        ' is restored; the copy overwrites, so every bundled file is copied again when any one is
        ' missing.
        If Not SourceFilesExistInDestination(Path.Combine(My.Application.Info.DirectoryPath, "LibraryFiles"), EnergyLibraryPath) Then
            CopyLibraryDirectory(Path.Combine(My.Application.Info.DirectoryPath, "LibraryFiles"), EnergyLibraryPath)
        End If

        If _EnergyLibraryList Is Nothing Then
            Dim di As New DirectoryInfo(EnergyLibraryPath)
            ' Files last written before this fixed cutoff are left out of the list entirely,
            ' whether or not they are disabled.
            Dim minlibdate As New DateTime(2009, 3, 10)
            Dim fi() As FileInfo = di.GetFiles("*.lib")
            Dim lst As New List(Of EnergyLibraryInfo)
            For Each fil As FileInfo In fi
                If fil.LastWriteTime >= minlibdate Then
                    Dim li As New EnergyLibraryInfo(fil.FullName)
                    ' Disabled entries are matched by bare file name, not full path, and stay in
                    ' the cache flagged so that IncludeDisabled can still return them.
                    If DisabledLibraryFilesList.Contains(fil.Name) Then
                        li.IsDisabled = True
                    End If
                    lst.Add(li)
                End If
            Next
            ' Sorts with EnergyLibraryInfo.CompareTo, that is by full path string, and the methods
            ' below treat the last entry as the newest library.
            lst.Sort()
            _EnergyLibraryList = lst
        End If
        If IncludeDisabled Then
            EnergyLibraryList = _EnergyLibraryList
        Else
            EnergyLibraryList = _EnergyLibraryList.FindAll(Function(x As EnergyLibraryInfo) x.IsDisabled = False)
        End If
    End Function

    ''' <summary>
    ''' True when every .lib file in Src has a file of the same name in Dst; an empty source gives
    ''' True. Only names are compared, not sizes or dates.
    ''' </summary>
    Private Shared Function SourceFilesExistInDestination(ByVal Src As String, ByVal Dst As String) As Boolean
        Dim result As Boolean = True
        Dim dirSource As New DirectoryInfo(Src)
        Dim dirDest As New DirectoryInfo(Dst)
        Dim aryFiSource() As FileInfo = dirSource.GetFiles("*.lib")
        Dim aryFiDest() As FileInfo = dirDest.GetFiles("*.lib")
        Dim fiFound As Boolean

        For Each fiS As FileInfo In aryFiSource
            fiFound = False
            For Each fiD As FileInfo In aryFiDest
                If fiS.Name = fiD.Name Then
                    fiFound = True
                End If
            Next
            If Not fiFound Then result = False
        Next
        Return result
    End Function
    ''' <summary>
    ''' Copies every .lib entry from Src into Dst, overwriting existing files, and recurses into any
    ''' subfolder whose name matches the pattern.
    ''' </summary>
    Private Shared Sub CopyLibraryDirectory(ByVal Src As String, ByVal Dst As String)
        Dim src_dirs() As String

        ' Target paths below are built by plain concatenation, so without the separator a Dst of
        ' "C:\x" plus "a.lib" would give "C:\xa.lib".
        If Dst(Dst.Length - 1) <> Path.DirectorySeparatorChar Then
            Dst &= Path.DirectorySeparatorChar
        End If
        If Not Directory.Exists(Dst) Then Directory.CreateDirectory(Dst)

        src_dirs = Directory.GetFileSystemEntries(Src, "*.lib")
        Dim element As String
        For Each element In src_dirs
            If Directory.Exists(element) Then
                CopyLibraryDirectory(element, Dst & Path.GetFileName(element))
            Else
                File.Copy(element, Dst & Path.GetFileName(element), True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Per-user application data folder holding the working copies of the library files.
    ''' </summary>
    Friend Shared EnergyLibraryPath As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "LibraryFiles")

    ''' <summary>
    ''' Result flag that BestAvailableLibrary stores on the entry it returns.
    ''' </summary>
    Public Enum LibMatch
        Exact
        RequestedIsNewer
        BestButNotExact
    End Enum

    ''' <summary>
    ''' The enabled list must not be empty, or Last throws InvalidOperationException.
    ''' </summary>
    Public Shared Function NewestEnergyLibrary() As EnergyLibraryInfo
        Return EnergyLibraryList().Last
    End Function

    ''' <summary>
    ''' Compares against the last enabled entry's date, the same entry NewestEnergyLibrary returns.
    ''' </summary>
    Public Shared Function IsNewestLibrary(LibraryDate As Date) As Boolean
        IsNewestLibrary = LibraryDate = EnergyLibraryList().Last.LibDate
    End Function

    ''' <summary>
    ''' Returns the first enabled entry whose parsed file-name date equals the argument, or Nothing
    ''' when none does.
    ''' </summary>
    Public Shared Function GetEnergyLibraryInfo(LibDateToMatch As Date)
        Return EnergyLibraryList().Find(Function(x As EnergyLibraryInfo) x.LibDate = LibDateToMatch)
    End Function

    ''' <summary>
    ''' Tries each case in order. First comes one hard-coded pairing of a requested date with a
    ''' version starting with "1". Next, the newest entry when the request is later than it. Then an
    ''' exact date match, and otherwise the first later entry in list order. The With block
    ''' evaluates EnergyLibraryList once, so every branch sees the same list. MatchQuality is
    ''' written on the cached entry, so it reflects only the latest call that chose that entry.
    ''' </summary>
    Public Shared Function BestAvailableLibrary(RequestedLibraryDate As Date, ByVal AkWarmVersion As String) As EnergyLibraryInfo
        With EnergyLibraryList()
            If (RequestedLibraryDate = #2/9/2009# And Mid(AkWarmVersion, 1, 1) = "1") AndAlso .Exists(Function(x As EnergyLibraryInfo) x.LibDate = #3/13/2009#) Then
                BestAvailableLibrary = .Find(Function(x As EnergyLibraryInfo) x.LibDate = #3/13/2009#)
                BestAvailableLibrary.MatchQuality = LibMatch.BestButNotExact
            ElseIf RequestedLibraryDate > .Last.LibDate Then
                .Last.MatchQuality = LibMatch.RequestedIsNewer
                BestAvailableLibrary = .Last
            Else
                ' Example: enabled entries dated A, B, C in list order with A < request < B find
                ' no exact match, and the loop returns B as BestButNotExact.
                Dim ss As EnergyLibraryInfo = .Find(Function(x As EnergyLibraryInfo) x.LibDate = RequestedLibraryDate)
                If ss Is Nothing Then
                    For Each il As EnergyLibraryInfo In .ToList
                        If il.LibDate > RequestedLibraryDate Then
                            il.MatchQuality = LibMatch.BestButNotExact
                            BestAvailableLibrary = il
                            Exit Function
                        End If
                    Next
                    .Last.MatchQuality = LibMatch.BestButNotExact
                    BestAvailableLibrary = .Last
                Else
                    ss.MatchQuality = LibMatch.Exact
                    BestAvailableLibrary = ss
                End If
            End If
        End With
    End Function

    'Update Functions

    ''' <summary>
    ''' Checks website for new versions of library files and returns a list of files that are available for download
    ''' </summary>
    ''' <returns>A list of filenames that are available for download</returns>
    Public Shared Function CheckForUpdates(WebUpdatesURL As String, Optional ByVal PromptBeforeChanges As Boolean = False) As List(Of String)
        ' Collects file names offered for download and, separately, installed files that the index
        ' says need a newer application.
        Dim lstUpdatesAvailable As New List(Of String)
        Dim lstFilesWithdrawn As New List(Of String)
        Dim wc As New WebClient()
        wc.BaseAddress = WebUpdatesURL

        Dim f As Stream
        Try
            ' The index is fetched relative to BaseAddress; if it can't be opened, the empty list
            ' is returned and the disabled list is left as it is.
            f = wc.OpenRead("library_info.txt")
        Catch ex As Exception
            Return lstUpdatesAvailable
        End Try
        Dim f_sr As New StreamReader(f)
        ' Includes disabled files, so a disabled library counts as installed and is not offered
        ' for download again.
        Dim lstInstalledLibraries As List(Of EnergyLibraryInfo) = EnergyLibraryList(True)
        Dim [lib] As New VersionInfo
        Dim tokens() As String

        Dim lin As String
        Dim libFilename As String
        Dim libVersion As String
        Dim lineDelimiters() As Char = {vbTab, " "c}

        Try
        While Not f_sr.EndOfStream
            lin = f_sr.ReadLine
            ' Skips blank lines and lines whose first character is '#'; the non-blank test also
            ' guarantees that tokens(0) exists after the split.
            If lin.Trim.Length > 0 AndAlso lin(0) <> "#" Then
                tokens = lin.Split(lineDelimiters, StringSplitOptions.RemoveEmptyEntries)
                ' Each index line is a file name followed by an optional minimum application
                ' version, separated by tabs or spaces; further tokens are ignored.
                libFilename = tokens(0)
                If tokens.Count > 1 Then
                    libVersion = tokens(1)
                Else 'if min version is not given for the file then use the current application version
                    libVersion = My.Application.Info.Version.ToString
                End If

                'compare the min library version and current Akwarm version
                If [lib].SortableVersion(libVersion) <= [lib].SortableAppVersion Then
                    'if the Akwarm version is high enough then add files that are not installed yet
                    If lstInstalledLibraries.Find(Function(x As EnergyLibraryInfo) Path.GetFileName(x.FileName) = libFilename) Is Nothing Then
                        lstUpdatesAvailable.Add(libFilename)
                    End If
                Else 'min library version requires higher Akwarm version
                    'does this file exist in lib folder, if so 
                    If lstInstalledLibraries.Find(Function(x As EnergyLibraryInfo) Path.GetFileName(x.FileName) = libFilename) IsNot Nothing Then
                        'add to the withdrawn files list so it gets disabled
                        lstFilesWithdrawn.Add(libFilename)
                    End If
                End If
            End If
        End While
        Finally
            ' Closes the reader, and with it the download stream, even if handling a line throws.
            f_sr.Close()
        End Try

        'notify user if there are files to disable 
        If PromptBeforeChanges Then
            ' Only names not already in the disabled list produce a message, so each withdrawal is
            ' announced once.
            For Each libFilename In lstFilesWithdrawn
                If Not DisabledLibraryFilesList.Contains(libFilename) Then
                    MsgBox("SOLNORIA has withdrawn the AkWarm energy library, " & libFilename & ". It will be disabled in AkWarm.", , "Akwarm Energy Library Updates")
                End If
            Next

        End If
        ' Replaces the disabled list wholesale, so any previously disabled file that the index no
        ' longer marks as withdrawn becomes enabled again. The setter also writes the file and
        ' clears the library cache.
        DisabledLibraryFilesList = lstFilesWithdrawn

        Return lstUpdatesAvailable
    End Function

    ''' <summary>
    ''' Downloads a library file and refreshes the library list
    ''' </summary>
    ''' <param name="FileName">Filename of file to download, same as on webserver, and what it will be saved as</param>
    ''' <returns>True if successful, false otherwise</returns>
    ''' <remarks></remarks>
    Public Shared Function DownloadLibraryFile(ByVal WebUpdatesURL As String, ByVal FileName As String) As Boolean
        ' Saves one file from the update site into the library folder and clears the cache so the
        ' next EnergyLibraryList call picks it up.
        Dim wc As New System.Net.WebClient()
        wc.BaseAddress = WebUpdatesURL
        Try
            ' Full library folder path with exactly one trailing separator, so the prefix test
            ' below can't accept a sibling folder whose name merely begins the same way.
            Dim baseDir As String = Path.GetFullPath(EnergyLibraryPath).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim targetPath As String = Path.GetFullPath(Path.Combine(EnergyLibraryPath, FileName))
            ' Rejects names that resolve outside the library folder: "..\x.lib" resolves to the
            ' parent folder, so False is returned and nothing is downloaded.
            If Not targetPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
                Return False
            End If
            wc.DownloadFile(FileName, targetPath)
            _EnergyLibraryList = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' One library file, identified by its full path; its date comes from the file name.
    ''' </summary>
    Public Class EnergyLibraryInfo
        Implements IComparable

        Private mFileName As String
        Private mDisabled As Boolean = False
        Private mMatchQuality As LibMatch

        Public Sub New(ByVal fullPath As String)
            mFileName = fullPath
        End Sub

        Public ReadOnly Property FileName() As String
            Get
                FileName = mFileName
            End Get
        End Property

        Public ReadOnly Property Title() As String
            Get
                Title = FormatDateTime(LibDate, DateFormat.ShortDate)
            End Get
        End Property

        Public ReadOnly Property LibDate() As DateTime
            Get
                ' The base file name must parse as a date under the current culture, or this
                ' getter throws FormatException; it is parsed again on every read.
                Return DateTime.Parse(Path.GetFileNameWithoutExtension(FileName))
            End Get
        End Property

        ''' <summary>
        ''' Typed Object but stored as Boolean; the setter converts with CBool, so a value that
        ''' can't convert throws.
        ''' </summary>
        Public Property IsDisabled() As Object
            Get
                Return mDisabled
            End Get
            Set(ByVal value As Object)
                mDisabled = CBool(value)
            End Set
        End Property

        Public Property MatchQuality() As LibMatch
            Get
                Return mMatchQuality
            End Get
            Set(ByVal value As LibMatch)
                mMatchQuality = value
            End Set
        End Property

        ''' <summary>
        ''' Orders entries by full path string; obj must be an EnergyLibraryInfo or the cast throws.
        ''' </summary>
        Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
            Dim v As EnergyLibraryInfo = CType(obj, EnergyLibraryInfo)
            Return FileName.CompareTo(v.FileName)
        End Function

    End Class

    ''' <summary>
    ''' A List(of string) of energy library file names that are in the library folder but disabled (do not include them in the 
    ''' list of available libraries to use).
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Property DisabledLibraryFilesList() As List(Of String)
        Get
            ' Loaded on first use from the text file in the library folder, one file name per
            ' line; if the file can't be read, the list starts empty.
            If _DisabledLibraryFilesList Is Nothing Then
                Try
                    _DisabledLibraryFilesList = File.ReadAllLines(Path.Combine(EnergyLibraryPath, DisabledLibrariesListFilename)).ToList
                Catch ex As Exception
                    _DisabledLibraryFilesList = New List(Of String)
                End Try
            End If
            Return _DisabledLibraryFilesList
        End Get
        Set(value As List(Of String))
            Try
                ' The field is replaced before the write, so if writing fails the new list still
                ' applies in memory, but the library cache is not cleared.
                _DisabledLibraryFilesList = value
                File.WriteAllLines(Path.Combine(EnergyLibraryPath, DisabledLibrariesListFilename), _DisabledLibraryFilesList.ToArray)
                _EnergyLibraryList = Nothing
            Catch ex As Exception
                MsgBox("Couldn't update the list of disabled library files:" & vbCrLf & ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Name of the disabled-libraries file kept inside EnergyLibraryPath.
    ''' </summary>
    Friend Shared DisabledLibrariesListFilename As String = "DisabledLibraries.txt"


End Class
