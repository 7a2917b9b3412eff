' Holds a destination display: numeric target code, internal name, one-line text, two-line top and
' bottom text, and a flag for the top line. It reads and writes this as newline-separated text.
' Constructors accept a save file path or "$" record, a block of a text array, a text array at
' fixed positions, direct values, or text without an enterprise. Each setter marks the object
' modified and notifies the owning enterprise. save first folds a half-filled two-line text into
' the one-line text.
Namespace ELROREX_Drucker
Public Class Destination
    Dim enterprise As Enterprise
    ''' <summary>
    ''' An existing path is read and split at line breaks; any other savefile is itself a
    ''' "$"-separated record. Both follow the order ToString writes, and modified is cleared last
    ''' because every setter sets it.
    ''' </summary>
    Public Sub New(ByVal savefile As String, ByVal ent As Enterprise)
        Dim dests() As String
        If My.Computer.FileSystem.FileExists(savefile) Then

            dests = My.Computer.FileSystem.ReadAllText(savefile).Split(vbCrLf)


        Else
            dests = savefile.Split("$")
        End If

        ' Field 0 is converted to Integer and the text fields are trimmed; fewer than six fields
        ' throw.
        targetcode = dests(0)
        destination_intern = dests(1).Trim
        destination_oneline = dests(2).Trim
        destination_twoline_top = dests(3).Trim
        destination_twoline_bottom = dests(4).Trim
        destination_twoline_top_big = int2Bool(dests(5))
        enterprise = ent

        modified = False
    End Sub
    ''' <summary>
    ''' Reads fields relative to start: code at +1, internal name at +2, two-line top at +4, bottom
    ''' at +5 and one-line text at +6. +3 is not read and the flag starts False. Example: start 10
    ''' reads indices 11, 12, 14, 15 and 16.
    ''' </summary>
    Public Sub New(ByVal hof() As String, ByVal start As Integer, ByVal ent As Enterprise)

        targetcode = hof(start + 1)
        destination_intern = hof(start + 2)

        destination_twoline_top = hof(start + 4)

        destination_twoline_bottom = hof(start + 5)
        destination_oneline = hof(start + 6)
        destination_twoline_top_big = False

        enterprise = ent

        modified = True
    End Sub
    ''' <summary>
    ''' Same layout as the previous constructor, with start fixed at 0.
    ''' </summary>
    Public Sub New(ByVal hofstring() As String, ByVal ent As Enterprise)


        targetcode = hofstring(1)
        destination_intern = hofstring(2)

        destination_twoline_top = hofstring(4)

        destination_twoline_bottom = hofstring(5)
        destination_oneline = hofstring(6)
        destination_twoline_top_big = False

        enterprise = ent

        modified = True
    End Sub
    Public Sub New(ByVal targetcode As Integer, ByVal destination_intern As String, ByVal destination_oneline As String, ByVal destination_twoline_top As String, ByVal destination_twoline_bottom As String, ByVal destination_twoline_top_big As Boolean, ByVal ent As Enterprise)
        Me.targetcode = targetcode
        Me.destination_intern = destination_intern
        Me.destination_oneline = destination_oneline
        Me.destination_twoline_bottom = destination_twoline_bottom
        Me.destination_twoline_top = destination_twoline_top
        Me.destination_twoline_top_big = destination_twoline_top_big
        enterprise = ent
        modified = True
    End Sub
    ''' <summary>
    ''' Parses text without an enterprise, so notifications are swallowed and linetarget cannot be
    ''' used.
    ''' </summary>
    Public Sub New(ByVal str As String)
        Dim line() As String = str.Split(vbCrLf)

        targetcode = line(0)
        Me.destination_intern = line(1).Trim
        Me.destination_oneline = line(2).Trim
        Me.destination_twoline_top = line(3).Trim
        Me.destination_twoline_bottom = line(4).Trim
        Me.destination_twoline_top_big = int2Bool(line(5))
        enterprise = Nothing

        modified = False
    End Sub

    Public Sub save(ByVal file As String)
        checkForOnlyOneDestinationOnDualLineDestination()
        My.Computer.FileSystem.WriteAllText(file, Me.ToString, False)
    End Sub


    ''' <summary>
    ''' When exactly one two-line half has text, it moves into the one-line text and that half is
    ''' cleared. For example, top "Bahnhof" with an empty bottom gives one-line "Bahnhof" and an
    ''' empty top. Both filled or both empty leave all three unchanged.
    ''' </summary>
    Public Sub checkForOnlyOneDestinationOnDualLineDestination()
        If destination_twoline_bottom = "" And destination_twoline_top <> "" Then
            destination_oneline = destination_twoline_top
            destination_twoline_top = ""
        ElseIf destination_twoline_top = "" And destination_twoline_bottom <> "" Then
            destination_oneline = destination_twoline_bottom
            destination_twoline_bottom = ""
        End If
    End Sub

    ''' <summary>
    ''' Field order matches what the file and text constructors read, with the flag written as 0 or
    ''' 1.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return targetcode & vbCrLf & destination_intern & vbCrLf & destination_oneline & vbCrLf & destination_twoline_top & vbCrLf & destination_twoline_bottom & vbCrLf & bool2Int(destination_twoline_top_big)
    End Function

    Private v_destination_intern As String
    Public Property destination_intern() As String
        Get
            Return v_destination_intern
        End Get
        Set(ByVal value As String)
            v_destination_intern = value
            modified = True
        End Set
    End Property

    Private v_destination_oneline As String
    Public Property destination_oneline() As String
        Get
            Return v_destination_oneline
        End Get
        Set(ByVal value As String)
            v_destination_oneline = value
            modified = True
        End Set
    End Property

    Private v_destination_twoline_bottom As String
    Public Property destination_twoline_bottom() As String
        Get
            Return v_destination_twoline_bottom
        End Get
        Set(ByVal value As String)
            v_destination_twoline_bottom = value
            modified = True
        End Set
    End Property

    Private v_destination_twoline_top As String
    Public Property destination_twoline_top() As String
        Get
            Return v_destination_twoline_top
        End Get
        Set(ByVal value As String)
            v_destination_twoline_top = value
            modified = True
        End Set
    End Property
    Private v_destination_twoline_top_big As Boolean
    Public Property destination_twoline_top_big() As Boolean
        Get
            Return v_destination_twoline_top_big
        End Get
        Set(ByVal value As Boolean)
            v_destination_twoline_top_big = value
            modified = True
        End Set
    End Property

    ''' <summary>
    ''' True when any run of the enterprise shows this target code. Run destinations go through
    ''' their getter, so runs without a destination match a destination with code 0.
    ''' </summary>
    Public ReadOnly Property linetarget As Boolean
        Get
            For Each c As Circulation In enterprise.circulations
                If c.destination.targetcode = targetcode Then Return True
            Next
            Return False
        End Get
    End Property
    Private v_modified As Boolean
    ''' <summary>
    ''' Notifies the enterprise on each set; exceptions are swallowed, such as when enterprise is
    ''' still Nothing during construction.
    ''' </summary>
    Public Property modified() As Boolean
        Get
            Return v_modified
        End Get
        Set(ByVal value As Boolean)
            v_modified = value
            Try

                enterprise.destinationChanged()
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private v_targetcode As Integer
    Public Property targetcode() As Integer
        Get
            Return v_targetcode
        End Get
        Set(ByVal value As Integer)
            v_targetcode = value
            modified = True
        End Set
    End Property


End Class
End Namespace
