Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly F As New frmFindPoly()

    Public Sub New()
        F.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        F.Dispose()
    End Sub

    <Fact>
    Public Sub MainWindowOpensAndLoadRuns()
        Assert.True(F.Visible)
        Assert.Same(F, Module1.F1)
        Assert.Equal(IO.Directory.GetCurrentDirectory() + "\Findpoly.chm", F.HelpProvider1.HelpNamespace)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndDateAndClosesOnEnterOrEscape()
        For Each key As Char In {ChrW(27), ChrW(13)}
            Dim text As String = ""
            Answer(Sub() F.btnAbout.PerformClick(),
                   Sub(about)
                       text = Shown(about)
                       Press(about, key)
                   End Sub)
            Assert.Contains("Find Poly", text)
            Assert.Contains("1.06", text)
            Assert.Contains("March 6, 2005", text)
            Assert.Equal(1, Application.OpenForms.Count)
        Next
    End Sub

    <Fact>
    Public Sub HelpIsEnabledOnlyWithTheHelpFileInTheWorkingFolder()
        Assert.True(F.btnHelp.Enabled)
        Dim folder As String = IO.Directory.GetCurrentDirectory()
        IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
        Try
            Using other As New frmFindPoly()
                other.Show()
                Assert.False(other.btnHelp.Enabled)
            End Using
        Finally
            IO.Directory.SetCurrentDirectory(folder)
        End Try
    End Sub

End Class
