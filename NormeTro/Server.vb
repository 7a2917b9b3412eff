Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The display's link with the bus simulator's side. It listens on 127.0.0.1 at
''' My.Settings.serverport and reads one command a line: "/ibis", "/next", "/last" and
''' "/line &lt;line&gt; &lt;route&gt;". Each event is raised on the thread that made the Server (the UI
''' thread). The state set here goes back to the connected side as lines ("/enterprise",
''' "/line", "/position", "/timediff"), all of it when the side connects.
''' </summary>
Public Class Server
    Public Event ibis()
    Public Event nextStation()
    Public Event lastStation()
    Public Event loadLine(ByVal line As String, ByVal circ As String)

    Private v_enterprise As SydeDor.ELROREX_Drucker.Enterprise
    Private v_linecirc As SydeDor.ELROREX_Drucker.Circulation
    Private v_position As Integer
    Private v_timediff As TimeSpan

    Private listener As New TcpListener(IPAddress.Loopback, My.Settings.serverport)
    Private streamw As IO.StreamWriter
    Private ui As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
    Private t As New Threading.Thread(AddressOf Listen)

    Public Sub New(ByVal enterprise As SydeDor.ELROREX_Drucker.Enterprise, ByVal linecirc As SydeDor.ELROREX_Drucker.Circulation, ByVal position As Integer)
        v_enterprise = enterprise
        v_linecirc = linecirc
        v_position = position
        listener.Start()
        ' A background thread does not keep the program alive after the last form closes.
        t.IsBackground = True
        t.Start()
    End Sub

    Public Property actenterprise As SydeDor.ELROREX_Drucker.Enterprise
        Get
            Return v_enterprise
        End Get
        Set(value As SydeDor.ELROREX_Drucker.Enterprise)
            v_enterprise = value
            send("/enterprise " & value.shortname)
        End Set
    End Property

    ''' <summary>
    ''' Nothing (a company without the circulation asked for) is sent as "/line" alone.
    ''' </summary>
    Public Property actlinecirc As SydeDor.ELROREX_Drucker.Circulation
        Get
            Return v_linecirc
        End Get
        Set(value As SydeDor.ELROREX_Drucker.Circulation)
            v_linecirc = value
            send(lineText())
        End Set
    End Property

    Public Property actposition As Integer
        Get
            Return v_position
        End Get
        Set(value As Integer)
            v_position = value
            send("/position " & value)
        End Set
    End Property

    ''' <summary>
    ''' Sent in whole seconds.
    ''' </summary>
    Public Property timediff As TimeSpan
        Get
            Return v_timediff
        End Get
        Set(value As TimeSpan)
            v_timediff = value
            send("/timediff " & CLng(value.TotalSeconds))
        End Set
    End Property

    Private Function lineText() As String
        If v_linecirc Is Nothing Then Return "/line"
        Return "/line " & v_linecirc.line & " " & v_linecirc.circulation
    End Function

    ''' <summary>
    ''' Writes one line to the connected side; without one, or when it has gone, nothing is sent.
    ''' </summary>
    Private Sub send(ByVal line As String)
        SyncLock Me
            If streamw Is Nothing Then Return
            Try
                streamw.WriteLine(line)
            Catch
                streamw = Nothing
            End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' Serves one connected side at a time until it closes, then waits for the next.
    ''' </summary>
    Private Sub Listen()
        While True
            Dim client As TcpClient = listener.AcceptTcpClient
            Try
                Dim stream As NetworkStream = client.GetStream
                Dim streamr As New IO.StreamReader(stream)
                SyncLock Me
                    streamw = New IO.StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbLf}
                End SyncLock
                send("/enterprise " & v_enterprise.shortname)
                send(lineText())
                send("/position " & v_position)
                send("/timediff " & CLng(v_timediff.TotalSeconds))

                Dim line As String = streamr.ReadLine
                Do Until line Is Nothing
                    line = line.Trim
                    If line = "/ibis" Then
                        ui.Post(Sub() RaiseEvent ibis(), Nothing)
                    ElseIf line = "/next" Then
                        ui.Post(Sub() RaiseEvent nextStation(), Nothing)
                    ElseIf line = "/last" Then
                        ui.Post(Sub() RaiseEvent lastStation(), Nothing)
                    ElseIf line.StartsWith("/line ") Then
                        Dim parts() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                        If parts.Length = 3 Then ui.Post(Sub() RaiseEvent loadLine(parts(1), parts(2)), Nothing)
                    End If
                    line = streamr.ReadLine
                Loop
            Catch
            End Try
            SyncLock Me
                streamw = Nothing
            End SyncLock
            client.Close()
        End While
    End Sub
End Class
