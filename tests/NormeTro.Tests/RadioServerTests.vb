Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports SydeDor.ELROREX_Drucker

''' <summary>
''' The radio (with the query server stand-in), the about view and the link Server over loopback.
''' </summary>
Public Class RadioServerTests
    ''' <summary>
    ''' Polls the condition every 10 ms while pumping the message queue, so work queued for the UI
    ''' thread can run. After five seconds it stops, and the final Assert fails if the condition is
    ''' still false.
    ''' </summary>
    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(5)
        Do Until cond() OrElse Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        ' The condition is checked again instead of reusing the loop's result, so a condition that
        ' became true exactly at the deadline still passes.
        Assert.True(cond())
    End Sub

    <Fact>
    Public Sub Radio_PlaysTheStationsAddressFromTheQueryServer_AndStops()
        ' Standard output is redirected because its first line becomes the Server setting below.
        ' ReadLine blocks until the process writes that line.
        Dim qs As New Process With {.StartInfo = New ProcessStartInfo("python3", "query_server.py 0") With {
            .WorkingDirectory = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "queryserver"),
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}}
        qs.Start()
        ' The original writer is kept so Finally can restore it. Everything printed between SetOut
        ' and that restore is collected in out for the assertions.
        Dim console0 As IO.TextWriter = Console.Out
        Dim out As New IO.StringWriter
        Try
            NormeTro.My.MySettings.Default.Server = qs.StandardOutput.ReadLine()
            Dim f1 As New NormeTro.Form1
            ' Labels have no PerformClick, so Click raises OnClick through reflection. The click
            ' has to put gui_radio into Panel2.
            Click(f1.mv.lbl_radio)
            Dim r As NormeTro.Radio = f1.mv.gui_radio
            Assert.True(f1.mv.Panel2.Controls.Contains(r))
            Console.SetOut(out)
            r.txt_radio.Text = "Radio Eins"
            Click(r.cmd_start)
            Assert.Equal("http://streams.example.org/radioeins.mp3", r.lbl_url.Text)
            Assert.Matches("stream (\d+) plays http://streams.example.org/radioeins.mp3", out.ToString)
            Click(r.cmd_stop)
            Assert.Contains("stopped (http://streams.example.org/radioeins.mp3)", out.ToString)
            Assert.Equal("Radio aus", r.lbl_state.Text)
            ' Every stream made for the station is freed again.
            Assert.Equal(Regex.Matches(out.ToString, "created for").Count, Regex.Matches(out.ToString, "freed").Count)
            ' A station the server does not know plays nothing.
            r.txt_radio.Text = "Unbekannt"
            Click(r.cmd_start)
            Assert.Equal("Sender nicht gefunden", r.lbl_state.Text)
            ' The negative lookahead fails on any "plays" whose address is not the known
            ' station's, so the unknown station must not have started a stream.
            Assert.DoesNotMatch("plays (?!http://streams.example.org/radioeins)", out.ToString)
        Finally
            Console.SetOut(console0)
            ' Kill and WaitForExit run even after a failed assertion, so the process has ended
            ' before the next test.
            qs.Kill()
            qs.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsNameAndVersion()
        Dim f1 As New NormeTro.Form1
        Click(f1.mv.lbl_about)
        Assert.True(f1.mv.Panel2.Controls.Contains(f1.mv.gui_about))
        Assert.Equal("NormeTro", f1.mv.gui_about.lbl_name.Text)
        Assert.Equal("Version 1.0.0.0", f1.mv.gui_about.lbl_version.Text)
    End Sub

    <Fact>
    Public Sub Server_CommandsOverLoopbackActOnTheDisplay_AndThePositionGoesBack()
        ' serverport is set before Form1 exists, and the client below connects to that same
        ' setting.
        useFreeServerPort()
        ' With a Windows Forms context on this thread, work the display posts to it runs here
        ' during WaitFor's DoEvents.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)

        Dim ent As New SydeDor.ELROREX_Drucker.Enterprise With {.shortname = "RTV"}
        Dim dest As New Destination(1, "Bahnhof", "Bahnhof", "Bahnhof", "", False, ent)
        Dim circ As New Circulation("5", "01", New List(Of linestation), False, dest, Nothing, 0, "5", ent)
        For Each name As String In {"Markt", "Rathaus", "Schule", "Bahnhof"}
            circ.way.Add(New linestation(New Station("Stadt", name, False, 1, ent), 0, "A", circ))
        Next
        ent.circulations.Add(circ)

        Dim f1 As New NormeTro.Form1
        f1.enterprise = ent
        f1.mv.gui_rbl.linecirc = circ
        Using sim As New TcpClient("127.0.0.1", NormeTro.My.MySettings.Default.serverport)
            sim.ReceiveTimeout = 5000
            Dim r As New IO.StreamReader(sim.GetStream)
            Dim w As New IO.StreamWriter(sim.GetStream) With {.AutoFlush = True}
            ' On connect the server sends four lines in this order: enterprise, line and run,
            ' position 0, timediff 0.
            Assert.Equal({"/enterprise RTV", "/line 5 01", "/position 0", "/timediff 0"}, {r.ReadLine, r.ReadLine, r.ReadLine, r.ReadLine})

            w.WriteLine("/next")
            ' Commands take effect asynchronously, so each wait is for the visible result: /next
            ' moves actstop from 0 to 1, and /last moves it back to 0.
            WaitFor(Function() f1.mv.gui_rbl.actstop = 1)
            w.WriteLine("/last")
            WaitFor(Function() f1.mv.gui_rbl.actstop = 0)
            w.WriteLine("/ibis")
            WaitFor(Function() f1.pan_main.Controls.OfType(Of NormeTro.Load_Duty_Line).Any)
            w.WriteLine("/line 5 01")
            WaitFor(Function() f1.pan_main.Controls.OfType(Of NormeTro.continue_duty_line).Any)
            Dim loaded As NormeTro.continue_duty_line = f1.pan_main.Controls.OfType(Of NormeTro.continue_duty_line).First
            Assert.Equal({"5", "01"}, {loaded.lbl_line.Text, loaded.lbl_circ.Text})

            ' The driver taps the stop after the current one: its position goes back.
            MouseUp(f1.mv.gui_rbl.Stop_control3, MouseButtons.Left)
            ' After /last, actstop was 0, and the tap leaves it at 1. The server then pushes that
            ' position; the 5000 ms ReceiveTimeout makes ReadLine fail instead of hanging if the
            ' line never comes.
            Assert.Equal(1, f1.mv.gui_rbl.actstop)
            Assert.Equal("/position 1", r.ReadLine)
        End Using
    End Sub
End Class
