' Edits an existing station or creates a new one, depending on which constructor was used; the
' save handler checks whether actual_station is Nothing to choose between updating that object and
' appending a new station to the parent's enterprise list.
Imports SydeDor

Public Class Haltestelle_bearbeiten

    ''' <summary>
    ''' Nothing means create mode; otherwise saving writes the form values into this object.
    ''' </summary>
    Private actual_station As ELROREX_Drucker.Station
    Private par As Hauptform

    Public Sub New(ByVal station_to_modify As ELROREX_Drucker.Station, ByVal parent As Hauptform)
        InitializeComponent()
        par = parent

        actual_station = station_to_modify

        Me.Text = "Haltestelle bearbeiten"
        Me.txt_city.Text = actual_station.city
        Me.txt_station.Text = actual_station.station
        Me.nud_paymentarea.Value = actual_station.paymentarea
        Me.cb_is_mainstation.Checked = actual_station.mainstation
    End Sub

    Public Sub New(ByVal parent As Hauptform)
        InitializeComponent()
        Me.par = parent
        actual_station = Nothing
        Me.Text = "Neue Haltestelle hinzufügen"
    End Sub

    Private Sub cmd_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_speichern.Click
        If actual_station Is Nothing Then
            ' The payment area is taken from the spinner's displayed text through CInt rather than
            ' from its Value.
            par.enterprise.stations.Add(New ELROREX_Drucker.Station(Me.txt_city.Text, Me.txt_station.Text, Me.cb_is_mainstation.Checked, CInt(Me.nud_paymentarea.Text), par.enterprise))
        Else
            actual_station.city = Me.txt_city.Text
            actual_station.station = Me.txt_station.Text
            actual_station.mainstation = Me.cb_is_mainstation.Checked
            actual_station.paymentarea = CInt(Me.nud_paymentarea.Text)
        End If
        Me.Close()
    End Sub
End Class
