Imports System.Reflection
Imports AkWarmEnergyLibrary

<Serializable()>
Public Class VersionInfo
    Inherits SmartObject
    Public AppName As String
    Public AppVersion As String
    Public AkWarmCalcVersion As String
    Public LibraryVersion As DateTime
    Sub New()
        Call SetToCurrent()
    End Sub

    ''' <summary>
    ''' Captures the running application's name and version, this assembly's version and the energy
    ''' library's version, overwriting any values set earlier.
    ''' </summary>
    Sub SetToCurrent()
        AppName = My.Application.Info.AssemblyName
        AppVersion = My.Application.Info.Version.ToString

        ' FullName has the form "Name, Version=a.b.c.d, Culture=..., ...". The second comma part
        ' is taken, and the text after its '=' is the version.
        AkWarmCalcVersion = Assembly.GetExecutingAssembly().FullName.Split(CChar(","))(1).Split(CChar("="))(1)
        LibraryVersion = EnergyLibraryVersion()
    End Sub

    Function SortableVersion(ByVal versionString) As String
        Dim A() As String
        A = Trim(versionString).Split(CChar("."))

        SortableVersion = ""
        For n As Integer = 0 To UBound(A)
            SortableVersion &= IIf(Len(A(n)) = 1, "0" + A(n), Left(A(n), 2))
        Next n
        SortableVersion &= New String("0"c, 8 - Len(SortableVersion))
    End Function
    Function SortableAkWarmCalcVersion() As String
        Return SortableVersion(AkWarmCalcVersion)
    End Function
    Function SortableAppVersion() As String
        Return SortableVersion(AppVersion)
    End Function


End Class
