Namespace ELROREX_Drucker
''' <summary>
''' One stop of a route: the stop, its minutes after the route's start and its bay.
''' </summary>
Public Class linestation
    Public Sub New(ByVal station As Station, ByVal difference As Double, ByVal busstieg As String, ByVal circulation As Circulation)
        Me.station = station
        Me.difference = difference
        Me.busstieg = busstieg
        Me.circulation = circulation
    End Sub

    Public Property station As Station
    Public Property difference As Double
    Public Property busstieg As String
    Public Property circulation As Circulation
    ''' <summary>
    ''' Set by Circulation.refreshWithNewStartTime.
    ''' </summary>
    Public Property departure As Date
End Class
End Namespace
