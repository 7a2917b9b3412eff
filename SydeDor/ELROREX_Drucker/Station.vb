Namespace ELROREX_Drucker
''' <summary>
''' A stop of the company. As in Destination, setters set modified, which notifies the enterprise.
''' </summary>
Public Class Station
    Dim enterprise As Enterprise
    Public Sub New(ByVal savefile As String, ByVal ent As Enterprise)
        Dim stats() As String
        If My.Computer.FileSystem.FileExists(savefile) Then
            ' Splits on CR only; the trimmed fields lose the leftover LF.
            stats = My.Computer.FileSystem.ReadAllText(savefile).Split(vbCrLf)
        Else
            ' Not a path but one "$"-separated record.
            stats = savefile.Split("$")
        End If
        city = stats(0).Trim
        station = stats(1).Trim
        omsiinternal = stats(2).Trim
        mainstation = int2Bool(stats(3))
        paymentarea = CInt(stats(4).Trim)
        modified = False
        ' Assigned last, so reading a record notifies no one: a notice rebuilds the fare steps,
        ' and the company does that once its file is read, keeping the saved steps.
        enterprise = ent
    End Sub
    ''' <summary>
    ''' Depot-data offsets: +1 internal name, +2 stop name, +3 city.
    ''' </summary>
    Public Sub New(ByVal hof() As String, ByVal start As Integer, ByVal ent As Enterprise)
        omsiinternal = hof(start + 1)
        station = hof(start + 2)
        city = hof(start + 3)
        mainstation = False
        paymentarea = 0
        enterprise = ent
        modified = True
    End Sub
    ''' <summary>
    ''' Same offsets as the depot-data constructor, counted from index 0.
    ''' </summary>
    Public Sub New(ByVal hofstring() As String, ByVal ent As Enterprise)
        omsiinternal = hofstring(1)
        station = hofstring(2)
        city = hofstring(3)
        mainstation = False
        paymentarea = 0
        enterprise = ent
        modified = True
    End Sub
    ''' <summary>
    ''' A new stop of the editor. Its internal name is made from city and stop name, so the
    ''' editor's lists find it by getStationByInternalName.
    ''' </summary>
    Public Sub New(ByVal city As String, ByVal station As String, ByVal mainstation As Boolean, ByVal paymentarea As Integer, ByVal ent As Enterprise)
        Me.city = city
        Me.station = station
        Me.omsiinternal = city & " " & station
        Me.mainstation = mainstation
        Me.paymentarea = paymentarea
        enterprise = ent
        modified = True
    End Sub

    Public Overrides Function ToString() As String
        ' Five CRLF fields in the order the text constructor reads them.
        Return city & vbCrLf & station & vbCrLf & omsiinternal & vbCrLf & bool2Int(mainstation) & vbCrLf & paymentarea
    End Function

    Private v_city As String
    Public Property city() As String
        Get
            Return v_city
        End Get
        Set(ByVal value As String)
            v_city = value
            modified = True
        End Set
    End Property

    Private v_station As String
    Public Property station() As String
        Get
            Return v_station
        End Get
        Set(ByVal value As String)
            v_station = value
            modified = True
        End Set
    End Property

    Private v_omsiinternal As String
    Public Property omsiinternal() As String
        Get
            Return v_omsiinternal
        End Get
        Set(ByVal value As String)
            v_omsiinternal = value
            modified = True
        End Set
    End Property

    Private v_mainstation As Boolean
    Public Property mainstation() As Boolean
        Get
            Return v_mainstation
        End Get
        Set(ByVal value As Boolean)
            v_mainstation = value
            modified = True
        End Set
    End Property

    Private v_paymentarea As Integer
    Public Property paymentarea() As Integer
        Get
            Return v_paymentarea
        End Get
        Set(ByVal value As Integer)
            v_paymentarea = value
            modified = True
        End Set
    End Property

    Private v_modified As Boolean
    Public Property modified() As Boolean
        Get
            Return v_modified
        End Get
        Set(ByVal value As Boolean)
            v_modified = value
            ' The enterprise is Nothing while the constructors run; that error is swallowed.
            Try
                enterprise.stationChanged()
            Catch ex As Exception

            End Try
        End Set
    End Property
End Class
End Namespace
