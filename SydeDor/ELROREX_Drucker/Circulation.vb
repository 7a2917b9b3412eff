' Models one bus run: its line, run number, ordered stops with minute offsets, destination, a
' following run and a list of names. It reads and writes the run as newline-separated text.
' Constructors build a run from a save file, a "$"-separated record, a block of a text array
' starting at an index, direct values, or text plus a station list without an enterprise. Every
' property setter sets modified, which reports to the owning enterprise, so constructors that end
' by setting modified decide the final flag. The following run is first kept as line and run text
' and is linked later by lookForNextCirc.
Namespace ELROREX_Drucker
Public Class Circulation
    ''' <summary>
    ''' These hold the following run's line and run number as text until lookForNextCirc resolves
    ''' them.
    ''' </summary>
    Dim nextC As String
    Dim nextL As String
    ''' <summary>
    ''' Destination ID read only by the hof-array constructor. lookForDestination resolves it when
    ''' the destination getter finds no destination set; other constructors leave it at 0.
    ''' </summary>
    Dim dest As Integer
    ''' <summary>
    ''' Owning enterprise, used to look up stations, destinations and runs and to receive change
    ''' notifications. It is Nothing after the text-plus-stations constructor.
    ''' </summary>
    Dim enterprise As Enterprise
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Fields 0 to 6 are required, and an index error on any of them propagates. Fields 7, 8 and 9
    ''' are optional: a missing one leaves its property at its default.
    ''' </summary>
    Public Sub New(ByVal savefile As String, ByVal ent As Enterprise)
        'Format des savefiles (Filename ist der Liniename (zB "A3")
        '{Line}$ {circulation}$ {way}$ {servicedrive}$ {destination}$ {nextCircline}$ {nextCirccirculation}$ {departdifference}
        '
        'nextCircline und Circirculation wird in dieser Bearbeitungsstufe nicht als Klassenobjekt geladen, da ansonsten alle Eigenschaften der angrenzenden
        'Objekte (mit oder ohne Deepclone) verloren gehen, beziehungsweise unbeabsichtigt beim Laden eines Objektes alle weiteren Objekte miteinanfügen werden
        'als einfacher String
        '
        'Circulation wird als solches, sowie als New_Circulation oder als New_with_header_Circulation eingeliesen werden
        'Als Clone oder als neues Objekt erscheinen.

        If My.Computer.FileSystem.FileExists(savefile) Then
            'Falls der Circ schon existiert, aber aus irgendeinem Grund verändert werden soll:
            ' The fields are split at each CR-LF pair.
            Dim line() As String = My.Computer.FileSystem.ReadAllText(savefile).Split({vbCrLf}, StringSplitOptions.None)
            ' Set first, because string2Way and the modified setter both use it.
            enterprise = ent
            Me.line = line(0)
            Me.circulation = line(1).Trim
            Me.way = string2Way(line(2).Trim)
            Me.servicedrive = int2Bool(line(3))
            Me.destination = ent.getDestinationByID(line(4))
            ' Field 7 is converted from text to Integer; a missing field or non-numeric text is
            ' caught and leaves 0.
            Try
                departdifference = line(7)
            Catch ex As Exception

            End Try

            ' Kept only as text; nextCirc stays unlinked until lookForNextCirc runs.
            nextL = line(5).Trim
            nextC = line(6).Trim

            Try
                visibleline = line(8)
            Catch ex As Exception

            End Try
            ' Field 9 is the ";"-separated list, read as in the record branch below.
            ttpName = New List(Of String)
            Try
                For Each ttpn As String In line(9).Split(";")
                    If ttpn.Trim <> "" Then ttpName.Add(ttpn.Trim)
                Next
            Catch
            End Try

            ' Example: departdifference 5 and field 8 reading "5" reset the difference to 0. When
            ' field 8 is missing, visibleline falls back to the line text, so a numeric line equal
            ' to the difference also triggers this.
            If departdifference.ToString = visibleline Then departdifference = 0
            ' Last, because each setter above sets modified again.
            modified = False

        Else


            'Falls der Circ neu ist, also geladen wird:
            ' Here the argument is not a path but one "$"-separated record.
            Dim line() As String = savefile.Split("$")
            enterprise = ent

            Me.line = line(0)
            Me.circulation = line(1).Trim
            Me.way = string2Way(line(2).Trim)
            Me.servicedrive = int2Bool(line(3))
            Me.destination = ent.getDestinationByID(line(4))

            Try
                Me.departdifference = line(7)
            Catch ex As Exception

            End Try

            nextL = line(5).Trim
            nextC = line(6).Trim
            ' Clearing the link also sets modified, which the final assignment clears again.
            nextCirc = Nothing

            Try
                visibleline = line(8)
            Catch ex As Exception

            End Try
            ttpName = New List(Of String)
            Try
                For Each ttpn As String In line(9).Split(";")
                    If ttpn.Trim = "" Then Continue For
                    ttpName.Add(ttpn.Trim)

                Next
            Catch
                ' A failure part way through discards names already added, whereas the file branch
                ' keeps them.
                ttpName = New List(Of String)
            End Try

            If departdifference.ToString = visibleline Then departdifference = 0
            modified = False
        End If
    End Sub
    ''' <summary>
    ''' Turns the stored line and run text into the following run object. Call it once the
    ''' enterprise holds the runs it should find.
    ''' </summary>
    Public Sub lookForNextCirc()
        nextCirc = enterprise.getCircByLineAndCirc(nextL, nextC)
    End Sub

    ''' <summary>
    ''' Called by the destination getter; with dest still 0 it looks up ID 0.
    ''' </summary>
    Public Sub lookForDestination()

        v_destination = enterprise.getDestinationByID(dest)
    End Sub
    ''' <summary>
    ''' Builds a run from a text array: hof(start + 1) holds line and run number together and
    ''' hof(start + 3) the destination ID. Stops come from the following "[infosystem_busstop_list]"
    ''' section, each with difference 0 and an empty stop value, and the run ends up marked
    ''' modified.
    ''' </summary>
    Public Sub New(ByVal hof() As String, ByVal start As Integer, ByVal ent As Enterprise)
        enterprise = ent
        ttpName = New List(Of String)
        Dim line_Circ_dest As String = hof(start + 1).Trim
        ' The last two characters are the run number and the rest is the line, so "A312" gives run
        ' "12" on line "A3". Text shorter than two characters makes Substring throw.
        circulation = line_Circ_dest.Substring(line_Circ_dest.Length - 2)
        line = line_Circ_dest.Remove(line_Circ_dest.Length - 2)
        dest = hof(start + 3)

        Dim endstation As Integer = 0

        Dim i As Integer = start
        ' Scans forward from start for the list header; if there is none, indexing past the end of
        ' the array throws.
        Do
            If hof(i).StartsWith("[infosystem_busstop_list]") Then
                endstation = i
            Else
                i = i + 1
                Continue Do
            End If
        Loop Until endstation <> 0
        ' The line after the header holds the stop count, and its text is added numerically.
        ' Example: a header at index 40 with a count of 3 gives endloop 44, so indices 42 to 44,
        ' three stops, are read.
        Dim endloop As Integer = endstation + hof(endstation + 1) + 1

        i = endstation + 2

        way = New List(Of linestation)
        Dim temp As linestation
        ' Stops whose internal name the enterprise does not resolve are dropped, so way can hold
        ' fewer entries than the count.
        Do
            temp = New linestation(ent.getStationByInternalName(hof(i)), 0, "", Me)
            If temp.station IsNot Nothing Then way.Add(temp)
            i = i + 1
        Loop Until i > endloop

        servicedrive = False
        nextCirc = Nothing
        departdifference = 0

        modified = True
    End Sub
    ''' <summary>
    ''' Enterprise is assigned after most setters have run, so their change notifications find no
    ''' enterprise and the modified setter swallows the error.
    ''' </summary>
    Public Sub New(ByVal line As String, ByVal circulation As String, ByVal way As List(Of linestation), ByVal servicedrive As Boolean, ByVal destination As Destination, ByVal nextCirc As Circulation, ByVal departdifference As Integer, ByVal visibleline As String, ByVal ent As Enterprise)
        Me.line = line
        Me.circulation = circulation
        ' The way setter points each stop's circulation back at this run, so a list shared with
        ' another run is taken over by this one.
        Me.way = way
        Me.servicedrive = servicedrive
        Me.destination = destination
        Me.nextCirc = nextCirc
        Me.departdifference = departdifference
        enterprise = ent
        Me.visibleline = visibleline
        modified = True
        ttpName = New List(Of String)

    End Sub
    ''' <summary>
    ''' Parses CR-LF-separated text without an enterprise: stops are matched against the given
    ''' stations and the destination is used as passed. Next-run fields and names are not read, and
    ''' lookForNextCirc and lookForDestination need an enterprise, so they cannot run.
    ''' </summary>
    Public Sub New(ByVal str As String, ByVal dest As Destination, ByVal stations As List(Of Station))
        Dim line() As String = str.Split({vbCrLf}, StringSplitOptions.None)
        enterprise = Nothing
        ttpName = New List(Of String)
        Me.line = line(0)
        Me.circulation = line(1).Trim
        Me.way = string2Way(line(2).Trim, stations)
        Me.servicedrive = int2Bool(line(3))
        Me.destination = dest
        Try
            Me.departdifference = line(7)
        Catch ex As Exception

        End Try

        nextL = Nothing
        nextC = Nothing
        nextCirc = Nothing
        Try
            Me.visibleline = line(8)
        Catch ex As Exception

        End Try


        If departdifference.ToString = visibleline Then departdifference = 0
        modified = False
    End Sub
    Public Sub save(ByVal file As String)
        ' Runs whose line is four characters starting with "999", such as "9991", are not written.
        If line.Length = 4 And line.StartsWith("999") Then
        Else
            My.Computer.FileSystem.WriteAllText(file, Me.ToString, False)
        End If
    End Sub
    ''' <summary>
    ''' Produces the CR-LF layout that the file constructor reads back, with the service flag
    ''' written as 0 or 1 and names joined with ";". Without a linked next run, both next fields are
    ''' written as 0. visibleline goes through its getter, so an unset value is saved as the line
    ''' text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ttpns As String = ""

        ' A run built with New() has no ttpName, and the For Each then throws. The catch leaves the
        ' list text empty.
        Try
            For Each ttpn As String In ttpName
                If ttpns = "" Then ttpns = ttpn Else ttpns = ttpns & ";" & ttpn
            Next
        Catch ex As Exception

        End Try
        If nextCirc Is Nothing Then
            ' destination goes through its getter, so a missing destination writes the
            ' placeholder's code 0.
            Return line & vbCrLf & circulation & vbCrLf & way2String(way) & vbCrLf & bool2Int(servicedrive) & vbCrLf & destination.targetcode & vbCrLf & 0 & vbCrLf & 0 & vbCrLf & departdifference & vbCrLf & visibleline & vbCrLf & ttpns
        Else
            Return line & vbCrLf & circulation & vbCrLf & way2String(way) & vbCrLf & bool2Int(servicedrive) & vbCrLf & destination.targetcode & vbCrLf & nextCirc.line & vbCrLf & nextCirc.circulation & vbCrLf & departdifference & vbCrLf & visibleline & vbCrLf & ttpns
        End If
    End Function
    ''' <summary>
    ''' Sets each stop's departure to start plus its minute offset: start 08:00 with difference 4
    ''' gives 08:04. way must be set.
    ''' </summary>
    Public Sub refreshWithNewStartTime(ByVal start As DateTime)
        For Each ls As linestation In way
            ls.departure = start.AddMinutes(ls.difference)
        Next

    End Sub

    ''' <summary>
    ''' Each backing field here is written only through its property, whose setter also sets
    ''' modified.
    ''' </summary>
    Private v_circulation As String
    Public Property circulation() As String
        Get
            Return v_circulation
        End Get
        Set(ByVal value As String)
            v_circulation = value
            modified = True
        End Set
    End Property

    Private v_departdifference As Integer
    Public Property departdifference() As Integer
        Get
            Return v_departdifference
        End Get
        Set(ByVal value As Integer)
            v_departdifference = value
            modified = True
        End Set
    End Property

    Private v_destination As Destination
    Public Property destination() As Destination
        Get
            ' When no destination is set, dest is looked up through the enterprise. If that finds
            ' nothing, a fresh placeholder with code 0 is returned on each call and never stored,
            ' so changes made to it are lost.
            If v_destination Is Nothing = True Then
                lookForDestination()
                If v_destination Is Nothing = True Then Return New Destination(0, "Ziel nicht vorhanden", "Ziel nicht vorhanden", "", "", False, enterprise)
            End If
            Return v_destination
        End Get
        Set(ByVal value As Destination)
            v_destination = value
            modified = True
        End Set
    End Property

    Private v_line As String
    Public Property line() As String
        Get
            Return v_line
        End Get
        Set(ByVal value As String)
            v_line = value
            modified = True
        End Set
    End Property

    Private v_visibleline As String
    Public Property visibleline() As String
        Get
            ' In VB an empty string compares equal to Nothing, so both an unset and an empty
            ' visible line fall back to the line.
            If v_visibleline = Nothing Then Return v_line Else Return v_visibleline
        End Get
        Set(ByVal value As String)
            v_visibleline = value
            modified = True
        End Set
    End Property

    Private v_ttpName As List(Of String)
    Public Property ttpName() As List(Of String)
        Get
            Return v_ttpName
        End Get
        Set(ByVal value As List(Of String))
            v_ttpName = value
            modified = True
        End Set
    End Property


    Private v_modified As Boolean
    ''' <summary>
    ''' Every set notifies the enterprise, including setting False. The catch swallows the exception
    ''' when enterprise is Nothing or the notification fails.
    ''' </summary>
    Public Property modified() As Boolean
        Get
            Return v_modified
        End Get
        Set(ByVal value As Boolean)
            v_modified = value
            Try

                enterprise.circulationChanged()
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private v_nextCirc As Circulation
    Public Property nextCirc() As Circulation
        Get
            Return v_nextCirc
        End Get
        Set(ByVal value As Circulation)
            v_nextCirc = value
            modified = True
        End Set
    End Property

    Private v_servicedrive As Boolean
    Public Property servicedrive() As Boolean
        Get
            Return v_servicedrive
        End Get
        Set(ByVal value As Boolean)
            v_servicedrive = value
            modified = True
        End Set
    End Property

    Private v_way As List(Of linestation)
    Public Property way() As List(Of linestation)
        Get
            Return v_way
        End Get
        Set(ByVal value As List(Of linestation))
            ' Assigning Nothing replaces the field and then throws in the loop below.
            v_way = value
            For Each ls As linestation In v_way
                ls.circulation = Me
            Next
            modified = True
        End Set
    End Property
    ''' <summary>
    ''' Parses stops separated by "~", each holding internal name, minute difference and stop value
    ''' separated by ";". Entries without exactly three parts are skipped, so empty text yields an
    ''' empty list. Without a stations list the enterprise resolves names; otherwise the local
    ''' search does.
    ''' </summary>
    Public Function string2Way(ByVal str As String, Optional ByVal stations As List(Of Station) = Nothing) As List(Of linestation)
        Dim v_way As New List(Of linestation)
        For Each stch As String In str.Split("~")
            Dim stl() As String = stch.Trim.Split(";")
            If stl.Length = 3 Then If stations Is Nothing Then v_way.Add(New linestation(enterprise.getStationByInternalName(stl(0)), stl(1), stl(2), Me)) Else v_way.Add(New linestation(getStationByInternalName(stl(0), stations), stl(1), stl(2), Me))
        Next
        Return v_way
    End Function
    ''' <summary>
    ''' Linear search on omsiinternal. The first match wins among duplicates, and Nothing is
    ''' returned when nothing matches or the list is empty.
    ''' </summary>
    Public Function getStationByInternalName(ByVal intName As String, ByVal stations As List(Of Station)) As Station
        For Each s As Station In stations
            If s.omsiinternal = intName Then Return s
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Inverse of string2Way: stops without a station are left out, and entries are joined with "~"
    ''' with no trailing separator.
    ''' </summary>
    Public Function way2String(ByVal way As List(Of linestation)) As String
        Dim v_way As String = ""
        For Each ls As linestation In way
            If ls.station Is Nothing Then Continue For
            If v_way = "" Then v_way = ls.station.omsiinternal & ";" & ls.difference & ";" & ls.busstieg Else v_way = v_way & "~" & ls.station.omsiinternal & ";" & ls.difference & ";" & ls.busstieg
        Next
        Return v_way
    End Function
End Class
End Namespace
