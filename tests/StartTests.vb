Imports System.IO
Imports Xunit

Public Class StartTests

    ''' <summary>
    ''' The program's start: the main window loads the newest energy library, and New Home, New
    ''' Building and opening a home file show their forms inside it, each with its project.
    ''' </summary>
    <Fact>
    Public Sub TheMainWindowLoadsTheLibraryAndOpensHomeAndBuildingForms()
        Using main As New AkWarmUI.MDImain
            main.Show()
            Application.DoEvents()
            Assert.True(main.IsMdiContainer)
            Assert.Equal(AkWarmCalc.LibraryUtil.NewestEnergyLibrary.LibDate, AkWarmCalc.EnergyUtil.EnergyLibraryVersion)

            Dim home = main.NewHome()
            Assert.Same(main, home.MdiParent)
            Assert.NotNull(home.ThisAkWarmProject.Hm)
            Dim building = main.NewBuilding()
            Assert.Same(main, building.MdiParent)
            Assert.NotNull(building.ThisAkWarmProject.Bldg)

            Dim sample = ShellTests.Sample("Sample Home.hm2")
            Dim opened = Assert.IsType(Of AkWarmUI.Home)(main.OpenFile(sample))
            Assert.Equal(sample, opened.ThisAkWarmProject.FileName)
            ' A file already open is brought forward, not opened twice.
            Assert.Same(opened, main.OpenFile(sample))
            Assert.Equal(3, main.MdiChildren.Length)
        End Using
    End Sub

End Class
