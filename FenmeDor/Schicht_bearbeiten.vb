Imports SydeDor.ELROREX_Drucker

Public Class Schicht_bearbeiten

    ''' <summary>
    ''' Nothing means the dialog adds a new duty; otherwise this object is edited in place.
    ''' </summary>
    Private actual_ship As DutyShip
    Private par As Hauptform
    ''' <summary>
    ''' True while a selected row fills the fields, so that filling them writes nothing back.
    ''' </summary>
    Private filling As Boolean

    ''' <summary>
    ''' Constructor when a duty will be edited
    ''' </summary>
    ''' <param name="ship_to_modify">Duty which should be modified</param>
    ''' <param name="parent">Parent form pointer</param>
    Public Sub New(ByVal ship_to_modify As DutyShip, ByVal parent As Hauptform)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        par = parent
        actual_ship = ship_to_modify

        Me.Text = "Schicht bearbeiten"
        txt_id.Text = actual_ship.id
        Me.load_data()
        For Each actual_duty As Duty In actual_ship.dutys
            add_row(actual_duty.circ.line & "/" & actual_duty.circ.circulation & "->" & actual_duty.circ.destination.destination_intern, actual_duty.depart)
        Next
    End Sub

    ''' <summary>
    ''' Constructor when a new duty will be created
    ''' </summary>
    ''' <param name="parent">Parent form pointer</param>
    Public Sub New(ByVal parent As Hauptform)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        par = parent
        actual_ship = Nothing

        Me.Text = "Neue Schicht hinzufügen"
        Me.load_data()
    End Sub

    ''' <summary>
    ''' Lists every route of the company as "line/route->destination", as Route_bearbeiten does. A new
    ''' trip starts at 00:00 today, like the trips of the timetable import.
    ''' </summary>
    Public Sub load_data()
        dtp_depart.Value = Date.Today
        comb_circ.Items.Clear()
        For Each actual_circ As Circulation In par.enterprise.circulations
            comb_circ.Items.Add(actual_circ.line & "/" & actual_circ.circulation & "->" & actual_circ.destination.destination_intern)
        Next
    End Sub

    ''' <summary>
    ''' Adds a row: "line/route" in column 0, the destination in column 1, the departure time in
    ''' column 2. The full departure is kept in the row's Tag.
    ''' </summary>
    Private Sub add_row(ByVal circ As String, ByVal depart As Date)
        With lv_duties.Items.Add(circ.Split("-"c)(0))
            .SubItems.Add(circ.Substring(circ.IndexOf("->") + 2))
            .SubItems.Add(depart.ToString("HH:mm"))
            .Tag = depart
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the trips from the list rows; "5/3" is split at "/" to line "5" and route "3".
    ''' </summary>
    Public Function lv2listduty(ByVal lv As ListView) As List(Of Duty)
        Dim list As New List(Of Duty)
        For Each actual_listviewduty As ListViewItem In lv.Items
            list.Add(New Duty(par.enterprise.getCircByLineAndCirc(actual_listviewduty.Text.Split("/"c)(0), actual_listviewduty.Text.Split("/"c)(1)), CDate(actual_listviewduty.Tag), actual_ship))
        Next
        Return list
    End Function

    Private Sub cmd_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_speichern.Click
        If actual_ship Is Nothing Then
            par.enterprise.dutyShips.Add(New DutyShip(txt_id.Text, lv2listduty(lv_duties), par.enterprise))
        Else
            ' In edit mode the passed duty is changed in place; no new entry is added to the list.
            actual_ship.id = txt_id.Text
            actual_ship.dutys = lv2listduty(lv_duties)
        End If
        Me.Close()
    End Sub

    Private Sub cmd_add_duty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_add_duty.Click
        ' Only a listed route can be added, so every row names a route of the company.
        If comb_circ.Items.Contains(comb_circ.Text) Then
            add_row(comb_circ.Text, dtp_depart.Value)
        End If
    End Sub

    Private Sub cmd_remove_duty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_remove_duty.Click
        For Each actual_listviewitem As ListViewItem In lv_duties.SelectedItems
            actual_listviewitem.Remove()
        Next
    End Sub

    Private Sub lv_duties_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_duties.SelectedIndexChanged
        If lv_duties.SelectedItems.Count > 0 Then
            filling = True
            comb_circ.Text = lv_duties.SelectedItems(0).Text & "->" & lv_duties.SelectedItems(0).SubItems(1).Text
            dtp_depart.Value = CDate(lv_duties.SelectedItems(0).Tag)
            filling = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change in the editor fields and writes them back into the selected row.
    ''' </summary>
    Private Sub fields_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comb_circ.TextChanged, dtp_depart.ValueChanged
        If comb_circ.Items.Contains(comb_circ.Text) Then
            comb_circ.BackColor = Color.Lime
            If filling Then Exit Sub
            For Each actual_lvitem As ListViewItem In lv_duties.SelectedItems
                actual_lvitem.Text = comb_circ.Text.Split("-"c)(0)
                actual_lvitem.SubItems(1).Text = comb_circ.Text.Substring(comb_circ.Text.IndexOf("->") + 2)
                actual_lvitem.SubItems(2).Text = dtp_depart.Value.ToString("HH:mm")
                actual_lvitem.Tag = dtp_depart.Value
            Next
        Else
            ' An empty box, as when the dialog opens, is left unmarked.
            comb_circ.BackColor = If(comb_circ.Text = "", SystemColors.Window, Color.Red)
        End If
    End Sub
End Class
