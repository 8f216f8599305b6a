Public Class UpdateTests

    Private Const Killed As String = "The Application has been killed by ObreTix, Please uninstall."
    Private Const Offline As String = " You are not connected to the internet. Please connect before updating!"
    ''' <summary>
    ''' The marker is written when the served end text is endit, and its presence kills later starts
    ''' as well.
    ''' </summary>
    Private ReadOnly Marker As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "zindex.dat")

    ' Nothing served: the site is unreachable.
    <Theory>
    <InlineData("2.5.0.0", True)>
    <InlineData("2.4.0.0", False)>
    <InlineData(Nothing, False)>
    Public Sub StartShowsUpdateAvailableWhenTheSiteHoldsAnotherVersion(ByVal served As String, ByVal shown As Boolean)
        ' Only a served version other than the running one shows the menu item; an unreachable
        ' site hides it as the current version does.
        Using site As New Site(If(served Is Nothing, {}, {"updatefandr.txt", served})), desk As New Desk
            Assert.Equal(shown, desk.Open().UpdateAvailableToolStripMenuItem.Visible)
        End Using
    End Sub

    ' On Mono, opening the download address fails, and the Catch's message follows.
    <Theory>
    <InlineData("2.4.0.0", False, "You are using the most current version of the software.")>
    <InlineData("2.5.0.0", True, "There is a new update click ok to download now.|" & Offline)>
    <InlineData(Nothing, False, Offline)>
    Public Sub CheckForUpdatesSaysWhetherTheVersionIsCurrent(ByVal served As String, ByVal fromTray As Boolean, ByVal messages As String)
        Using site As New Site(If(served Is Nothing, {}, {"updatefandr.txt", served})), desk As New Desk
            Dim form As FastReplace.Form1 = desk.Open()
            ' Messages from Load are dropped, so only those of the clicked check are compared.
            desk.Messages.Clear()
            If fromTray Then form.CheckForUpdatesToolStripMenuItem.PerformClick() Else form.CheckForUpdatesToolStripMenuItem1.PerformClick()
            Assert.Equal(messages, String.Join("|", desk.Messages))
        End Using
    End Sub

    <Fact>
    Public Sub EnditKillsTheProgramAtThisAndEveryLaterStart()
        Try
            Using desk As New Desk
                Using site As New Site("updatefandr.txt", "2.4.0.0", "endfandr.txt", "endit")
                    Dim form As FastReplace.Form1 = desk.Open()
                    Assert.True(form.IsDisposed)
                End Using
                Assert.True(File.Exists(Marker))
                ' The first site is already disposed and this one serves nothing, so the second
                ' kill can come only from the marker file.
                Using site As New Site()
                    Assert.True(desk.Open().IsDisposed)
                End Using
                Assert.Equal({Killed, Killed}, desk.Messages)
            End Using
        Finally
            ' Deleting the marker here, even after a failure, keeps it from killing the forms of
            ' later tests.
            File.Delete(Marker)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutEnditTheProgramRuns()
        Using site As New Site("updatefandr.txt", "2.4.0.0", "endfandr.txt", "keep going"), desk As New Desk
            Assert.True(desk.Open().Visible)
            Assert.Empty(desk.Messages)
            ' A served end text other than endit leaves no marker behind.
            Assert.False(File.Exists(Marker))
        End Using
    End Sub
End Class
