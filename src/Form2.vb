''' <summary>
''' Shows a help page from the program's folder in an embedded browser when the form loads, and
''' opens a website from a button.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The help page lies in the program's folder.
        WebBrowser1.Navigate(Application.StartupPath + "\fastreplace\index.html")
    End Sub

    Private Sub btnvisit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvisit.Click

        ' Starts the address through the shell, so it opens in the system's default browser, not
        ' the embedded one.
        System.Diagnostics.Process.Start("http://www.studio.example")

    End Sub
End Class
