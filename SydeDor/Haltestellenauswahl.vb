Imports SydeDor.ELROREX_Drucker

''' <summary>
''' Asks which stop of the company a simulator stop with an unknown internal name is. On OK the
''' chosen stop takes that name, and ret returns it; Cancel leaves ret Nothing.
''' </summary>
Public Class Haltestellenauswahl
    Private omsiname As String
    Private ent As Enterprise
    Public ret As Station = Nothing

    Public Sub New(ByVal name As String, ByVal ent As Enterprise)
        InitializeComponent()
        Me.omsiname = name
        Me.ent = ent
        lbl_name.Text = "Welche Haltestelle ist """ & name & """?"
        For Each stat As Station In ent.stations
            lb_stations.Items.Add(stat.city & " - " & stat.station)
        Next
    End Sub

    Private Sub cmd_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ok.Click
        If lb_stations.SelectedIndex = -1 Then Exit Sub
        ret = ent.stations(lb_stations.SelectedIndex)
        ret.omsiinternal = omsiname
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmd_abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_abort.Click
        ret = Nothing
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
