Public Class ReplaceTests

    <Fact>
    Public Sub SelectSourceFolderPutsTheChosenFolderInSource()
        Dim folder As String = Desk.NewFolder()
        Using desk As New Desk
            Dim form As FastReplace.Form1 = desk.Open()
            form.FolderBrowserDialog1.SelectedPath = folder
            form.Button2.PerformClick()
            Assert.Equal(folder, form.TextBox11.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReplaceChangesTheListedFilesOfTheWholeTree()
        Dim root As String = Desk.NewFolder()
        Directory.CreateDirectory(Path.Combine(root, "a", "b"))
        File.WriteAllText(Path.Combine(root, "top.html"), "Hello World")
        File.WriteAllText(Path.Combine(root, "a", "b", "deep.CSS"), "hellllo colour")
        File.WriteAllText(Path.Combine(root, "a", "other.txt"), "hello colour")
        File.WriteAllText(Path.Combine(root, "a", "plain.html"), "nothing here")
        Using desk As New Desk
            Dim form As FastReplace.Form1 = desk.Open()
            form.TextBox11.Text = root
            form.TextBox12.Text = ".html; .css"
            form.TextBox1.Text = "HEL+O"
            form.TextBox2.Text = "Bye"
            form.TextBox3.Text = "colou?r"
            form.TextBox4.Text = "paint"
            form.Button1.PerformClick()
            Assert.Equal("Bye World", File.ReadAllText(Path.Combine(root, "top.html")))
            Assert.Equal("Bye paint", File.ReadAllText(Path.Combine(root, "a", "b", "deep.CSS")))
            Assert.Equal("hello colour", File.ReadAllText(Path.Combine(root, "a", "other.txt")))
            Assert.Equal("nothing here", File.ReadAllText(Path.Combine(root, "a", "plain.html")))
            Assert.Equal("2 File(s) Has Been Modified.", form.Label13.Text)
            Assert.Equal({"Done!"}, desk.Messages)
        End Using
    End Sub

    <Theory>
    <InlineData("TextBox11", "Select Source Folder")>
    <InlineData("TextBox12", "Enter File's Extention")>
    <InlineData("TextBox1", "Atleast One Find What Neccessary For Operation")>
    Public Sub ReplaceAsksForAMissingInputAndTouchesNoFile(ByVal emptyBox As String, ByVal message As String)
        Dim root As String = Desk.NewFolder()
        File.WriteAllText(Path.Combine(root, "page.html"), "hello")
        Using desk As New Desk
            Dim form As FastReplace.Form1 = desk.Open()
            form.TextBox11.Text = root
            form.TextBox12.Text = ".html"
            form.TextBox1.Text = "hello"
            form.TextBox2.Text = "bye"
            form.Controls(emptyBox).Text = ""
            form.Button1.PerformClick()
            Assert.Equal({message}, desk.Messages)
            Assert.Equal("hello", File.ReadAllText(Path.Combine(root, "page.html")))
        End Using
    End Sub
End Class
