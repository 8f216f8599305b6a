Imports Microsoft.Win32

Public Class ProgramTests

    <Fact>
    Public Sub StartOpensFastReplaceAndFileCloseEndsTheProgram()
        Dim main As FastReplace.Form1 = Nothing
        Dim seen As String = Nothing
        ' The timer plays the user. Run blocks in the message loop of the test's thread, so the
        ' checks and the close must happen from a Tick inside that loop. Stopping the timer first
        ' keeps a later tick from running them again.
        Dim user As New Timer With {.Interval = 100}
        AddHandler user.Tick, Sub()
                                  user.Stop()
                                  main = Application.OpenForms.OfType(Of FastReplace.Form1)().Last()
                                  seen = main.Text & " " & main.lblversion.Text & " tray:" & main.NotifyIcon1.Visible
                                  main.CloseToolStripMenuItem1.PerformClick()
                              End Sub
        user.Start()
        ' Run returns only once the close menu item ends the application; until then the test
        ' stays on this line.
        Call New FastReplace.My.MyApplication().Run(New String() {})
        Assert.Equal("Fast Replace v 2.4 tray:True", seen)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClosingSavesTheInputsAndTheNextStartFillsThemBack()
        ' A fresh GUID in the find text means a value saved by an earlier run cannot make the
        ' assertions pass.
        Dim inputs() As String = {"find " & Guid.NewGuid().ToString(), "replace", Desk.NewFolder(), ".vb"}
        Using desk As New Desk
            Dim first As FastReplace.Form1 = desk.Open()
            first.TextBox1.Text = inputs(0)
            first.TextBox2.Text = inputs(1)
            first.TextBox11.Text = inputs(2)
            first.TextBox12.Text = inputs(3)
            first.CloseToolStripMenuItem.PerformClick()
            ' The first form's close has already written the find text to the current user's
            ' registry key before any second form exists.
            Assert.Equal(inputs(0), Registry.CurrentUser.OpenSubKey("Software\ObreTix\Zipit").GetValue("Text2Find"))

            Dim second As FastReplace.Form1 = desk.Open()
            ' The second form's Load fills all four boxes back from what the first form saved, in
            ' the same order.
            Assert.Equal(inputs, {second.TextBox1.Text, second.TextBox2.Text, second.TextBox11.Text, second.TextBox12.Text})
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheHelpPageOfTheProgramFolder()
        Using desk As New Desk
            desk.Open().AboutToolStripMenuItem.PerformClick()
            Assert.True(Application.OpenForms.OfType(Of FastReplace.Form2)().Single().Visible)
            ' Besides the About form being visible, only the presence of the help page under the
            ' fastreplace folder beside the test binaries is checked.
            Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fastreplace", "index.html")))
        End Using
    End Sub
End Class
