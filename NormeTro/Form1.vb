' Runs the full-screen main window and stacks views in pan_main: the enterprise chooser, duty/line
' loading and continuing a circulation. It keeps a clock offset so the shown time can be set
' freely, and plays internet radio through BASS. Setting enterprise creates or retargets the
' Server, whose events step the trip view's stop or open line dialogs.
Imports SydeDor.ELROREX_Drucker.Enterprise
Imports SydeDor
Imports Un4seen.Bass
Imports Un4seen.Bass.Bass
Public Class Form1
    Private v_enterprise As SydeDor.ELROREX_Drucker.Enterprise
    Private v_timedif As TimeSpan
    Private v_radio As String
    Private v_radiourl As String
    Public stream As Integer
    Public mv As New MainView(Me)
    Public WithEvents server As Server = Nothing
    Public Property enterprise As SydeDor.ELROREX_Drucker.Enterprise
        Get
            Return v_enterprise
        End Get
        Set(value As SydeDor.ELROREX_Drucker.Enterprise)
            v_enterprise = value
            If server Is Nothing Then
                ' The first assignment creates the server on circulation "97" of line "999" at
                ' position 0 and copies the clock offset. Later assignments keep the server and
                ' reset those values.
                server = New Server(v_enterprise, v_enterprise.getCircByLineAndCirc("999", "97"), 0)
                server.timediff = v_timedif
            Else
                server.actenterprise = v_enterprise
                server.actlinecirc = v_enterprise.getCircByLineAndCirc("999", "97")
                server.actposition = 0
            End If
        End Set
    End Property
    Public ReadOnly Property time As DateTime
        Get
            ' The offset stays zero until set_Clock runs.
            Return Now.Add(v_timedif)
        End Get
    End Property
    Public Property radio As String
        Set(value As String)
            v_radio = value
            ' An empty name stops and frees the current stream. Any other name is resolved to a
            ' URL and replaces it.
            If value = "" Then
                BASS_ChannelStop(stream)
                BASS_StreamFree(stream)
            Else
                BASS_ChannelStop(stream)
                BASS_StreamFree(stream)
                ' Each new station re-initialises the default device at 44.1 kHz, with no
                ' prebuffer, playlist parsing on and a 300 ms network buffer.
                BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero)
                BASS_SetConfig(BASSConfig.BASS_CONFIG_NET_PREBUF, 0)
                BASS_SetConfig(BASSConfig.BASS_CONFIG_NET_PLAYLIST, 1)
                BASS_SetConfig(BASSConfig.BASS_CONFIG_NET_BUFFER, 300)
                v_radiourl = Serveraccess.getURLByRadio(value)
                ' AUTOFREE releases the stream once playback ends.
                stream = BASS_StreamCreateURL(radiourl, 0, BASSFlag.BASS_STREAM_AUTOFREE, Nothing, IntPtr.Zero)
                ' This second, blocking stream is not played; it is freed at once, so no
                ' connection stays open.
                BASS_StreamFree(BASS_StreamCreateURL(radiourl, 0, BASSFlag.BASS_STREAM_BLOCK, Nothing, Nothing))
                BASS_ChannelPlay(stream, False)
            End If
        End Set
        Get
            Return v_radio
        End Get
    End Property
    Public ReadOnly Property radiourl As String
        Get
            Return v_radiourl
        End Get
    End Property

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' An outdated version starts the update and ends the program before any view appears.
        If Not SydeDor.ELROREX_Drucker.Funktionen.isNewestVersion() Then
            SydeDor.ELROREX_Drucker.Funktionen.update("trapeze")
            End
        End If
        ' The chooser is brought to front, so mv, added later, lies behind it until it is
        ' dismissed.
        show_ent()
        mv.Dock = DockStyle.Fill
        pan_main.Controls.Add(mv)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.WindowState = FormWindowState.Maximized
        Me.WindowState = FormWindowState.Maximized
        Me.FormBorderStyle = FormBorderStyle.None

    End Sub
    Public Sub show_ent()
        Dim ent As Enterprise
        ent = New Enterprise(Me)
        ent.Dock = DockStyle.Fill
        pan_main.Controls.Add(ent)
        ent.BringToFront()

    End Sub
    Public Sub show_linekurs()
        Dim ldl As Load_Duty_Line
        ldl = New Load_Duty_Line(Me)
        ldl.Dock = DockStyle.Fill
        pan_main.Controls.Add(ldl)
        ldl.BringToFront()
    End Sub
    Public Sub set_Clock(hour As Double, min As Double, Optional sec As Double = 0)
        ' Starts at year 1, January 1, adds the time, then the current day, year and month minus
        ' one. For example, 14 and 30 on the 15th gives 14:30 today. The offset is that minus Now.
        Dim date_manipulated As DateTime = New DateTime
        date_manipulated = date_manipulated.AddHours(hour)
        date_manipulated = date_manipulated.AddMinutes(min)
        date_manipulated = date_manipulated.AddSeconds(sec)
        date_manipulated = date_manipulated.AddDays(Now.Day - 1)
        date_manipulated = date_manipulated.AddYears(Now.Year - 1)
        date_manipulated = date_manipulated.AddMonths(Now.Month - 1)
        v_timedif = date_manipulated - Now
    End Sub
    ''' <summary>
    ''' Asks for the new clock time as "HH:MM", sets it and gives the offset to the trip view's
    ''' clock. Cancelling, or text that is no time, leaves the clock as it is.
    ''' </summary>
    Public Sub zeit_mod()
        Dim eingabe As String = InputBox("Neue Uhrzeit (Stunden:Minuten):", "Uhrzeit einstellen", führendenull(time.Hour) & ":" & führendenull(time.Minute))
        ' The pattern needs a leading digit and two digits after the colon. "7:05" passes, while
        ' "7:5" or a cancelled, empty box returns.
        If Not eingabe Like "#*:##" Then Return
        set_Clock(Val(eingabe.Split(":")(0)), Val(eingabe.Split(":")(1)))
        mv.gui_rbl.Time1.newmod(v_timedif)
    End Sub

    Private Sub server_ibis() Handles server.ibis
        show_linekurs()
    End Sub

    Private Sub server_lastStation() Handles server.lastStation
        ' The server's stop events move the trip view's current stop index by one.
        mv.gui_rbl.actstop -= 1
    End Sub

    Private Sub server_loadLine(line As String, circ As String) Handles server.loadLine
        Dim circulation As SydeDor.ELROREX_Drucker.Circulation = enterprise.getCircByLineAndCirc(line, circ)
        Dim cdl As continue_duty_line
        cdl = New continue_duty_line(circulation, Me)
        cdl.Dock = DockStyle.Fill
        pan_main.Controls.Add(cdl)
        cdl.BringToFront()
    End Sub

    Private Sub server_nextStation() Handles server.nextStation
        mv.gui_rbl.actstop += 1
    End Sub

    Private Sub pan_main_Paint(sender As Object, e As PaintEventArgs) Handles pan_main.Paint

    End Sub
End Class
