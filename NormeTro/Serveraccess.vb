''' <summary>
''' Queries to the query server at My.Settings.Server.
''' </summary>
Public Class Serveraccess
    ''' <summary>
    ''' The stream address of the radio station, asked as Server?radio=name. The server answers
    ''' an empty text for an unknown station; an unreachable server also gives "".
    ''' </summary>
    Public Shared Function getURLByRadio(ByVal name As String) As String
        Try
            Using web As New Net.WebClient
                web.Encoding = System.Text.Encoding.UTF8
                Return web.DownloadString(My.Settings.Server & "?radio=" & Uri.EscapeDataString(name)).Trim
            End Using
        Catch
            Return ""
        End Try
    End Function
End Class
