Imports System.Collections
Imports System.Net
Imports System.Net.Sockets
Imports SydeDor.ELROREX_Drucker

''' <summary>
''' OMSI_Client against a loopback listener standing in for the simulator.
''' </summary>
Public Class SimulatorClientTests
    <Fact>
    Public Sub ClientRaisesEventsFromSimulatorLines()
        ' Port 0 picks a free port, and the test itself plays the simulator on it.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim events As New Concurrent.ConcurrentQueue(Of String)
        Dim client As New OMSI_Client("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        AddHandler client.activeChanged, Sub(s) events.Enqueue("active " & s)
        AddHandler client.pauseChanged, Sub(s) events.Enqueue("pause " & s)
        AddHandler client.timeChanged, Sub(d) events.Enqueue("time " & d.ToString("yyyy-MM-dd HH:mm:ss"))
        AddHandler client.scheduleChanged, Sub(s) events.Enqueue("schedule " & s)
        Using sim As TcpClient = listener.AcceptTcpClient()
            Dim reader As New IO.StreamReader(sim.GetStream)
            ' Once connected, the client first sends the line "unknown".
            Assert.Equal("unknown", reader.ReadLine)
            Dim writer As New IO.StreamWriter(sim.GetStream) With {.AutoFlush = True, .NewLine = vbCrLf}
            ' Each command should raise exactly one event. The expected values show /time 360000
            ' as 10:00:00 and /doy 100 moving the date to the hundredth day while keeping the
            ' time. /year then only changes the year.
            For Each line As String In {"/active 1", "/pause 1", "/time 360000", "/doy 100", "/year 2026", "/schedule_active 1", "/pause 0"}
                writer.WriteLine(line)
            Next
            ' Seven commands give seven events. Closing the simulator's side must add an eighth,
            ' active False.
            waitFor(events, 7)
        End Using
        listener.Stop()
        waitFor(events, 8)
        ' The extra wait would let any ninth event arrive before the exact comparison. waitFor
        ' only waits and never fails the test itself.
        Threading.Thread.Sleep(300)
        Assert.Equal({"active True", "pause True", "time 0001-01-01 10:00:00", "time 0001-04-10 10:00:00", "time 2026-04-10 10:00:00", "schedule True", "pause False", "active False"}, events.ToArray)
    End Sub

    <Fact>
    Public Sub ProgramEndsWhileTheClientIsConnected()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim file As String = IO.Path.Combine(tempDir(), "TVB.ent")
        ' A minimal company file that has only a short name.
        Call New Enterprise With {.shortname = "TVB"}.save(file)
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SydeDor.Example.exe")
        ' Runs the example under mono with the company file, the host and the listener's port.
        Dim example As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & file & """ 127.0.0.1 " & CType(listener.LocalEndpoint, IPEndPoint).Port) With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        example.BeginOutputReadLine()
        Try
            Using sim As TcpClient = listener.AcceptTcpClient()
                ' Enter ends the example while the simulator keeps the connection open.
                example.StandardInput.WriteLine()
                Assert.True(example.WaitForExit(10000))
            End Using
        Finally
            If Not example.HasExited Then example.Kill()
            listener.Stop()
        End Try
    End Sub

    Private Sub waitFor(ByVal events As Concurrent.ConcurrentQueue(Of String), ByVal count As Integer)
        Dim until As Date = Now.AddSeconds(10)
        Do While events.Count < count AndAlso Now < until
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Class
