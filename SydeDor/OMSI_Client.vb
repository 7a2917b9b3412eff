Imports System.Net.Sockets

Public Class OMSI_Client
    Public Event activeChanged(ByVal newstate As Boolean)
    Public Event pauseChanged(ByVal newstate As Boolean)
    Public Event timeChanged(ByVal newoffset As Date)
    Public Event scheduleChanged(ByVal newstate As Boolean)

    ''' <summary>
    ''' Raw "/time" value in tenths of a second; calc_Time divides it by 10.
    ''' </summary>
    Private time As Double = 0
    ''' <summary>
    ''' Day and year start at 1, so before any message the computed date is 0001-01-01.
    ''' </summary>
    Private dayofyear As Integer = 1
    Private year As Integer = 1

    Private stream As NetworkStream
    Private streamw As System.IO.StreamWriter
    Private streamr As System.IO.StreamReader
    Private client As New TcpClient
    Private t As New Threading.Thread(AddressOf Listen)
    Private nick As String = "unknown"

    Public Sub New(ByVal ip As String, Optional ByVal port As Integer = 10351)
        Try
            client.Connect(ip, port)
            If client.Connected Then
                stream = client.GetStream
                streamw = New IO.StreamWriter(stream)
                streamr = New IO.StreamReader(stream)

                ' The first line sent on the connection is the nickname, which is always "unknown"
                ' here.
                streamw.WriteLine(nick)
                streamw.Flush()

                ' A background thread: the listener does not keep the program running once it ends.
                t.IsBackground = True
                t.Start()
            Else
                RaiseEvent activeChanged(False)
            End If
        Catch ex As Exception
            RaiseEvent activeChanged(False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the listener thread, so every event below is raised on that thread rather than the
    ''' caller's.
    ''' </summary>
    Private Sub Listen()
        While client.Connected
            Dim line As String

            Try
                ' ReadLine returns Nothing when the stream ends. The StartsWith call then throws,
                ' and the Catch handler reports inactive and closes the client, which ends the
                ' loop.
                line = streamr.ReadLine

                If line.StartsWith("/active") Then
                    ' Only the exact text "/active 1" counts as active; any other "/active" line
                    ' reports False.
                    If line = "/active 1" Then
                        RaiseEvent activeChanged(True)
                    Else
                        RaiseEvent activeChanged(False)
                    End If
                ElseIf line.StartsWith("/pause") Then
                    If line = "/pause 1" Then
                        RaiseEvent pauseChanged(True)
                    Else
                        RaiseEvent pauseChanged(False)
                    End If
                ElseIf line.StartsWith("/time") Then
                    ' Relies on implicit string-to-number conversion; a non-numeric value throws
                    ' and is handled like a lost connection.
                    time = line.Replace("/time ", "")
                    calc_Time()
                ElseIf line.StartsWith("/doy") Then
                    dayofyear = line.Replace("/doy ", "")
                    calc_Time()
                ElseIf line.StartsWith("/year") Then
                    year = line.Replace("/year ", "")
                    calc_Time()
                ElseIf line.StartsWith("/schedule_active") Then
                    If line = "/schedule_active 1" Then
                        RaiseEvent scheduleChanged(True)
                    Else
                        RaiseEvent scheduleChanged(False)
                    End If
                End If
            Catch
                RaiseEvent activeChanged(False)
                client.Close()
            End Try
        End While
    End Sub

    Public Sub calc_Time()
        Dim dat As New DateTime(1, 1, 1, 0, 0, 0)


        ' Builds an absolute date from year, day of year and time. For example, year 2000, doy 32
        ' and time 360000 give 2000-02-01 10:00:00. The event fires after each field update, so it
        ' can briefly combine a new value with stale ones.
        dat = dat.AddYears(year - 1).AddDays(dayofyear - 1).AddSeconds(time / 10.0)

        RaiseEvent timeChanged(dat)
    End Sub

End Class
