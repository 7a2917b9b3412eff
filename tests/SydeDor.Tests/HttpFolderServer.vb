Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Serves a folder with python3 -m http.server on 127.0.0.1 and a free port, stopped on Dispose.
''' </summary>
Public Class HttpFolderServer
    Implements IDisposable

    Private ReadOnly server As Process
    Public ReadOnly url As String

    Public Sub New(ByVal folder As String)
        ' Port 0 lets the system choose a free port, which freePort then releases for the child
        ' process to bind.
        Dim port As Integer = freePort()
        url = "http://127.0.0.1:" & port
        ' Both output streams are redirected and read asynchronously, so the child never stalls on
        ' a full pipe.
        server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory """ & folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        server.BeginOutputReadLine()
        server.BeginErrorReadLine()
        ' Connection attempts are repeated every 100 ms. After 15 seconds the last SocketException
        ' is rethrown.
        Dim until As Date = Now.AddSeconds(15)
        Do
            Try
                Using c As New TcpClient("127.0.0.1", port)
                    Exit Do
                End Using
            Catch ex As SocketException
                If Now > until Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Shared Function freePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server is killed if still running, then waited for up to five seconds.
        If Not server.HasExited Then server.Kill()
        server.WaitForExit(5000)
    End Sub
End Class
