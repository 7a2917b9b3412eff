' Holds an enterprise's stations, destinations, circulations, duty ships, payment steps, ticket
' names and ticket costs. It loads them from a directory of per-type files, from the single
' sectioned text file that save writes, or from a tagged line array. Each collection has its own
' event, raised by its setter and by a Friend method that other classes of the assembly can call.
' Changes cascade: new stations regenerate payment steps from the stations' payment areas, and new
' payment steps or ticket names regenerate ticket costs. Lookups are linear scans returning the
' first match or Nothing, and hasAnythingChanged polls every element's modified flag.
Namespace ELROREX_Drucker
<System.Serializable()> _
Public Class Enterprise

    ''' <summary>
    ''' Backing field; the setter swaps the whole list and raises circChanged, while adding to the
    ''' list returned by the getter raises nothing.
    ''' </summary>
    Dim v_circulations As List(Of Circulation)
    Public Event circChanged()
    ''' <summary>
    ''' Only raises the event; unlike the setter it leaves the list untouched.
    ''' </summary>
    Friend Sub circulationChanged()
        RaiseEvent circChanged()
    End Sub
    Public Property circulations As List(Of Circulation)
        Set(value As List(Of Circulation))
            v_circulations = value
            RaiseEvent circChanged()
        End Set
        Get
            Return v_circulations
        End Get
    End Property

    Dim v_destinations As List(Of Destination)
    Public Event destChanged()
    Friend Sub destinationChanged()
        RaiseEvent destChanged()
    End Sub
    Public Property destinations As List(Of Destination)
        Set(value As List(Of Destination))
            v_destinations = value
            RaiseEvent destChanged()
        End Set
        Get
            Return v_destinations
        End Get
    End Property

    Dim v_dutyShips As List(Of DutyShip)
    Public Event dutyChanged()
    Friend Sub dutyShipChanged()
        RaiseEvent dutyChanged()
    End Sub
    Public Property dutyShips As List(Of DutyShip)
        Set(value As List(Of DutyShip))
            v_dutyShips = value
            RaiseEvent dutyChanged()
        End Set
        Get
            Return v_dutyShips
        End Get
    End Property

    ''' <summary>
    ''' Long and short name share the single changed event.
    ''' </summary>
    Dim v_longname As String
    Public Event changed()
    Public Property longname As String
        Set(value As String)
            v_longname = value
            RaiseEvent changed()
        End Set
        Get
            Return v_longname
        End Get
    End Property

    Dim v_paymentSteps As List(Of PaymentStep)
    Public Event pmsChanged()
    ''' <summary>
    ''' Also rebuilds ticket costs, so an edited payment step reaches the cost table as well as the
    ''' listeners.
    ''' </summary>
    Friend Sub paymentstepChanged()
        RaiseEvent pmsChanged()
        generateTicketCosts()
    End Sub
    Public Property paymentSteps As List(Of PaymentStep)
        Set(value As List(Of PaymentStep))
            v_paymentSteps = value
            RaiseEvent pmsChanged()
            generateTicketCosts()
        End Set
        Get
            Return v_paymentSteps
        End Get
    End Property

    Dim v_shortname As String
    Public Property shortname As String
        Set(value As String)
            v_shortname = value
            RaiseEvent changed()
        End Set
        Get
            Return v_shortname
        End Get
    End Property

    Dim v_stations As List(Of Station)
    Public Event statChanged()
    ''' <summary>
    ''' Rebuilds payment steps, which in turn rebuilds ticket costs, so a station's payment area
    ''' change propagates through both derived lists.
    ''' </summary>
    Friend Sub stationChanged()
        RaiseEvent statChanged()
        generatePaymentSteps()
    End Sub
    Public Property stations As List(Of Station)
        Set(value As List(Of Station))
            v_stations = value
            RaiseEvent statChanged()
            generatePaymentSteps()
        End Set
        Get
            Return v_stations
        End Get
    End Property

    Dim v_ticketCosts As List(Of TicketCost)
    Public Event costChanged()
    Friend Sub priceChanged()
        RaiseEvent costChanged()
    End Sub
    Public Property ticketCosts As List(Of TicketCost)
        Set(value As List(Of TicketCost))
            v_ticketCosts = value
            RaiseEvent costChanged()
        End Set
        Get
            Return v_ticketCosts
        End Get
    End Property

    Dim v_ticketName As List(Of String)
    Public Event ticketChanged()
    Friend Sub tickChanged()
        RaiseEvent ticketChanged()
    End Sub
    ''' <summary>
    ''' Set only by the ticketName setter and never cleared in this class; hasAnythingChanged
    ''' returns it when no element reports a change.
    ''' </summary>
    Dim v_ticketNameChanged As Boolean
    Public Property ticketName As List(Of String)
        Set(value As List(Of String))
            v_ticketName = value
            RaiseEvent ticketChanged()
            v_ticketNameChanged = True
            generateTicketCosts()
        End Set
        Get
            Return v_ticketName
        End Get
    End Property

    ''' <summary>
    ''' Loads from a directory when place is one, otherwise from a file; client adds fixed service
    ''' destinations and circulations afterwards.
    ''' </summary>
    Public Sub New(place As String, Optional client As Boolean = False)
        ' Fields are assigned directly, so no event is raised and no payment steps or costs are
        ' regenerated while the lists are filled.
        v_paymentSteps = New List(Of PaymentStep)
        v_ticketName = New List(Of String)
        v_circulations = New List(Of Circulation)
        v_stations = New List(Of Station)
        v_destinations = New List(Of Destination)
        v_dutyShips = New List(Of DutyShip)
        v_ticketCosts = New List(Of TicketCost)
        v_ticketName = New List(Of String)
        If My.Computer.FileSystem.DirectoryExists(place) Then
            ' Every matching file in place and its subdirectories becomes one station; the path is
            ' handed to the Station constructor.
            For Each Str As String In My.Computer.FileSystem.GetFiles(place, FileIO.SearchOption.SearchAllSubDirectories, "*.fphstat")
                stations.Add(New Station(Str, Me))
            Next
            For Each Str As String In My.Computer.FileSystem.GetFiles(place, FileIO.SearchOption.SearchAllSubDirectories, "*.fphdest")
                destinations.Add(New Destination(Str, Me))
            Next
            For Each Str As String In My.Computer.FileSystem.GetFiles(place, FileIO.SearchOption.SearchAllSubDirectories, "*.fphcirc")
                circulations.Add(New Circulation(Str, Me))
            Next
            ' Runs only after every circulation file has been read.
            For Each Circ In circulations
                Circ.lookForNextCirc()
            Next
            For Each Str As String In My.Computer.FileSystem.GetFiles(place, FileIO.SearchOption.SearchAllSubDirectories, "*.fphduty")
                dutyShips.Add(New DutyShip(Str, Me))
            Next
            ' Only lines containing ";" become payment steps, so blank lines and other text are
            ' skipped.
            Dim pms() As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(place, "data.fphpms")).Split(vbCrLf)
            For Each Str As String In pms
                If Str.Contains(";") Then
                    paymentSteps.Add(New PaymentStep(Str, Me))
                End If
            Next
            Dim tickets() As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(place, "data.fphtik")).Split(vbCrLf)
            For Each Str As String In tickets
                ' Adding through the getter does not set the ticket-name changed flag. Blank lines
                ' add no ticket.
                If Str.Trim <> "" Then ticketName.Add(Str.Trim)
            Next
            ' Same rule as the payment steps: lines without ";" add no cost.
            Dim cost() As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(place, "data.fphcost")).Split(vbCrLf)
            For Each Str As String In cost
                If Str.Contains(";") Then
                    ticketCosts.Add(New TicketCost(Str, Me))
                End If
            Next
            Dim entinfo() As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(place, "data.fphentinfo")).Split(vbCrLf)
            ' Rebuilds the steps from the loaded stations' payment areas, keeping loaded steps
            ' whose start and end match, then rebuilds the costs, keeping loaded costs whose
            ' ticket name and step match.
            generatePaymentSteps()
            ' data.fphentinfo holds the long name on its first line and the short name on its
            ' second; a file with fewer than two lines throws IndexOutOfRangeException here.
            shortname = entinfo(1).Trim
            longname = entinfo(0).Trim
        Else
            Dim telegrammarray() As String = My.Computer.FileSystem.ReadAllText(place).Split(vbCrLf)
            ' The first line must be the header that save writes; any other text raises
            ' InvalidDataException before anything is parsed.
            If telegrammarray(0).Trim <> "ELROREX Drucker Unternehmen" Then
                Throw New IO.InvalidDataException
            End If
            shortname = telegrammarray(2).Trim
            longname = telegrammarray(3).Trim
            ' Scans from index 4. Each section marker opens a block of one object per line up to
            ' its end marker, and unknown lines are passed over. A block without its end marker
            ' runs the index past the array and throws IndexOutOfRangeException.
            Dim x As Integer = 4
            Do Until x = telegrammarray.Length
                If telegrammarray(x).Trim = "{stations}" Then
                    x += 1
                    Do Until telegrammarray(x).Trim = "{end stations}"
                        v_stations.Add(New Station(telegrammarray(x).Trim, Me))
                        x += 1
                    Loop
                ElseIf telegrammarray(x).Trim = "{destinations}" Then
                    x += 1
                    Do Until telegrammarray(x).Trim = "{end destinations}"
                        v_destinations.Add(New Destination(telegrammarray(x).Trim, Me))
                        x += 1
                    Loop
                ElseIf telegrammarray(x).Trim = "{circulations}" Then
                    x += 1
                    Do Until telegrammarray(x).Trim = "{end circulations}"
                        v_circulations.Add(New Circulation(telegrammarray(x).Trim, Me))
                        x += 1
                    Loop
                    ' Runs once the circulation block is complete, after all its entries exist.
                    For Each Circ As Circulation In circulations
                        Circ.lookForNextCirc()
                    Next
                ElseIf telegrammarray(x).Trim = "{dutyship}" Then
                    x += 1
                    Do Until telegrammarray(x).Trim = "{end dutyship}"
                        v_dutyShips.Add(New DutyShip(telegrammarray(x).Trim, Me))
                        x += 1
                    Loop
                ElseIf telegrammarray(x).Trim = "{pms}" Then
                    x += 1
                    Do Until telegrammarray(x).Trim = "{end pms}"
                        ' Added through the getter, so neither pmsChanged nor cost regeneration
                        ' happens per line.
                        Me.paymentSteps.Add(New PaymentStep(telegrammarray(x).Trim, Me))
                        x += 1
                    Loop
                ElseIf telegrammarray(x).Trim = "{tickets}" Then
                    x += 1
                    Do Until telegrammarray(x).Trim = "{end tickets}"
                        Me.ticketName.Add(telegrammarray(x).Trim)
                        x += 1
                    Loop
                ElseIf telegrammarray(x).Trim = "{costs}" Then
                    x += 1
                    Do Until telegrammarray(x).Trim = "{end costs}"
                        ticketCosts.Add(New TicketCost(telegrammarray(x).Trim, Me))
                        x += 1
                    Loop
                End If
                ' Moves past the end marker, or past a line that opened no section.
                x += 1
            Loop
            ' Derives payment steps and costs once all sections are read, keeping matching loaded
            ' entries.
            generatePaymentSteps()
        End If
        If client = True Then
            ' Seven fixed destinations with codes 9992 to 9998; they must exist before the
            ' circulations below, which fetch them by code.
            destinations.Add(New Destination(9998, "Ruhepause", "Ruhepause", "Ruhepause", "", False, Me))
            destinations.Add(New Destination(9997, "ELROREX Drucker - Version " & My.Settings.Programversion & " vom " & My.Settings.Erstelldatum, "ELROREX Drucker", "ELROREX Drucker", "Version " & My.Settings.update_version, True, Me))
            destinations.Add(New Destination(9996, "Leerfahrt. Bitte nicht einsteigen.", "nicht einsteigen", "Leerfahrt. Bitte", "nicht einsteigen", False, Me))
            destinations.Add(New Destination(9995, shortname & " - Werkstattfahrt", "Werkstattfahrt", "", "", False, Me))
            destinations.Add(New Destination(9994, shortname & " - Testfahrt", "Testfahrt", "", "", False, Me))
            destinations.Add(New Destination(9993, "Fahrschule", "Fahrschule", "", "", False, Me))
            destinations.Add(New Destination(9992, "Sonderfahrt", "Sonderfahrt", "", "", False, Me))

            ' Each fixed circulation has line "999", number equal to its destination code minus
            ' 9900 (for example "95" gets 9995) and an empty way. shortname must already be set by
            ' either branch above.
            circulations.Add(New Circulation("999", "92", New List(Of linestation), True, getDestinationByID(9992), Nothing, 0, shortname, Me))
            circulations.Add(New Circulation("999", "93", New List(Of linestation), True, getDestinationByID(9993), Nothing, 0, shortname, Me))
            circulations.Add(New Circulation("999", "94", New List(Of linestation), True, getDestinationByID(9994), Nothing, 0, shortname, Me))
            circulations.Add(New Circulation("999", "95", New List(Of linestation), True, getDestinationByID(9995), Nothing, 0, shortname, Me))
            circulations.Add(New Circulation("999", "96", New List(Of linestation), True, getDestinationByID(9996), Nothing, 0, shortname, Me))
            circulations.Add(New Circulation("999", "97", New List(Of linestation), True, getDestinationByID(9997), Nothing, 0, "", Me))
            circulations.Add(New Circulation("999", "98", New List(Of linestation), True, getDestinationByID(9998), Nothing, 0, "☕", Me))
        End If
    End Sub

    ''' <summary>
    ''' Builds an enterprise from tagged lines; the caller's array is changed in place.
    ''' </summary>
    Public Sub New(hof() As String)
        ' Assigned through the setters, so events fire and regeneration runs. generateTicketCosts
        ' fails while ticketName is still Nothing, but it swallows the exception.
        circulations = New List(Of Circulation)
        stations = New List(Of Station)
        destinations = New List(Of Destination)
        dutyShips = New List(Of DutyShip)
        paymentSteps = New List(Of PaymentStep)
        ticketName = New List(Of String)
        ticketCosts = New List(Of TicketCost)

        Dim x As Integer = 0

        ' Drops the first character of every line. Substring(1) throws on an empty string, and the
        ' Catch leaves such a line unchanged. An empty array passes here but makes the next loop
        ' throw IndexOutOfRangeException.
        Do
            Try
                hof(x) = hof(x).Substring(1)
            Catch
            End Try
            x += 1
        Loop Until x >= hof.Length

        x = 0
        Do
            ' [name] takes the following line as the long name. Single entries are parsed by
            ' constructors given the array and the current index, which do not move x, so the
            ' lines after a tag are still checked for tags.
            If hof(x).StartsWith("[name]") Then
                longname = hof(x + 1)
            ElseIf hof(x).StartsWith("[addterminus_allexit]") Or hof(x).StartsWith("[addterminus]") Then
                ' Or evaluates both tests; either tag adds one destination.
                destinations.Add(New Destination(hof, x, Me))
            ElseIf hof(x).StartsWith("[addterminus_list]") Then
                ' Each line up to [end] is split at tabs into one destination; a block without
                ' [end] runs past the array and throws.
                Do
                    x += 1
                    If hof(x).StartsWith("[end]") Then
                        Exit Do
                    End If
                    destinations.Add(New Destination(hof(x).Split(vbTab), Me))
                Loop
            ElseIf hof(x).StartsWith("[addbusstop]") Then
                stations.Add(New Station(hof, x, Me))
            ElseIf hof(x).StartsWith("[addbusstop_list]") Then
                Do
                    x += 1
                    If hof(x).StartsWith("[end]") Then
                        Exit Do
                    End If
                    stations.Add(New Station(hof(x).Split(vbTab), Me))
                Loop
            ElseIf hof(x).StartsWith("[infosystem_trip]") Then
                circulations.Add(New Circulation(hof, x, Me))
                ' After each trip is added, every circulation read so far is passed through
                ' lookForDestination again.
                For Each Circ As Circulation In circulations
                    Circ.lookForDestination()
                Next
            End If
            x += 1
        Loop Until x >= hof.Length

        ' A final pass once the whole array is read, when every destination and circulation from
        ' it exists.
        For Each Circ As Circulation In circulations
            Circ.lookForDestination()
        Next
    End Sub

    ''' <summary>
    ''' Adds the time table to existing cours
    ''' </summary>
    ''' <param name="ttdata">Directory of timetable</param>
    ''' <param name="msg">Wanna show warning</param>
    ''' <returns>Everything done correctly</returns>
    Public Function addTimeTableData(ttdata As String, Optional msg As Boolean = True) As Boolean
        ' With msg, the user must confirm the overwrite warning; No returns False before anything
        ' is read or changed.
        If msg = True Then
            If MsgBox("Diese Funktion ist höchst experimentell und kann das gesamte Unternehmen beschädigen. Auf jeden Fall wird sie (einige) Zeiten in den Kursen überschreiben und alle Schichten durch neue ersetzen." & vbCrLf & _
                   "Ich bin mir dem Risiko bewusst und bestätige, dass ich eine Sicherung der Daten vorgenommen haben.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If
        ' Without Busstops.cfg in the directory nothing is imported and False is returned.
        If Not My.Computer.FileSystem.FileExists(ttdata & "\Busstops.cfg") Then
            Return False
        End If
        Dim kvpList As New List(Of KeyValuePair(Of Integer, String))
        ' The timetable files are read as code page 1250.
        Dim cfg() As String = My.Computer.FileSystem.ReadAllText(ttdata & "\Busstops.cfg", System.Text.Encoding.GetEncoding(1250)).Split(vbCrLf)
        Dim i As Integer = 0
        Do

            ' A [busstop] block has the internal name one line below and its number three lines
            ' below, for example number 12 mapped to that name. A non-numeric number throws, and
            ' the last line is never examined because the loop stops one short.
            If cfg(i).Contains("[busstop]") Then
                kvpList.Add(New KeyValuePair(Of Integer, String)(CInt(cfg(i + 3).Trim), cfg(i + 1).Trim))
            End If
            i += 1
        Loop Until i >= (cfg.Length - 1)
        For Each kvp As KeyValuePair(Of Integer, String) In kvpList
            ' For each name with no station of that internal name, a selection dialog is shown.
            Dim stat As Station = getStationByInternalName(kvp.Value)
            If stat Is Nothing Then
                Using sa As New Haltestellenauswahl(kvp.Value, Me)
                    sa.ShowDialog()
                    stat = sa.ret
                End Using
            End If
        Next
        ' Only .ttp files directly in the directory are read; each describes one trip and is
        ' matched to one circulation.
        For Each ttpstr As String In My.Computer.FileSystem.GetFiles(ttdata, FileIO.SearchOption.SearchTopLevelOnly, "*.ttp")
            Dim curstations As New List(Of String)
            Dim profile As New List(Of KeyValuePair(Of Integer, Double))
            Dim ttp() As String = My.Computer.FileSystem.ReadAllText(ttpstr, System.Text.Encoding.GetEncoding(1250)).Split(vbCrLf)
            Dim x As Integer = 0
            Dim difference As Double = 0
            Dim irl, vline, line As String
            irl = ""
            vline = ""
            line = ""
            Do
                ' [trip] is followed by three lines: the trip name stored in ttpName, the line,
                ' and the visible line.
                If ttp(x).Contains("[trip]") Then
                    irl = ttp(x + 1).Trim
                    line = ttp(x + 2).Trim
                    vline = ttp(x + 3).Trim
                ElseIf ttp(x).Contains("[station]") Then
                    curstations.Add(ttp(x + 3).Trim)
                ElseIf ttp(x).Contains("[station_typ2]") Then
                    ' A typed station gives a busstop number, and every Busstops.cfg entry with
                    ' that number adds its name.
                    Dim nr As Integer = CInt(ttp(x + 1).Trim)
                    For Each kvp As KeyValuePair(Of Integer, String) In kvpList
                        If kvp.Key = nr Then
                            curstations.Add(kvp.Value)
                        End If
                    Next
                ElseIf ttp(x).Contains("[profile]") Then
                    ' The profile's difference is kept for the last stop of the way.
                    difference = Val(ttp(x + 2).Trim)
                ElseIf ttp(x).Contains("[profile_man_arr_time]") Then
                    ' Each line gives a stop index into the matched way and its value. Val reads the
                    ' "." of the file under any culture, for example "2.5" → 2.5.
                    profile.Add(New KeyValuePair(Of Integer, Double)(CInt(ttp(x + 1).Trim), Val(ttp(x + 2).Trim)))
                End If
                x += 1
            Loop Until x >= (ttp.Length - 1)
            Dim circ As Circulation = Nothing
            For Each c As Circulation In circulations
                ' A circulation matches when its way is non-empty, has as many stops as the trip,
                ' and each stop's internal name equals the trip's station at the same position
                ' after Trim. For example, trip A,B,C matches way A,B,C but not A,C,B. The first
                ' match wins.
                If c.way.Count = curstations.Count And curstations.Count > 0 Then
                    If c.way(c.way.Count - 1).station.omsiinternal = curstations(curstations.Count - 1) Then
                        Dim x2 As Integer = 0
                        Dim right As Boolean = True
                        Do Until x2 > (c.way.Count - 1)
                            If Not c.way(x2).station.omsiinternal.Trim = curstations(x2).Trim Then
                                right = False
                            End If
                            x2 += 1
                        Loop
                        If right = True Then
                            circ = c
                            Exit For
                        End If
                    End If
                End If
            Next
            ' An unmatched trip only shows a message, and the next .ttp file is read.
            If circ Is Nothing Then
                MsgBox("Keine Linie für " & irl & " gefunden. Dies muss kein Fehler sein.")
                Continue For
            End If
            circ.visibleline = vline
            circ.ttpName.Add(irl)
            For Each times In profile
                ' Keys are stop indices into the matched way; an index beyond the way throws
                ' ArgumentOutOfRangeException.
                circ.way(times.Key).difference = times.Value
            Next
            ' Written after the profile loop, so it overrides any profile entry for the last stop.
            circ.way(circ.way.Count - 1).difference = difference
        Next
        ' .ttl files build duty ships from tours whose trips are found through the trip names
        ' stored above, so the .ttp loop must run first.
        For Each ttlstr As String In My.Computer.FileSystem.GetFiles(ttdata, FileIO.SearchOption.SearchTopLevelOnly, "*.ttl")
            Dim userallowed = False
            Dim duties As New List(Of DutyShip)
            Dim ttl() As String = My.Computer.FileSystem.ReadAllText(ttlstr, System.Text.Encoding.GetEncoding(1250)).Split(vbCrLf)
            Dim x As Integer = 0
            Do
                ' The marker may appear anywhere in the file; without it every tour parsed from
                ' that file is discarded.
                If ttl(x).Contains("[userallowed]") Then
                    userallowed = True
                ElseIf ttl(x).Trim = "[newtour]" Then
                    ' The id joins the file name and the tour line, for example Tour.ttl with "3"
                    ' gives "Tour-3".
                    Dim dutyid As String = IO.Path.GetFileNameWithoutExtension(ttlstr) & "-" & ttl(x + 1).Trim
                    Dim times As New List(Of Duty)
                    x += 1
                    Do
                        If ttl(x).Trim = "[addtrip]" Then
                            Dim circ As Circulation = getCircByTTPName(ttl(x + 1).Trim)
                            ' The value is minutes after today's midnight, for example "390" gives
                            ' 06:30 today.
                            Dim time As Date = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0).AddMinutes(Val(ttl(x + 3).Trim))
                            ' The message does not stop the trip from being added; its Duty then
                            ' holds Nothing as circulation.
                            If circ Is Nothing Then
                                MsgBox("Fehler beim Hinzufügen von Trip bei " & ttlstr & " Zeile " & x)
                            End If
                            times.Add(New Duty(circ, time, Nothing))
                        ElseIf ttl(x).Trim = "[newtour]" Then
                            ' Steps back two so that the inner loop's end and the outer increment
                            ' bring x back to this [newtour] line. For example, a tour at 10 gives
                            ' 8, then 9 is checked, then 10 opens the next tour.
                            x -= 2
                            Exit Do
                        End If
                        x += 1
                    Loop Until x >= (ttl.Length - 1)
                    duties.Add(New DutyShip(dutyid, times, Me))
                End If
                x += 1
            Loop Until x >= (ttl.Length - 1)
            If userallowed = True Then
                dutyShips.AddRange(duties)
            End If
        Next

        ' True once every file was processed, including any trips that found no circulation.
        Return True
    End Function

    ''' <summary>
    ''' Gives back decrypted enterprise
    ''' </summary>
    ''' <returns>Decryted Enterprise. When not possible return null</returns>
    Public Shared Function decrypt(entfile As String) As Enterprise
        ' Archive contents are extracted to a fixed folder under the user's temp path and loaded
        ' with the directory constructor.
        Dim tempDir As String = IO.Path.GetTempPath & "\ELROREX Drucker\tempent"
        Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(entfile)
            Dim e As Ionic.Zip.ZipEntry
            ' Full path with exactly one trailing separator, so a folder that merely starts with
            ' the same name does not pass the prefix test below.
            Dim baseDir As String = IO.Path.GetFullPath(tempDir).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
            For Each e In zip
                Dim targetPath As String = IO.Path.GetFullPath(IO.Path.Combine(baseDir, e.FileName))
                ' Entries whose resolved path lies outside the temp folder, such as one named
                ' "..\x", are not extracted.
                If Not targetPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
                    Continue For
                End If
                e.Extract(tempDir, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
            Next
        End Using
        ' An exception from the constructor propagates, and the temp folder is then not deleted.
        Dim ent As New Enterprise(tempDir)
        ' The folder is removed once the enterprise holds its data.
        My.Computer.FileSystem.DeleteDirectory(tempDir, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Return ent
    End Function


    ''' <summary>
    ''' Empty enterprise; each setter still raises its event and runs the regeneration, which yields
    ''' empty payment steps and costs.
    ''' </summary>
    Public Sub New()
        Me.circulations = New List(Of Circulation)
        Me.stations = New List(Of Station)
        Me.destinations = New List(Of Destination)
        Me.dutyShips = New List(Of DutyShip)
        Me.paymentSteps = New List(Of PaymentStep)
        Me.ticketName = New List(Of String)
        Me.ticketCosts = New List(Of TicketCost)
        RaiseEvent changed()
    End Sub

    ''' <summary>
    ''' Distinct line values in order of first appearance, for example circulations on lines
    ''' "1","2","1" give "1","2".
    ''' </summary>
    Public Function getLines() As List(Of String)
        Dim liste As New List(Of String)
        For Each Circ As Circulation In circulations
            Dim added As Boolean = False
            For Each str As String In liste
                If str = Circ.line Then
                    added = True
                    Exit For
                End If
            Next
            If added = False Then
                liste.Add(Circ.line)
            End If
        Next
        Return liste
    End Function

    ''' <summary>
    ''' Distinct duty ship ids in order of first appearance.
    ''' </summary>
    Public Function getDutys() As List(Of String)
        Dim liste As New List(Of String)
        For Each dut As DutyShip In dutyShips
            Dim added As Boolean = False
            For Each str As String In liste
                If str = dut.id Then
                    added = True
                    Exit For
                End If
            Next
            If added = False Then
                liste.Add(dut.id)
            End If
        Next
        Return liste
    End Function

    ''' <summary>
    ''' Circulation numbers of one line in list order; duplicates are kept.
    ''' </summary>
    Public Function getCircs(line As String) As List(Of String)
        Dim liste As New List(Of String)
        For Each Circ As Circulation In circulations
            If Circ.line = line Then liste.Add(Circ.circulation)
        Next
        Return liste
    End Function

    ''' <summary>
    ''' First duty ship with the id, or Nothing.
    ''' </summary>
    Public Function getDutyById(id As String) As DutyShip
        For Each dut As DutyShip In dutyShips
            If dut.id = id Then Return dut
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds one payment step for every ordered pair of distinct payment areas, both directions
    ''' and each area with itself. For areas 1 and 2 that gives (1,1), (1,2), (2,1) and (2,2).
    ''' </summary>
    Public Sub generatePaymentSteps()
        Dim liste As New List(Of Integer)
        For Each Stat As Station In stations
            Dim found As Boolean = False
            For Each int As Integer In liste
                If int = Stat.paymentarea Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then
                liste.Add(Stat.paymentarea)
            End If
        Next
        Dim paymentstepsl As New List(Of PaymentStep)
        For Each start As Integer In liste
            For Each stopp As Integer In liste
                Dim ps As PaymentStep = getPaymentStepByStartAndStop(start, stopp)
                If ps Is Nothing Then
                    ' A missing step is created with third argument 1 for a same-area pair, 13 for
                    ' the pair of area 6500 with itself, and 0 between different areas. Existing
                    ' steps are reused, and steps for areas no station uses any more are dropped.
                    If start = stopp And Not start = 6500 Then
                        paymentstepsl.Add(New PaymentStep(start, stopp, 1, Me))
                    ElseIf start = stopp Then
                        paymentstepsl.Add(New PaymentStep(start, stopp, 13, Me))
                    Else
                        paymentstepsl.Add(New PaymentStep(start, stopp, 0, Me))
                    End If
                Else
                    paymentstepsl.Add(ps)
                End If
            Next
        Next
        ' The setter raises pmsChanged and already rebuilds the costs, so the next call rebuilds
        ' them a second time.
        paymentSteps = paymentstepsl
        generateTicketCosts()
    End Sub

    ''' <summary>
    ''' Builds one cost for every ticket name and every distinct paymentstep value. For example, two
    ''' tickets and values 0, 1 and 13 give six entries. Existing costs are reused, and any
    ''' exception leaves ticketCosts unchanged.
    ''' </summary>
    Public Sub generateTicketCosts()
        Try
            Dim listel As New List(Of Integer)

            ' Distinct paymentstep values in order of first appearance.
            For Each pms As PaymentStep In paymentSteps
                Dim found As Boolean = False
                For Each pmss As Integer In listel
                    If pms.paymentstep = pmss Then
                        found = True
                        Exit For
                    End If
                Next
                If found = False Then
                    listel.Add(pms.paymentstep)
                End If
            Next

            Dim costList As New List(Of TicketCost)

            For Each ticket As String In Me.ticketName
                For Each pms As Integer In listel
                    Dim ticCost As TicketCost = getTicketCostByTicketNameAndPaymentStep(ticket, pms)
                    If ticCost Is Nothing Then
                        costList.Add(New TicketCost(ticket, pms, Me))
                    Else
                        costList.Add(ticCost)
                    End If
                Next
            Next

            ' The setter raises costChanged with the new list.
            Me.ticketCosts = costList
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' First circulation matching both line and number, or Nothing.
    ''' </summary>
    Public Function getCircByLineAndCirc(line As String, circ As String) As Circulation
        For Each Circular As Circulation In Me.v_circulations
            If Circular.circulation = circ And Circular.line = line Then
                Return Circular
            End If
        Next
        Return Nothing
    End Function

    Public Function getCircByLine(line As String) As List(Of Circulation)
        Dim circList As New List(Of Circulation)
        For Each Circular As Circulation In v_circulations
            If Circular.line = line Then circList.Add(Circular)
        Next
        Return circList
    End Function

    ''' <summary>
    ''' First circulation whose ttpName list contains the name; addTimeTableData fills those lists.
    ''' </summary>
    Public Function getCircByTTPName(ttpname As String) As Circulation
        For Each circ As Circulation In v_circulations
            If circ.ttpName.Contains(ttpname) Then Return circ
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Matched against targetcode; used for the fixed service destinations in client mode.
    ''' </summary>
    Public Function getDestinationByID(id As Integer) As Destination
        For Each dest As Destination In v_destinations
            If dest.targetcode = id Then
                Return dest
            End If
        Next
        Return Nothing
    End Function

    Public Function getDutyShipByID(id As String) As DutyShip
        For Each duty As DutyShip In v_dutyShips
            If duty.id = id Then
                Return duty
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Used by generatePaymentSteps to carry existing steps over; the first exact start and end
    ''' match is returned.
    ''' </summary>
    Public Function getPaymentStepByStartAndStop(start As Integer, stopp As Integer) As PaymentStep
        For Each payst As PaymentStep In paymentSteps
            If payst.startstation = start And payst.endstation = stopp Then
                Return payst
            End If
        Next
        Return Nothing
    End Function

    Public Function getTicketCostByTicketNameAndPaymentStep(ticketname As String, paymentstep As Integer) As TicketCost
        For Each tc As TicketCost In v_ticketCosts
            ' Both names are trimmed before comparing, so stray spaces from loaded files still
            ' match.
            If tc.ticketname.Trim = ticketname.Trim And tc.paymentstep = paymentstep Then
                Return tc
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Exact match on the internal name that the timetable import compares against.
    ''' </summary>
    Public Function getStationByInternalName(name As String) As Station
        For Each stat As Station In v_stations
            If stat.omsiinternal = name Then
                Return stat
            End If
        Next
        Return Nothing
    End Function

    Public Function getStationByCityAndStationName(city As String, station As String) As Station
        For Each Stat As Station In v_stations
            If Stat.city = city And Stat.station = station Then
                Return Stat
            End If
        Next
        Return Nothing
    End Function

    Public Function getStationsByCity(city As String) As List(Of Station)
        Dim liste As New List(Of Station)
        For Each stat As Station In stations
            If stat.city = city Then liste.Add(stat)
        Next
        Return liste
    End Function

    ''' <summary>
    ''' Writes the sectioned format read by the file branch of the first constructor: header,
    ''' version, short and long name, then one marked block per collection with one object per line.
    ''' </summary>
    Public Sub save([file] As String)
        '{A Bit of
        'Information} would be ignored
        Dim str As String = "ELROREX Drucker Unternehmen" & vbCrLf & _
            Funktionen.getInternalVersion & vbCrLf & _
            shortname & vbCrLf & _
            longname
        str &= vbCrLf & "{stations}"
        For Each Stat As Station In v_stations
            ' Line breaks inside an object's text become "$" so each object stays on the single
            ' line the loader reads.
            str &= vbCrLf & Stat.ToString.Replace(vbCrLf, "$")
        Next
        str &= vbCrLf & "{end stations}"
        str &= vbCrLf & "{destinations}"
        For Each Ziel As Destination In v_destinations
            str &= vbCrLf & Ziel.ToString.Replace(vbCrLf, "$")
        Next
        str &= vbCrLf & "{end destinations}"
        str &= vbCrLf & "{circulations}"
        For Each Circ As Circulation In v_circulations
            str &= vbCrLf & Circ.ToString.Replace(vbCrLf, "$")
        Next
        str &= vbCrLf & "{end circulations}"
        str &= vbCrLf & "{dutyship}"
        For Each Schicht As DutyShip In v_dutyShips
            str &= vbCrLf & Schicht.ToString.Replace(vbCrLf, "$")
        Next
        str &= vbCrLf & "{end dutyship}"
        str &= vbCrLf & "{pms}"
        For Each PMS As PaymentStep In v_paymentSteps
            ' Payment steps and ticket costs use ";" in place of line breaks, which the loaders in
            ' the directory branch require.
            str &= vbCrLf & PMS.ToString.Replace(vbCrLf, ";")
        Next
        str &= vbCrLf & "{end pms}"
        str &= vbCrLf & "{tickets}"
        For Each Tik As String In v_ticketName
            str &= vbCrLf & Tik.Replace(vbCrLf, "$")
        Next
        str &= vbCrLf & "{end tickets}"
        str &= vbCrLf & "{costs}"
        For Each Tc As TicketCost In v_ticketCosts
            str &= vbCrLf & Tc.ToString.Replace(vbCrLf, ";")
        Next
        str &= vbCrLf & "{end costs}"
        ' Replaces any existing file rather than appending.
        My.Computer.FileSystem.WriteAllText([file], str, False)
    End Sub

    ''' <summary>
    ''' True as soon as one element in any collection reports modified; the ticket-name flag is
    ''' checked last.
    ''' </summary>
    Public Function hasAnythingChanged() As Boolean
        For Each circ As Circulation In circulations
            If circ.modified = True Then
                Return True
            End If
        Next
        For Each dest As Destination In destinations
            If dest.modified = True Then
                Return True
            End If
        Next
        For Each duty As DutyShip In dutyShips
            If duty.modified = True Then
                Return True
            End If
        Next
        For Each pms As PaymentStep In paymentSteps
            If pms.modified = True Then
                Return True
            End If
        Next
        For Each stat As Station In stations
            If stat.modified = True Then
                Return True
            End If
        Next
        For Each ticc As TicketCost In ticketCosts
            If ticc.modified = True Then
                Return True
            End If
        Next
        Return Me.v_ticketNameChanged
    End Function

End Class
End Namespace
