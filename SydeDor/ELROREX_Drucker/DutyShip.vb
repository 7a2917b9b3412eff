' Holds a roster of Duty entries under an id, using an Enterprise to look up circulations and to
' be told about changes. It loads from a file, or from a "$"-separated string when no such file
' exists. It saves the id on the first line and the duties joined by "~", each written as
' line;circulation;departure ticks. Setting id or dutys marks the roster modified, which notifies
' the enterprise.
Namespace ELROREX_Drucker
<Serializable()> _
Public Class DutyShip
    Private v_enterprise As Enterprise
    Private v_dutys As List(Of Duty)
    Private v_id As String
    Private v_modified As Boolean
    Private v_drivedays As driveday

    ''' <summary>
    ''' The values are powers of two, so days can be combined with Or; for example, Saturday Or
    ''' Sunday gives 12.
    ''' </summary>
    Enum driveday As Integer
        WorkingHoliday = 1
        WorkingSchool = 2
        Saturday = 4
        Sunday = 8
    End Enum

    Public Sub New(ByVal savefile As String, ByVal ent As Enterprise)
        ' The enterprise is set first because string2Dutys and the property setters use it.
        v_enterprise = ent
        Dim str() As String
        If My.Computer.FileSystem.FileExists(savefile) Then
            str = My.Computer.FileSystem.ReadAllText(savefile).Split(vbNewLine)
        Else
            str = savefile.Split("$")
        End If
       
        id = str(0)
        dutys = string2Dutys(str(1).Trim)
        ' The setters above already set modified to True, so it is reset last to make freshly
        ' loaded data count as unchanged.
        modified = False

    End Sub

    Public Sub New(ByVal id As String, ByVal dutys As List(Of Duty), ByVal ent As Enterprise)
        Me.v_enterprise = ent
        Me.id = id
        Me.dutys = dutys
        For Each ds As Duty In dutys
            ' Each duty is linked back to this roster.
            ds.ds = Me
        Next
        Me.modified = True
    End Sub

    Public Overrides Function ToString() As String
        Return id & vbNewLine & Me.dutys2String(Me.dutys)
    End Function
    Public Function dutys2String(ByVal dutys As List(Of Duty)) As String
        Dim str As String = ""
        For Each item As Duty In dutys
            ' Only entries after the first get a "~" prefix, so two duties give "a;b;t~c;d;t".
            If str = "" Then
                str = item.circ.line & ";" & item.circ.circulation & ";" & item.depart.Ticks
            Else
                str &= "~" & item.circ.line & ";" & item.circ.circulation & ";" & item.depart.Ticks
            End If
        Next
        Return str
    End Function
    Public Sub save(ByVal file As String)
        Dim str As String = id & vbNewLine & Me.dutys2String(Me.dutys)
        My.Computer.FileSystem.WriteAllText(file, str, False)
    End Sub
    Public Function string2Dutys(ByVal str As String) As List(Of Duty)

        Dim result As New List(Of Duty)
        Dim entry As String
        Dim fields() As String
        Dim depart As Date

        For Each entry In str.Split("~")
            ' A roster saved without duties leaves one empty entry, which adds nothing.
            If entry.Trim = "" Then Continue For
            fields = entry.Split(";")
            ' Ticks restore the exact saved date and time.
            depart = New Date(CLng(fields(2)))
            result.Add(New Duty(v_enterprise.getCircByLineAndCirc(fields(0), fields(1)), depart, Me))
        Next
        Return result
    End Function

    Property dutys() As List(Of Duty)
        Get
            Return v_dutys
        End Get
        Set(ByVal value As List(Of Duty))
            v_dutys = value
            modified = True
        End Set
    End Property
    Property id() As String
        Get
            Return v_id
        End Get
        Set(ByVal value As String)
            v_id = value
            modified = True
        End Set
    End Property
    Property modified() As Boolean
        Get
            Return v_modified
        End Get
        Set(ByVal value As Boolean)
            v_modified = value
            ' Exceptions from the notification are swallowed, so setting modified still works when
            ' v_enterprise is Nothing.
            Try
                v_enterprise.dutyShipChanged()
            Catch ex As Exception
            End Try
        End Set
    End Property
    Property drivedays() As driveday
        Get
            Return v_drivedays
        End Get
        Set(ByVal value As driveday)
            ' Unlike the other setters, this one does not mark the roster modified.
            v_drivedays = value
        End Set
    End Property
End Class
End Namespace
