Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

' The forms share one display and the program's registry key and Documents: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms in the test's thread as a user would: each modal dialog is answered,
' a message box with OK (its text kept in Messages), another dialog with its accept button.
Public Class Desk
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answerer As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler Answerer.Tick, AddressOf Answer
        Answerer.Start()
    End Sub

    ' A new Form1 shown as the program shows it: its Load runs.
    Public Function Open() As FastReplace.Form1
        Dim form As New FastReplace.Form1
        form.Show()
        Return form
    End Function

    Public Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "fastreplace-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.DialogResult = DialogResult.None).ToList()
            If dialog.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                dialog.DialogResult = DialogResult.OK
            Else
                CType(dialog.AcceptButton, Button).PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
    End Sub
End Class

' The update-site stand-in serving a folder of its own, reached as http_proxy makes the program
' reach it. Without files, and once disposed, nothing listens: the site is unreachable.
Public Class Site
    Implements IDisposable

    Private ReadOnly Server As Process

    Public Sub New(ByVal ParamArray nameThenText() As String)
        Dim port As Integer = PointProxyAtFreePort()
        If nameThenText.Length = 0 Then Return
        Dim folder As String = Desk.NewFolder()
        For i As Integer = 0 To nameThenText.Length - 1 Step 2
            File.WriteAllText(Path.Combine(folder, nameThenText(i)), nameThenText(i + 1))
        Next
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateSite.exe")
        Server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & folder & """ " & port) With {.UseShellExecute = False})
        Dim deadline As Date = Date.Now.AddSeconds(20)
        Do
            Try
                Using probe As New TcpClient("127.0.0.1", port)
                End Using
                Return
            Catch ex As SocketException When Date.Now < deadline
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    ' Mono's requests hang at a port whose server has gone: the next ones go to a fresh port.
    Private Shared Function PointProxyAtFreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
        Return port
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Server Is Nothing Then Return
        Server.Kill()
        PointProxyAtFreePort()
    End Sub
End Class
