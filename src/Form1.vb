Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Windows form that walks a chosen folder tree and rewrites each file whose extension is listed,
''' applying up to five case-insensitive regular-expression find/replace pairs in turn, while
''' NumberOfFiles counts the files written. On load it checks a local marker file and two remote
''' text files, then restores a few text box values from a per-user registry key, which are saved
''' again when the form closes.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Count of files rewritten in the current run; reset on load and at the start of
    ''' Button1_Click, and increased only by FindAndReplace when it actually writes a file.
    ''' </summary>
    Private NumberOfFiles As Integer

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        FolderBrowserDialog1.ShowDialog()
        ' If the dialog is cancelled, SelectedPath keeps its previous value, so the box gets the
        ' last chosen path or stays as it was.
        TextBox11.Text = FolderBrowserDialog1.SelectedPath

    End Sub
    ''' <summary>
    ''' Recursive depth-first walk that handles the files of TargetDirectory first, then calls
    ''' itself for each subdirectory, so the whole tree below the start folder is visited.
    ''' </summary>
    Public Sub ReplaceInDirectory(ByVal TargetDirectory As String)
        Dim extensions() As String
        Dim m As Integer
        Dim directoryList As String()
        Dim fileEntries As String()
        ' A folder whose files cannot be listed is skipped together with all its subfolders,
        ' because the method returns before reaching GetDirectories.
        Try
            fileEntries = Directory.GetFiles(TargetDirectory)
        Catch ex As UnauthorizedAccessException
            Return
        End Try
        Dim extensionList As String
        Dim entryName As String
        Dim Parts() As String
        extensionList = TextBox12.Text
        ' Entries are separated by semicolons and include their leading dot, e.g. ".txt; .HTML"
        ' gives ".txt" and " .HTML"; each entry is trimmed, blank entries are ignored and the
        ' comparison ignores case.
        extensions = Split(extensionList, ";")
        For Each entryName In fileEntries


            ' InStr is 1-based, so this needs a dot after the first character of the full path;
            ' the last piece after splitting on "." acts as the extension, e.g. C:\dir\notes.TXT
            ' gives "TXT", which becomes ".txt" and matches the entry ".txt".
            If InStr(entryName, ".", CompareMethod.Text) > 1 Then
                Parts = Split(entryName, ".")
                For m = 0 To UBound(extensions)
                    If Not Trim(extensions(m)) = "" Then
                        If "." & Parts(UBound(Parts)).ToLower = Trim(extensions(m)).ToLower Then
                            ' The loop does not stop after a match, so a repeated entry such as
                            ' ".txt;.txt" sends the same file through FindAndReplace twice.
                            FindAndReplace(entryName)

                        End If
                    End If
                Next
            End If

        Next

        directoryList = Directory.GetDirectories(TargetDirectory)


        For Each entryName In directoryList

            ReplaceInDirectory(entryName)
        Next

    End Sub


    ''' <summary>
    ''' Reads FName, applies the five pairs in order with each one seeing the result of the previous
    ''' one, and writes the text back in the encoding it was read with only when at least one
    ''' pattern matched.
    ''' </summary>
    Public Sub FindAndReplace(ByVal FName As String)

        Dim oldTxt As String
        Dim oldTxt2 As String
        Dim oldTxt3 As String
        Dim oldTxt4 As String
        Dim oldTxt5 As String

        Dim newTxt As String
        Dim newTxt2 As String
        Dim newTxt3 As String
        Dim newTxt4 As String
        Dim newTxt5 As String

        Dim options As System.Text.RegularExpressions.RegexOptions
        oldTxt = TextBox1.Text
        newTxt = TextBox2.Text

        oldTxt2 = TextBox3.Text
        newTxt2 = TextBox4.Text

        oldTxt3 = TextBox5.Text
        newTxt3 = TextBox6.Text

        oldTxt4 = TextBox7.Text
        newTxt4 = TextBox8.Text

        oldTxt5 = TextBox9.Text
        newTxt5 = TextBox10.Text




        ' The Find boxes are regular expressions, so characters such as "." or "(" keep their
        ' regex meaning, and replacement text may use group references such as $1.
        options = System.Text.RegularExpressions.RegexOptions.IgnoreCase

        If FName <> "" Then

            If IO.File.Exists(FName) Then
                Dim modified As Integer
                Dim sValue As String

                Dim reader As IO.StreamReader
                Dim writer As IO.StreamWriter
                Dim encoding As System.Text.Encoding
                modified = 0
                ' UTF8Encoding(False, True) throws on invalid byte sequences, which lets the Catch
                ' detect a file that is not valid UTF-8 and reread it with the system ANSI code
                ' page.
                reader = New IO.StreamReader(FName, New System.Text.UTF8Encoding(False, True))
                Try
                    sValue = reader.ReadToEnd
                Catch ex As System.Text.DecoderFallbackException
                    reader.Close()
                    reader = New IO.StreamReader(FName, System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage))
                    sValue = reader.ReadToEnd
                End Try
                ' Captured before closing so the writer reuses it; a file read as UTF-8 without a
                ' byte order mark is written back without one, since the first encoding was
                ' created with False.
                encoding = reader.CurrentEncoding

                reader.Close()
                reader.Dispose()

                ' The first pair has no empty check because Button1_Click refuses to start with an
                ' empty TextBox1; the later pairs are skipped when their Find box is empty.
                If System.Text.RegularExpressions.Regex.IsMatch(sValue, oldTxt, options) = True Then
                    modified = 1
                    sValue = System.Text.RegularExpressions.Regex.Replace(sValue, oldTxt, newTxt, options)
                End If
                If oldTxt2 <> "" AndAlso System.Text.RegularExpressions.Regex.IsMatch(sValue, oldTxt2, options) = True Then
                    modified = 1
                    sValue = System.Text.RegularExpressions.Regex.Replace(sValue, oldTxt2, newTxt2, options)

                End If
                If oldTxt3 <> "" AndAlso System.Text.RegularExpressions.Regex.IsMatch(sValue, oldTxt3, options) = True Then
                    modified = 1
                    sValue = System.Text.RegularExpressions.Regex.Replace(sValue, oldTxt3, newTxt3, options)
                End If
                If oldTxt4 <> "" AndAlso System.Text.RegularExpressions.Regex.IsMatch(sValue, oldTxt4, options) = True Then
                    modified = 1
                    sValue = System.Text.RegularExpressions.Regex.Replace(sValue, oldTxt4, newTxt4, options)
                End If

                If oldTxt5 <> "" AndAlso System.Text.RegularExpressions.Regex.IsMatch(sValue, oldTxt5, options) = True Then
                    modified = 1
                    sValue = System.Text.RegularExpressions.Regex.Replace(sValue, oldTxt5, newTxt5, options)
                End If
                ' Example: a file holding "Foo" with the pair foo→bar is rewritten as "bar" and
                ' counted once; a file with no match is not opened for writing at all.
                If modified = 1 Then
                    ' Setting the attributes to Archive alone also clears ReadOnly, Hidden and
                    ' System, so such files can be overwritten by the StreamWriter.
                    File.SetAttributes(FName, IO.FileAttributes.Archive)
                    writer = New IO.StreamWriter(FName, False, encoding)
                    writer.Write(sValue)
                    writer.Close()

                    NumberOfFiles += 1
                    ' The walk runs on the UI thread without yielding, so this running text may
                    ' not repaint until the run finishes.
                    Label13.Text = NumberOfFiles & " File(s) Has Been Modified And So Far..."
                End If

            Else

            End If

        End If

    End Sub

    ''' <summary>
    ''' Starts a run only when the folder exists, an extension list is given and the first Find text
    ''' is non-empty and parses as a regex.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Trim(TextBox11.Text) = "" OrElse Not Directory.Exists(TextBox11.Text) Then
            MsgBox("Select Source Folder", MsgBoxStyle.Critical)
            Button2.Focus()
            Return
        End If
        If Trim(TextBox12.Text) = "" Then
            MsgBox("Enter File's Extention", MsgBoxStyle.Critical)
            Return
        End If
        If TextBox1.Text = "" Then
            MsgBox("Atleast One Find What Neccessary For Operation", MsgBoxStyle.Critical)
            TextBox1.Focus()
            Return
        End If
        Try
            ' Constructing the Regex throws ArgumentException for malformed syntax, so an error in
            ' the first Find box is reported before any file is touched.
            Dim pattern As New System.Text.RegularExpressions.Regex(TextBox1.Text)
        Catch ex As ArgumentException
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            TextBox1.Focus()
            Return
        End Try

        Button1.Enabled = False
        ProgressBar1.Value = 1
        ProgressBar1.Visible = True
        ' Reset so the final message counts only this run.
        NumberOfFiles = 0

        ' Runs synchronously; the button stays disabled until the whole tree has been processed.
        ReplaceInDirectory(TextBox11.Text)
        Label13.Text = NumberOfFiles & " File(s) Has Been Modified."
        ProgressBar1.Visible = False
        Button1.Enabled = True
        MsgBox("Done!", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Order of calls: the local marker check and the remote check run first and either may close
    ''' the form, before saved values are restored from the registry.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        readfile()
        KillApp()
        MenuUpdate()
        LoadFormFromRegistry()
        ProgressBar1.Visible = False
        Label13.Text = ""
        NumberOfFiles = 0
    End Sub

    ''' <summary>
    ''' Closes the form with a message when the marker file written by KillApp exists in the user's
    ''' Documents folder, so the check keeps working on later starts without a network connection;
    ''' any exception here is ignored.
    ''' </summary>
    Private Sub readfile()
        Dim StrText As String

        Try


            StrText = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            If System.IO.File.Exists(StrText + "\zindex.dat") Then
                MsgBox("The Application has been killed by ObreTix, Please uninstall.")
                Me.Close()
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub pb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb1.Click
        ' Opens a fixed web page in the default browser through the shell.
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
    End Sub

    ''' <summary>
    ''' Downloads a text file and shows the Update Available menu item when that text does not
    ''' contain Application.ProductVersion; on any exception the item is left as it was.
    ''' </summary>
    Public Sub MenuUpdate()
        Try


        Dim StrText As String
        Dim version As String

        Dim dst As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create("http://www.obretix.example/update/updatefandr.txt")
        Dim dr As System.Net.HttpWebResponse
        dr = dst.GetResponse
        Dim sr As IO.StreamReader
        sr = New IO.StreamReader(dr.GetResponseStream)

        StrText = sr.ReadToEnd
        sr.Close()
        version = Application.ProductVersion

    If StrText.Contains(version) Then
    Else

                UpdateAvailableToolStripMenuItem.Visible = True
    End If

        Catch ex As Exception

        End Try
        End Sub

    ''' <summary>
    ''' Downloads a text file and, when it contains "endit", shows a message, writes the marker file
    ''' that readfile checks and closes the form; any exception, including no network, is ignored
    ''' and startup continues.
    ''' </summary>
    Public Sub KillApp()
        Try


        Dim strText As String
        Dim StrFromfile As String
        Dim dst As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create("http://www.obretix.example/update/endfandr.txt")
        Dim dr As System.Net.HttpWebResponse
        dr = dst.GetResponse
        Dim sr As IO.StreamReader
        sr = New IO.StreamReader(dr.GetResponseStream)
        StrFromfile = sr.ReadToEnd
        sr.Close()
        strText = "endit"

    If StrFromfile.Contains(strText) Then
            Dim strFullPath As String
            strFullPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            MsgBox("The Application has been killed by ObreTix, Please uninstall.")
            My.Computer.FileSystem.WriteAllText(strFullPath + "\zindex.dat", "endit", False)
            Me.Close()

        Else

    End If

        Catch ex As Exception

        End Try
        End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdates()
    End Sub

    ''' <summary>
    ''' Same version test as MenuUpdate but reports the result to the user; every exception, not
    ''' only a network failure, produces the not-connected message.
    ''' </summary>
    Public Sub CheckForUpdates()
        Try
        Dim StrText As String
        Dim version As String

        Dim dst As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create("http://www.obretix.example/update/updatefandr.txt")
        Dim dr As System.Net.HttpWebResponse
        dr = dst.GetResponse
        Dim sr As IO.StreamReader
        sr = New IO.StreamReader(dr.GetResponseStream)

        StrText = sr.ReadToEnd
        sr.Close()
        version = Application.ProductVersion

    If StrText.Contains(version) Then
        MsgBox("You are using the most current version of the software.")
    Else

            MsgBox("There is a new update click ok to download now.")
            System.Diagnostics.Process.Start("http://www.obretix.example/update/updatefandr.zip")

        End If

        Catch ex As Exception


            MsgBox(" You are not connected to the internet. Please connect before updating!")

        End Try
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem1.Click
        CheckForUpdates()

    End Sub

    Private Sub UpdateAvailableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateAvailableToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.obretix.example/update/updatefandr.zip")
    End Sub

    ''' <summary>
    ''' Subkey under HKEY_CURRENT_USER that holds the saved form values.
    ''' </summary>
    Dim AppRegyPath As String = "Software\ObreTix\Zipit"

    Dim _appCuKey As RegistryKey
    ''' <summary>
    ''' Opens the subkey writable on first use, creating it if it does not exist, and caches the
    ''' handle for the life of the form.
    ''' </summary>
    Public ReadOnly Property AppCuKey() As RegistryKey
        Get
            If _appCuKey Is Nothing Then
                _appCuKey = Registry.CurrentUser.OpenSubKey(AppRegyPath, True)
                If _appCuKey Is Nothing Then
                    _appCuKey = Registry.CurrentUser.CreateSubKey(AppRegyPath)
                End If
            End If
            Return _appCuKey
        End Get
    End Property

    ''' <summary>
    ''' Value names used under the subkey.
    ''' </summary>
    Dim rvn_ZipFile As String = "zipfile"
    Dim rvn_SourceDir As String = "dirToZip"
    Dim rvn_txtfind As String = "Text2Find"
    Dim rvn_txtreplace As String = "Text2Replace"
    Dim rvn_txtextention As String = "TextExtention"

    ''' <summary>
    ''' Only non-empty boxes are written, so clearing a box leaves the older stored value in place
    ''' and the next start restores it.
    ''' </summary>
    Private Sub SaveFormToRegistry()

        ' Save registry
        If AppCuKey IsNot Nothing Then
            If Not String.IsNullOrEmpty(TextBox1.Text) Then
                AppCuKey.SetValue(rvn_txtfind, TextBox1.Text)
            End If
            If Not String.IsNullOrEmpty(TextBox2.Text) Then
                AppCuKey.SetValue(rvn_txtreplace, TextBox2.Text)
            End If
            If Not String.IsNullOrEmpty(TextBox11.Text) Then
                AppCuKey.SetValue(rvn_SourceDir, TextBox11.Text)
            End If
            If Not String.IsNullOrEmpty(TextBox12.Text) Then
                AppCuKey.SetValue(rvn_txtextention, TextBox12.Text)
            End If

        End If

    End Sub

    ''' <summary>
    ''' GetValue returns Nothing for a missing name, which IsNullOrEmpty treats as absent, so each
    ''' control keeps its designer value until something has been saved.
    ''' </summary>
    Private Sub LoadFormFromRegistry()
        If AppCuKey IsNot Nothing Then
            Dim tempString As String

            tempString = AppCuKey.GetValue(rvn_ZipFile)
            If Not String.IsNullOrEmpty(tempString) Then
            End If

            tempString = AppCuKey.GetValue(rvn_SourceDir)
            If Not String.IsNullOrEmpty(tempString) Then
                TextBox11.Text = tempString
            End If

            tempString = AppCuKey.GetValue(rvn_txtfind)
            If Not String.IsNullOrEmpty(tempString) Then
                TextBox1.Text = tempString
            End If
            tempString = AppCuKey.GetValue(rvn_txtreplace)
            If Not String.IsNullOrEmpty(tempString) Then
                TextBox2.Text = tempString
            End If
            tempString = AppCuKey.GetValue(rvn_txtextention)
            If Not String.IsNullOrEmpty(tempString) Then
                TextBox12.Text = tempString
            End If
        End If

    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs for every close that reaches FormClosing, including the two Close menu items.
        SaveFormToRegistry()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows Form2 modelessly, so the main form stays usable.
        Form2.Show()

    End Sub
End Class
