Namespace ELROREX_Drucker
''' <summary>
''' Helpers shared by the data classes and both programs.
''' </summary>
Public Module Funktionen
    ''' <summary>
    ''' "1" is True, anything else False. The field may keep the line feed of a CR-only split.
    ''' </summary>
    Public Function int2Bool(ByVal value As String) As Boolean
        Return value.Trim = "1"
    End Function

    Public Function bool2Int(ByVal value As Boolean) As Integer
        If value Then Return 1 Else Return 0
    End Function

    ''' <summary>
    ''' The version of the save format, written by Enterprise.save and the repository.
    ''' </summary>
    Public Function getInternalVersion() As Integer
        Return 2
    End Function

    ''' <summary>
    ''' The data folder of both programs in the user's application data; made when missing.
    ''' </summary>
    Public ReadOnly Property datapath() As String
        Get
            Dim path As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ELROREX Drucker")
            My.Computer.FileSystem.CreateDirectory(path)
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Asks the update server (My.Settings.updateserver) for the newest version, the number in its
    ''' file version.txt, and compares it with the programs' version (My.Settings.update_version).
    ''' Without a server, or when it can't be reached, the programs start as they are.
    ''' </summary>
    Public Function isNewestVersion() As Boolean
        If My.Settings.updateserver = "" Then Return True
        Try
            Using web As New Net.WebClient
                Return CInt(web.DownloadString(My.Settings.updateserver & "/version.txt").Trim) <= CInt(My.Settings.update_version)
            End Using
        Catch
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Fetches the program's new setup (program & "_setup.exe") from the update server and starts it.
    ''' </summary>
    Public Sub update(ByVal program As String)
        Dim setup As String = IO.Path.Combine(IO.Path.GetTempPath, program & "_setup.exe")
        Using web As New Net.WebClient
            web.DownloadFile(My.Settings.updateserver & "/" & program & "_setup.exe", setup)
        End Using
        Process.Start(setup)
    End Sub

    Public Function getDayOfWeekString(ByVal day As DayOfWeek) As String
        Select Case day
            Case DayOfWeek.Monday
                Return "Montag"
            Case DayOfWeek.Tuesday
                Return "Dienstag"
            Case DayOfWeek.Wednesday
                Return "Mittwoch"
            Case DayOfWeek.Thursday
                Return "Donnerstag"
            Case DayOfWeek.Friday
                Return "Freitag"
            Case DayOfWeek.Saturday
                Return "Samstag"
            Case Else
                Return "Sonntag"
        End Select
    End Function

    ''' <summary>
    ''' Two-digit text, e.g. 7 gives "07".
    ''' </summary>
    Public Function leadingZero(ByVal value As Integer) As String
        Return value.ToString("00")
    End Function
End Module
End Namespace
