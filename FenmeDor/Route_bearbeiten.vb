' Edits an existing Circulation or builds a new one in the parent form's enterprise. The
' constructor taking a circulation copies its fields and its way into the controls. The
' parent-only constructor leaves actual_circ Nothing, and cmd_speichern_Click uses that to choose
' between adding a new Circulation and overwriting the given one. Both constructors end with
' load_data, which fills the drop-down lists from par.enterprise. Stops are edited as lv_stops
' rows, which lv2listlinestation turns back into linestation objects on save. Saving parses combo
' texts shaped "code-name" and "line/circ->destination", so those formats must be kept.
Imports SydeDor.ELROREX_Drucker

Public Class Route_bearbeiten
    ''' <summary>
    ''' Circulation being edited; Nothing means saving adds a new circulation instead.
    ''' </summary>
    Dim actual_circ As Circulation
    ''' <summary>
    ''' Parent form whose enterprise supplies stations, destinations and circulations, and receives
    ''' any new circulation.
    ''' </summary>
    Dim par As Hauptform
    ' Set while a selected row fills the editor fields, which then write nothing back.
    Dim filling As Boolean = False
    Public Sub New(ByVal circulation_to_modify As Circulation, ByVal parent As Hauptform)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.par = parent
        Me.actual_circ = circulation_to_modify

        Me.Text = "Route bearbeiten"
        txt_circ.Text = Me.actual_circ.circulation
        txt_line.Text = Me.actual_circ.line
        txt_visibleline.Text = Me.actual_circ.visibleline
        ' Saving splits this text at "-" and passes CInt of the first part to getDestinationByID,
        ' so targetcode must read as an integer.
        comb_destination.Text = Me.actual_circ.destination.targetcode & "-" & Me.actual_circ.destination.destination_intern
        ' When nextCirc is Nothing, reading its members throws and the empty Catch leaves
        ' comb_next_drive blank.
        Try
            comb_next_drive.Text = Me.actual_circ.nextCirc.line & "/" & Me.actual_circ.nextCirc.circulation & "->" & Me.actual_circ.nextCirc.destination.destination_intern
        Catch

        End Try
        Dim actual_linestation As linestation
        lv_stops.Items.Clear()
        ' Each row's columns are city, station, difference and busstieg, in the same SubItems
        ' order (0 to 3) that lv2listlinestation reads back.
        For Each actual_linestation In Me.actual_circ.way
            With lv_stops.Items.Add(actual_linestation.station.city)
                .SubItems.Add(actual_linestation.station.station)
                .SubItems.Add(actual_linestation.difference)
                .SubItems.Add(actual_linestation.busstieg)
            End With
        Next

        nud_departure_difference.Value = Me.actual_circ.departdifference
        cb_service_drive.Checked = Me.actual_circ.servicedrive

        Me.load_data()
    End Sub

    Public Sub load_data()
        cmb_city.Items.Clear()
        Dim actual_station As Station
        ' Each city is added once, in order of first appearance, by scanning the items already
        ' added; stations in A, B, A give the list A, B.
        For Each actual_station In Me.par.enterprise.stations
            Dim has_station As Boolean = False
            For Each actual_citystation As String In cmb_city.Items
                If actual_citystation = actual_station.city Then
                    has_station = True
                    Exit For
                End If
            Next
            If Not has_station Then
                cmb_city.Items.Add(actual_station.city)
            End If
        Next

        comb_destination.Items.Clear()
        Dim actual_destination As Destination
        For Each actual_destination In Me.par.enterprise.destinations
            comb_destination.Items.Add(actual_destination.targetcode & "-" & actual_destination.destination_intern)
        Next
        comb_next_drive.Items.Clear()
        Dim actual_circ As Circulation
        ' Same text format as the constructor writes, so a restored next drive can match an entry
        ' exactly; this local shadows the actual_circ field.
        For Each actual_circ In Me.par.enterprise.circulations
            comb_next_drive.Items.Add(actual_circ.line & "/" & actual_circ.circulation & "->" & actual_circ.destination.destination_intern)
        Next
    End Sub
    Public Sub New(ByVal parent As Hauptform)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Me.par = parent
        Me.actual_circ = Nothing

        Me.Text = "Neue Route hinzufügen"
        Me.load_data()
    End Sub
    ''' <summary>
    ''' Rebuilds one linestation per row, finding the station by its city and station text and
    ''' parsing column 2 with CInt, so a non-numeric difference throws here; each gets a fresh
    ''' Circulation.
    ''' </summary>
    Public Function lv2listlinestation(ByVal lv As ListView) As List(Of linestation)
        Dim list As New List(Of linestation)
        For Each actual_listviewlinestation As ListViewItem In lv.Items
            list.Add(New linestation(par.enterprise.getStationByCityAndStationName(actual_listviewlinestation.SubItems(0).Text, actual_listviewlinestation.SubItems(1).Text), CInt(actual_listviewlinestation.SubItems(2).Text), actual_listviewlinestation.SubItems(3).Text, New Circulation))
        Next

        Return list
    End Function
    Private Sub cmd_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_speichern.Click
        If actual_circ Is Nothing Then
            ' Text typed by hand that matches no list entry is saved as no next circulation.
            If Not comb_next_drive.Items.Contains(comb_next_drive.Text) Then
                par.enterprise.circulations.Add(New Circulation(txt_line.Text, txt_circ.Text, lv2listlinestation(lv_stops), cb_service_drive.Checked, par.enterprise.getDestinationByID(CInt(comb_destination.Text.Split("-"c)(0))), Nothing, CInt(nud_departure_difference.Text), txt_visibleline.Text, Me.par.enterprise))
            Else
                ' For "5/12->Bahnhof", splitting at "-" gives "5/12", and splitting that at "/"
                ' gives line "5" and circulation "12" for getCircByLineAndCirc.
                par.enterprise.circulations.Add(New Circulation(txt_line.Text, txt_circ.Text, lv2listlinestation(lv_stops), cb_service_drive.Checked, par.enterprise.getDestinationByID(CInt(comb_destination.Text.Split("-"c)(0))), par.enterprise.getCircByLineAndCirc(comb_next_drive.Text.Split("-"c)(0).Split("/"c)(0), comb_next_drive.Text.Split("-"c)(0).Split("/"c)(1)), CInt(nud_departure_difference.Text), txt_visibleline.Text, Me.par.enterprise))
            End If
        Else
            Me.actual_circ.circulation = txt_circ.Text
            Me.actual_circ.visibleline = txt_visibleline.Text
            ' Reads the up-down control's Text through CInt rather than its Value.
            Me.actual_circ.departdifference = CInt(nud_departure_difference.Text)
            Me.actual_circ.destination = par.enterprise.getDestinationByID(CInt(comb_destination.Text.Split("-"c)(0)))
            Me.actual_circ.line = txt_line.Text
            If Not comb_next_drive.Items.Contains(comb_next_drive.Text) Then
                Me.actual_circ.nextCirc = Nothing
            Else
                Me.actual_circ.nextCirc = par.enterprise.getCircByLineAndCirc(comb_next_drive.Text.Split("-"c)(0).Split("/"c)(0), comb_next_drive.Text.Split("-"c)(0).Split("/"c)(1))
            End If
            Me.actual_circ.servicedrive = cb_service_drive.Checked
            ' Replaces the whole way with a new list built from the current rows.
            Me.actual_circ.way = Me.lv2listlinestation(lv_stops)
        End If
        ' The form closes without refreshing the parent; any redisplay is left to the caller.
        Me.Close()
    End Sub

    Private Sub cmd_add_station_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_add_station.Click
        ' Placeholder row; its "0" difference lets CInt succeed on save, but the city and station
        ' placeholders must be replaced by real names for the station lookup.
        With lv_stops.Items.Add("Stadt")
            .SubItems.Add("Haltestelle")
            .SubItems.Add("0")
            .SubItems.Add("")
        End With
    End Sub

    ''' <summary>
    ''' Refills the station list only when the text exactly matches a known city; fields_changed
    ''' handles the same event too.
    ''' </summary>
    Private Sub cmb_city_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_city.TextChanged
        If cmb_city.Items.Contains(cmb_city.Text) Then
            cmb_stations.Items.Clear()
            Dim actual_station As Station
            For Each actual_station In par.enterprise.getStationsByCity(cmb_city.Text)
                cmb_stations.Items.Add(actual_station.station)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Colours each combo green when its text is a list entry and red otherwise, and copies the
    ''' editor fields into the selected row once both are valid.
    ''' </summary>
    Private Sub fields_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_city.TextChanged, cmb_stations.TextChanged, nud_time_distance.ValueChanged, txt_busstieg.TextChanged
        If cmb_city.Items.Contains(cmb_city.Text) Then
            cmb_city.BackColor = Color.Lime
        Else
            cmb_city.BackColor = Color.Red
        End If
        If cmb_stations.Items.Contains(cmb_stations.Text) Then
            cmb_stations.BackColor = Color.Lime
        Else
            cmb_stations.BackColor = Color.Red
        End If

        ' While lv_stops_SelectedIndexChanged sets the four fields, each assignment raises this
        ' handler; without the guard, half-loaded values, such as the new city with the old
        ' station, would be written into the row.
        If filling Then Exit Sub
        If cmb_city.Items.Contains(cmb_city.Text) And cmb_stations.Items.Contains(cmb_stations.Text) Then
            Dim actual_lvitem As ListViewItem
            For Each actual_lvitem In lv_stops.SelectedItems
                ' Every pass writes into SelectedItems(0), so with several rows selected only the
                ' first one receives the values.
                lv_stops.SelectedItems(0).SubItems(0).Text = cmb_city.Text
                lv_stops.SelectedItems(0).SubItems(1).Text = cmb_stations.Text
                ' Stored as text; lv2listlinestation parses it back with CInt on save.
                lv_stops.SelectedItems(0).SubItems(2).Text = CStr(nud_time_distance.Value)
                lv_stops.SelectedItems(0).SubItems(3).Text = txt_busstieg.Text
                lv_stops.Enabled = True
            Next
        End If
    End Sub

    Private Sub lv_stops_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_stops.SelectedIndexChanged
        ' Clearing the selection does nothing, so the fields keep the last row's values.
        If lv_stops.SelectedItems.Count > 0 Then
            GroupBox1.Text = "Haltestelle bearbeiten"
            filling = True
            cmb_city.Text = lv_stops.SelectedItems(0).SubItems(0).Text
            cmb_stations.Text = lv_stops.SelectedItems(0).SubItems(1).Text
            ' CDec matches the up-down control's Decimal Value; non-numeric text in this column
            ' throws.
            nud_time_distance.Value = CDec(lv_stops.SelectedItems(0).SubItems(2).Text)
            txt_busstieg.Text = lv_stops.SelectedItems(0).SubItems(3).Text
            filling = False
        End If
    End Sub

    Private Sub cmd_remove_station_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_remove_station.Click
        Dim actual_listviewitem As ListViewItem
        For Each actual_listviewitem In lv_stops.SelectedItems
            actual_listviewitem.Remove()
        Next
    End Sub

    Private Sub cmd_higher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_higher.Click
        Dim old_index As Integer
        Dim actual_listviewitem As ListViewItem
        ' Works top-down, so adjacent selected rows move up together: rows 1 and 2 become 0 and 1,
        ' while a selected row already at 0 stays put.
        For Each actual_listviewitem In lv_stops.SelectedItems
            old_index = lv_stops.Items.IndexOf(actual_listviewitem)
            If old_index > 0 Then
                lv_stops.Items.RemoveAt(old_index)
                lv_stops.Items.Insert(old_index - 1, actual_listviewitem)
            End If
        Next

    End Sub

    Private Sub cmd_lower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_lower.Click
        Dim old_index As Integer
        Dim actual_listviewitem As ListViewItem
        ' From the lowest selected row up, so adjacent selected rows move down together.
        For Each actual_listviewitem In lv_stops.SelectedItems.Cast(Of ListViewItem).Reverse()
            old_index = lv_stops.Items.IndexOf(actual_listviewitem)
            ' A selected row already at the bottom stays where it is.
            If old_index >= 0 AndAlso old_index < lv_stops.Items.Count - 1 Then
                lv_stops.Items.RemoveAt(old_index)
                lv_stops.Items.Insert(old_index + 1, actual_listviewitem)
            End If
        Next
    End Sub

    Private Sub cmb_stations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_stations.SelectedIndexChanged

    End Sub

    Private Sub cmb_city_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_city.SelectedIndexChanged

    End Sub
End Class
