''' <summary>
''' Each test drives the replace form end to end: it opens a Form1 through Desk, fills the text
''' boxes directly, clicks a button, then reads back files on disk, the form's labels and the
''' message texts Desk collected. Desk answers every modal dialog, so a click that raises a message
''' box returns instead of waiting for a user, and the message texts can be compared in order.
''' </summary>
Public Class ReplaceTests

    <Fact>
    Public Sub SelectSourceFolderPutsTheChosenFolderInSource()
        Dim folder As String = Desk.NewFolder()
        Using desk As New Desk
            Dim form As FastReplace.Form1 = desk.Open()
            ' Desk accepts the folder dialog that Button2 opens, so the path set here is the one
            ' the button takes as chosen.
            form.FolderBrowserDialog1.SelectedPath = folder
            form.Button2.PerformClick()
            Assert.Equal(folder, form.TextBox11.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReplaceChangesTheListedFilesOfTheWholeTree()
        Dim root As String = Desk.NewFolder()
        Directory.CreateDirectory(Path.Combine(root, "a", "b"))
        ' The tree covers each case: a match at the top, a match two folders down with an
        ' upper-case extension, a .txt outside the list, an .html with no match, and a file in
        ' code page 1252.
        File.WriteAllText(Path.Combine(root, "top.html"), "Hello World")
        File.WriteAllText(Path.Combine(root, "a", "b", "deep.CSS"), "hellllo colour")
        File.WriteAllText(Path.Combine(root, "a", "other.txt"), "hello colour")
        File.WriteAllText(Path.Combine(root, "a", "plain.html"), "nothing here")
        Dim ansi As Text.Encoding = Text.Encoding.GetEncoding(1252)
        File.WriteAllBytes(Path.Combine(root, "a", "ansi.html"), ansi.GetBytes("Café hello"))
        Using desk As New Desk
            Dim form As FastReplace.Form1 = desk.Open()
            form.TextBox11.Text = root
            form.TextBox12.Text = ".html; .css"
            ' Find texts are regular expressions matched without regard to case: HEL+O matches
            ' Hello and hellllo, colou?r matches colour. Both pairs apply to each file, so
            ' deep.CSS becomes Bye paint.
            form.TextBox1.Text = "HEL+O"
            form.TextBox2.Text = "Bye"
            form.TextBox3.Text = "colou?r"
            form.TextBox4.Text = "paint"
            form.Button1.PerformClick()
            Assert.Equal("Bye World", File.ReadAllText(Path.Combine(root, "top.html")))
            Assert.Equal("Bye paint", File.ReadAllText(Path.Combine(root, "a", "b", "deep.CSS")))
            Assert.Equal("hello colour", File.ReadAllText(Path.Combine(root, "a", "other.txt")))
            Assert.Equal("nothing here", File.ReadAllText(Path.Combine(root, "a", "plain.html")))
            ' Outside the match, the bytes must stay the same, so é is written back in its
            ' single-byte form.
            Assert.Equal(ansi.GetBytes("Café Bye"), File.ReadAllBytes(Path.Combine(root, "a", "ansi.html")))
            ' Three files change: top.html, deep.CSS and ansi.html. other.txt is skipped for its
            ' extension, and plain.html has no match.
            Assert.Equal("3 File(s) Has Been Modified.", form.Label13.Text)
            Assert.Equal({"Done!"}, desk.Messages)
        End Using
    End Sub

    <Theory>
    <InlineData("TextBox11", "", "Select Source Folder")>
    <InlineData("TextBox11", "no such folder", "Select Source Folder")>
    <InlineData("TextBox12", "", "Enter File's Extention")>
    <InlineData("TextBox1", "", "Atleast One Find What Neccessary For Operation")>
    <InlineData("TextBox1", "(hello", "parsing ""(hello"" - Not enough )'s.")>
    Public Sub ReplaceAsksForAMissingOrWrongInputAndTouchesNoFile(ByVal box As String, ByVal value As String, ByVal message As String)
        Dim root As String = Desk.NewFolder()
        File.WriteAllText(Path.Combine(root, "page.html"), "hello")
        Using desk As New Desk
            Dim form As FastReplace.Form1 = desk.Open()
            form.TextBox11.Text = root
            form.TextBox12.Text = ".html"
            form.TextBox1.Text = "hello"
            form.TextBox2.Text = "bye"
            ' The row's box is looked up by its control name among the form's controls and given
            ' the spoilt value. The last row gives an unbalanced regular expression, whose parser
            ' message is shown as it is.
            form.Controls(box).Text = value
            form.Button1.PerformClick()
            Assert.Equal({message}, desk.Messages)
            Assert.Equal("hello", File.ReadAllText(Path.Combine(root, "page.html")))
        End Using
    End Sub
End Class
