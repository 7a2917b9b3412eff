Imports SydeDor

''' <summary>
''' Main window with two tabs: one edits the loaded company, the other the repository. Each list is
''' rebuilt from enterprise by its change event or by refresh_data. Both enterprise and repository
''' stay Nothing until one is loaded or created.
''' </summary>
Public Class Hauptform
    Friend WithEvents enterprise As ELROREX_Drucker.Enterprise
    Friend WithEvents repository As ELROREX_Drucker.Repository
    Friend repositorypath As String

    ''' <summary>
    ''' Wird ausgeführt, wenn sich das geladene Unternehmen ändert. Durch dieses Ereignis werden die Werte, die durch die Arraylistupdater oberflächlich dargestellt werden, aktualisiert.
    ''' </summary>
    Private Sub enterprise_changed() Handles enterprise.changed
        ' Setting Text raises TextChanged, which writes the same value back into the enterprise.
        txt_longname.Text = enterprise.longname
        txt_shortname.Text = enterprise.shortname
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich Fahrtdaten ändern. Dadurch werden die angezeigten Fahrtdaten aktualisiert.
    ''' </summary>
    Private Sub enterprise_circChanged() Handles enterprise.circChanged
        ' Redrawing is suspended while the list is cleared and refilled in collection order, and
        ' resumed by EndUpdate below.
        lv_circulations.BeginUpdate()
        lv_circulations.Items.Clear()
        For Each circ In enterprise.circulations
            ' The cell order must match the column headers: line, route, way, service drive,
            ' target code, next line, next route, departure difference.
            With lv_circulations.Items.Add(circ.line)
                .SubItems.Add(circ.circulation)
                .SubItems.Add(circ.way2String(circ.way))
                .SubItems.Add(circ.servicedrive)
                Try
                    .SubItems.Add(circ.destination.targetcode)
                Catch
                    .SubItems.Add("")
                End Try
                ' If there is no following route, both cells are still added empty, so the
                ' departure difference stays under "... Abfahrt".
                Try
                    .SubItems.Add(circ.nextCirc.line)
                    .SubItems.Add(circ.nextCirc.circulation)
                Catch
                    .SubItems.Add("")
                    .SubItems.Add("")
                End Try
                .SubItems.Add(circ.departdifference)
            End With
        Next
        lv_circulations.EndUpdate()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich Ziele ändern. Dadurch werden die angezeigten Ziele aktualisiert.
    ''' </summary>
    Private Sub enterprise_destChanged() Handles enterprise.destChanged
        lv_targets.BeginUpdate()
        lv_targets.Items.Clear()
        For Each dest In enterprise.destinations
            ' The cell order must match the headers: code, internal, one line, two lines top, two
            ' lines bottom, top bold, line target.
            With lv_targets.Items.Add(dest.targetcode)
                .SubItems.Add(dest.destination_intern)
                .SubItems.Add(dest.destination_oneline)
                .SubItems.Add(dest.destination_twoline_top)
                .SubItems.Add(dest.destination_twoline_bottom)
                .SubItems.Add(dest.destination_twoline_top_big)
                .SubItems.Add(dest.linetarget)
            End With
        Next
        lv_targets.EndUpdate()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich die Schichten ändern. Dadurch werden die angezeigten Schichten aktualisiert.
    ''' </summary>
    Private Sub enterprise_dutyChanged() Handles enterprise.dutyChanged
        lv_dutyShips.BeginUpdate()
        lv_dutyShips.Items.Clear()
        For Each ship In enterprise.dutyShips
            With lv_dutyShips.Items.Add(ship.id)
                .SubItems.Add(ship.dutys2String(ship.dutys))
            End With
        Next
        lv_dutyShips.EndUpdate()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich die Haltestellen ändern. Dadurch werden die angezeigten Haltestellen aktualisiert.
    ''' </summary>
    Private Sub enterprise_statChanged() Handles enterprise.statChanged
        lv_stations.BeginUpdate()
        lv_stations.Items.Clear()
        For Each stat In enterprise.stations
            ' The cell order must match the headers. The double-click and delete handlers read the
            ' internal name from index 2.
            With lv_stations.Items.Add(stat.city)
                .SubItems.Add(stat.station)
                .SubItems.Add(stat.omsiinternal)
                .SubItems.Add(stat.mainstation)
                .SubItems.Add(stat.paymentarea)
            End With
        Next
        lv_stations.EndUpdate()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich die Ticketarten ändern. Dadurch werden die angezeigten Ticketarten aktualisiert.
    ''' </summary>
    Private Sub enterprise_ticketChanged() Handles enterprise.ticketChanged
        lb_tickets.BeginUpdate()
        lb_tickets.Items.Clear()
        For Each ticket In enterprise.ticketName
            lb_tickets.Items.Add(ticket)
        Next
        lb_tickets.EndUpdate()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich die Preisstufen ändern. Dadurch werden die angezeigten Preisstufen aktualisiert.
    ''' </summary>
    Private Sub enterprise_pmsChanged() Handles enterprise.pmsChanged
        lv_paymentsteps.BeginUpdate()
        lv_paymentsteps.Items.Clear()
        For Each step2 In enterprise.paymentSteps
            ' The double-click handler reads start, end and step back from these columns 0, 1 and
            ' 2.
            With lv_paymentsteps.Items.Add(step2.startstation)
                .SubItems.Add(step2.endstation)
                .SubItems.Add(step2.paymentstep)
            End With
        Next
        lv_paymentsteps.EndUpdate()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich die Tickets ändern. Dadurch werden die angezeigten Tickets aktualisiert.
    ''' </summary>
    Private Sub enterprise_costChanged() Handles enterprise.costChanged
        lv_cost.BeginUpdate()
        lv_cost.Items.Clear()
        For Each cost In enterprise.ticketCosts
            ' The double-click handler reads step and ticket name back from columns 0 and 1.
            With lv_cost.Items.Add(cost.paymentstep)
                .SubItems.Add(cost.ticketname)
                .SubItems.Add(cost.cost)
            End With
        Next
        lv_cost.EndUpdate()
    End Sub

    ''' <summary>
    ''' Lädt sämtliche Funktionen zum Anzeigen von Daten neu.
    ''' </summary>
    Private Sub refresh_data() Handles cmd_refresh.Click
        ' Redraws every list from the current company. Each handler clears its list first, so
        ' calling this repeatedly gives the same result.
        enterprise_changed()
        enterprise_circChanged()
        enterprise_destChanged()
        enterprise_dutyChanged()
        enterprise_statChanged()
        enterprise_costChanged()
        enterprise_pmsChanged()
        enterprise_ticketChanged()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn der Name des Verkehrsunternehmens geändert wird.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub txt_longname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_longname.TextChanged
        ' Runs on every keystroke and also when enterprise_changed fills the box. Until a company
        ' is created or loaded, enterprise is Nothing and the text is not kept.
        If Not enterprise Is Nothing Then enterprise.longname = txt_longname.Text
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn der Kurzname des Verkehrsunternehmens geändert wird.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub txt_shortname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_shortname.TextChanged
        If Not enterprise Is Nothing Then enterprise.shortname = txt_shortname.Text
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn ein Ziel hinzugefügt werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_add_target_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_add_target.Click
        Dim ziel As New Ziel_bearbeiten(Me)
        ziel.ShowDialog()
        ' Runs after the modal dialog closes, whether or not anything was added.
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn auf ein Ziel doppelt geklickt wird, um über einen erneuten Dialog die Darstellung zu ändern.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub lv_targets_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_targets.DoubleClick
        If lv_targets.SelectedItems.Count = 1 Then
            ' Column 0 holds the target code, which CInt parses. A code that is not a whole number
            ' throws here.
            Dim ziel As New Ziel_bearbeiten(enterprise.getDestinationByID(CInt(lv_targets.SelectedItems(0).Text)), Me)
            ziel.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn ein Ziel gelöscht werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_remove_target_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_remove_target.Click
        If lv_targets.SelectedItems.Count = 1 Then
            ' Column 0 holds the target code, which CInt parses. A code that is not a whole number
            ' throws here.
            enterprise.destinations.Remove(enterprise.getDestinationByID(CInt(lv_targets.SelectedItems(0).Text)))
        End If
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Haltestelle hinzugefügt werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_add_station_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_add_station.Click
        Dim haltestelle As New Haltestelle_bearbeiten(Me)

        haltestelle.ShowDialog()
        enterprise.generatePaymentSteps()
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn auf eine Haltestelle doppelt geklickt wird, um über einen erneuten Dialog die Darstellung zu ändern.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub lv_stations_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_stations.DoubleClick
        If lv_stations.SelectedItems.Count = 1 Then
            ' Column 2 is "OMSI Intern". Stations are looked up by that internal name, not by the
            ' city or station shown first.
            Dim haltestelle As New Haltestelle_bearbeiten(enterprise.getStationByInternalName(lv_stations.SelectedItems(0).SubItems(2).Text), Me)
            haltestelle.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Haltestelle gelöscht werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_remove_station_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_remove_station.Click
        If lv_stations.SelectedItems.Count = 1 Then
            ' Column 2 is "OMSI Intern". Stations are looked up by that internal name, not by the
            ' city or station shown first.
            enterprise.stations.Remove(enterprise.getStationByInternalName(lv_stations.SelectedItems(0).SubItems(2).Text))
            enterprise.generatePaymentSteps()
        End If
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Fahrt hinzugefügt werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_add_circulation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_add_circulation.Click
        Dim route As New Route_bearbeiten(Me)
        route.ShowDialog()
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn auf eine Fahrt doppelt geklickt wird, um über einen erneuten Dialog die Darstellung zu ändern.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub lv_circulations_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_circulations.DoubleClick
        If lv_circulations.SelectedItems.Count = 1 Then
            ' A route is identified by the pair of line and route text in the first two columns.
            Dim route As New Route_bearbeiten(enterprise.getCircByLineAndCirc(lv_circulations.SelectedItems(0).SubItems(0).Text, lv_circulations.SelectedItems(0).SubItems(1).Text), Me)
            route.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Fahrt gelöscht werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_remove_circulation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_remove_circulation.Click
        If lv_circulations.SelectedItems.Count = 1 Then
            ' A route is identified by the pair of line and route text in the first two columns.
            enterprise.circulations.Remove(enterprise.getCircByLineAndCirc(lv_circulations.SelectedItems(0).SubItems(0).Text, lv_circulations.SelectedItems(0).SubItems(1).Text))
        End If
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Schicht hinzugefügt werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_add_dutyShip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_add_dutyShip.Click
        Dim ship As New Schicht_bearbeiten(Me)
        ship.ShowDialog()
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Schicht gelöscht werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_remove_dutyShip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_remove_dutyShip.Click
        If lv_dutyShips.SelectedItems.Count = 1 Then
            ' Shifts are keyed by the ID text in column 0.
            enterprise.dutyShips.Remove(enterprise.getDutyShipByID(lv_dutyShips.SelectedItems(0).Text))
        End If
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn auf eine Schicht doppelt geklickt wird, um über einen erneuten Dialog die Darstellung zu ändern.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub lv_dutyShips_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_dutyShips.DoubleClick
        If lv_dutyShips.SelectedItems.Count = 1 Then
            Dim ship As New Schicht_bearbeiten(enterprise.getDutyShipByID(lv_dutyShips.SelectedItems(0).Text), Me)
            ship.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn auf eine Preisstufe doppelt geklickt wird, um die Änderung zuzulassen.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub lv_paymentsteps_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_paymentsteps.DoubleClick
        ' Column 2 holds the current step, which is offered as the default input.
        Dim newstep As String = InputBox("Bitte die neue Preisstufe für Fahrten von " & lv_paymentsteps.SelectedItems(0).SubItems(0).Text & " nach " & lv_paymentsteps.SelectedItems(0).SubItems(1).Text & " eingeben.", "Preisstufe eingeben", lv_paymentsteps.SelectedItems(0).SubItems(2).Text)
        Try
            ' Start and end are parsed back from columns 0 and 1 to find the entry. Non-numeric
            ' input, a missing entry, or a cancelled InputBox (which returns "") all end in the
            ' message below.
            enterprise.getPaymentStepByStartAndStop(CInt(lv_paymentsteps.SelectedItems(0).SubItems(0).Text), CInt(lv_paymentsteps.SelectedItems(0).SubItems(1).Text)).paymentstep = CInt(newstep)
            refresh_data()
        Catch ex As Exception
            MsgBox("Eingabe konnte nicht zugeordnet werden.")
        End Try
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Ticketart hinzugefügt werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_add_ticket_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_add_ticket.Click
        Dim name As String = InputBox("Bitte den Namen der neuen Ticketart eingeben.")
        ' A cancelled InputBox returns "", which adds no ticket.
        If name = "" Then Exit Sub
        enterprise.ticketName.Add(name)
        ' Called after every change to the list of ticket names, before the lists are redrawn.
        enterprise.generateTicketCosts()
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn eine Ticketart gelöscht werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub cmd_remove_ticket_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_remove_ticket.Click
        enterprise.ticketName.Remove(CStr(lb_tickets.SelectedItem))
        ' Called after every change to the list of ticket names, before the lists are redrawn.
        enterprise.generateTicketCosts()
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn auf einen Ticketpreis doppelt geklickt wird, um die Änderung zuzulassen.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub lv_cost_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_cost.DoubleClick
        ' Prices are whole cents, and a negative value marks the ticket as not valid in that step.
        ' Column 0 is the step and column 1 the ticket name, as written by enterprise_costChanged.
        Dim preis As String = InputBox("Bitte den neuen Preis für das Ticket " & lv_cost.SelectedItems(0).SubItems(1).Text & " in der Preisstufe " & lv_cost.SelectedItems(0).SubItems(0).Text & " in Cent eingeben." & vbNewLine & "Wenn das Ticket nicht anwendbar ist, geben sie bitte eine negative Zahl ein.", "Preis eingeben", lv_cost.SelectedItems(0).SubItems(2).Text)
        Try
            ' The entry is found by ticket name and step. Non-numeric input, a cancelled InputBox,
            ' or no match ends in the message.
            enterprise.getTicketCostByTicketNameAndPaymentStep(lv_cost.SelectedItems(0).SubItems(1).Text, CInt(lv_cost.SelectedItems(0).SubItems(0).Text)).cost = CInt(preis)
        Catch ex As Exception
            MsgBox("Eingabe konnte nicht zugeordnet werden.")
        End Try
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn ein Unternehmen im aktuellen Repository gespeichert werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub ImRepositoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImRepositoryToolStripMenuItem.Click
        ' The text box mirrors enterprise.shortname through its TextChanged handler, so an empty
        ' box means an empty short name. That would produce a file named only ".ent".
        If txt_shortname.Text = "" Then
            MsgBox("Bitte Kurznamen vergeben ...")
            Exit Sub
        End If
        If repository Is Nothing Then
            MsgBox("Bitte zuerst ein Repository laden!")
            Exit Sub
        End If

        show_overlay("Speichere Unternehmen im Repository", "Speichere Unternehmen")
        ' Target is datapath\repository name\short name.ent. For example, short name "ABC" in
        ' repository "Main" gives datapath\Main\ABC.ent.
        enterprise.save(IO.Path.Combine(ELROREX_Drucker.Funktionen.datapath & "\" & repository.name, enterprise.shortname & ".ent"))

        MsgBox("Verkehrsunternehmen wurde erfolgreich gespeichert.")
        po_load.hideOverlay()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn ein Unternehmen an einem anderen Ort gespeichert werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub WoandersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WoandersToolStripMenuItem.Click
        With New SaveFileDialog
            .Title = "Bitte Namen eingeben"
            .Filter = "ELROREX Drucker Unternehmen|*.ent"
            ' A name typed without an extension gets ".ent" appended.
            .AddExtension = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                show_overlay("Speichere Verkehrsunternehmen in Datei", "Speichere Unternehmen")
                enterprise.save(.FileName)
                MsgBox("Unternehmen erfolgreich gespeichert")
                po_load.hideOverlay()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn ein Unternehmen geladen werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub LadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LadenToolStripMenuItem.Click
        'Benutzer darauf hinweisen, dass Laden vom System verändert wurde.
        If My.Settings.message_entsystem_changed Then
            ' Cancel clears the setting, so the notice is skipped for as long as it stays False.
            ' OK shows it again on the next load.
            If MsgBox("Das System, wie Unternehmen geladen werden, wurde geändert. Es ist nun nicht mehr nötig, zuvor ein Repository zu laden, dafür muss die Datei, die das Unternehmen enthält, direkt ausgewählt werden." & vbNewLine & vbNewLine & "Wenn diese Nachricht nicht mehr angezeigt werden soll, bitte ""Abbrechen"" klicken.", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then My.Settings.message_entsystem_changed = False
        End If

        'Frage Benutzer, ob das momentan aktive Unternehmen gespeichert werden soll, falls es geändert wurde.
        If Not enterprise Is Nothing Then
            If enterprise.hasAnythingChanged Then
                If MsgBox("Das aktuelle Verkehrsunternehmen wurde verändert. Möchten sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ImRepositoryToolStripMenuItem.PerformClick()
                End If
            End If
        End If

        'Datei suchen, die das zu ladende Unternehmen enthält.
        With New OpenFileDialog
            .Title = "Bitte Namen eingeben"
            .Filter = "Alle unterstützen Dateien|*.ent;*.fphent;*.fphinfo|ELROREX Drucker Unternehmen|*.ent|Depr. Drucker-Unternehmen|*.fphent|Altes Drucker-Unternehmen im Ordner|*.fphinfo"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The extension checks below use Contains, so their order matters. ".fphent" also
                ' contains "ent" and must be tested first, or an archive would go to the plain
                ' file loader. For ".fphinfo", the file name is cut off the path, so the
                ' containing folder is passed instead of the file.
                show_overlay("Lade Verkehrsunternehmen aus Datei ...", "Lade Unternehmen")

                'Prüfe, um welches Format es sich handelt.
                'Prüfung auf .fphent
                If IO.Path.GetExtension(.FileName).Contains("fphent") Then
                    'Temporären Ordner zum Entpacken erstellen.
                    My.Computer.FileSystem.CreateDirectory(IO.Path.GetTempPath() & "\ELROREX Drucker")

                    'Datei entpacken
                    Dim tmptarget As String = IO.Path.GetTempPath() & "\ELROREX Drucker"
                    Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(.FileName)
                        Dim entry As Ionic.Zip.ZipEntry
                        For Each entry In zip
                            ' Only entries that resolve inside the temp folder are extracted;
                            ' every other entry is skipped without a message.
                            If Not liegtImOrdner(tmptarget, entry.FileName) Then Continue For
                            ' Every import extracts into the same temp folder, so files of the
                            ' same name are replaced without a prompt.
                            entry.Extract(tmptarget, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                        Next
                    End Using

                    'Unternehmen laden
                    enterprise = New ELROREX_Drucker.Enterprise(tmptarget, False)

                    'Temporären Ordner löschen
                    My.Computer.FileSystem.DeleteDirectory(tmptarget, FileIO.DeleteDirectoryOption.DeleteAllContents)
                ElseIf IO.Path.GetExtension(.FileName).Contains("ent") Then
                    'Das Unternehmen ist ein ELROREX Drucker Unternehmen, es kann direkt geladen werden.
                    enterprise = New ELROREX_Drucker.Enterprise(.FileName, False)
                ElseIf IO.Path.GetExtension(.FileName).Contains("fphinfo") Then
                    'Das Unternehmen ist ein Drucker Unternehmen, es kann geladen werden
                    enterprise = New ELROREX_Drucker.Enterprise(.FileName.Replace(IO.Path.GetFileName(.FileName), ""), False)
                Else
                    MsgBox("Fehler: Kein unterstützter Dateityp ...")
                    ' The overlay is hidden and the lists redrawn before leaving, so the form is
                    ' not left covered.
                    po_load.hideOverlay()
                    refresh_data()
                    Exit Sub
                End If

                'Alles OK, Daten wurden geladen
                MsgBox("Verkehrsunternehmen wurde erfolgreich geladen")
                po_load.hideOverlay()
                ' Assigning a new Enterprise to the WithEvents field rebinds the handlers but
                ' raises none of their events, so every list is redrawn by hand.
                refresh_data()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn aus einer .fphent-Datei geladen werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub AusDateiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusDateiToolStripMenuItem.Click
        'Frage Benutzer, ob das momentan aktive Unternehmen gespeichert werden soll, falls es geändert wurde.
        If Not enterprise Is Nothing Then
            If enterprise.hasAnythingChanged Then
                If MsgBox("Das aktuelle Verkehrsunternehmen wurde verändert. Möchten sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ImRepositoryToolStripMenuItem.PerformClick()
                End If
            End If
        End If

        'Datei suchen, die das zu ladende Unternehmen enthält.
        With New OpenFileDialog
            .Title = "Bitte Namen eingeben"
            .Filter = "ELROREX Drucker Unternehmen|*.fphent"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                show_overlay("Lade Verkehrsunternehmen aus Datei ...", "Lade Unternehmen")

                'Temporären Ordner zum Entpacken erstellen.
                My.Computer.FileSystem.CreateDirectory(IO.Path.GetTempPath() & "\ELROREX Drucker")

                'Datei entpacken
                Dim tmptarget As String = IO.Path.GetTempPath() & "\ELROREX Drucker"
                Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(.FileName)
                    Dim entry As Ionic.Zip.ZipEntry
                    For Each entry In zip
                        If Not liegtImOrdner(tmptarget, entry.FileName) Then Continue For
                        entry.Extract(tmptarget, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                    Next
                End Using

                'Unternehmen laden
                enterprise = New ELROREX_Drucker.Enterprise(tmptarget, False)

                'Temporären Ordner löschen
                My.Computer.FileSystem.DeleteDirectory(tmptarget, FileIO.DeleteDirectoryOption.DeleteAllContents)

                'Alles OK, Daten wurden geladen
                MsgBox("Verkehrsunternehmen wurde erfolgreich geladen")
                po_load.hideOverlay()
                refresh_data()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Prüft, ob ein Archiveintrag beim Entpacken innerhalb des angegebenen Ordners landet.
    ''' </summary>
    ''' <param name="ordner">Der Zielordner.</param>
    ''' <param name="eintrag">Der Name des Archiveintrags.</param>
    Private Function liegtImOrdner(ByVal ordner As String, ByVal eintrag As String) As Boolean
        Try
            ' The separator is trimmed and then appended again so the prefix test stops at a
            ' folder boundary. Without it, a target such as "...\ELROREX Drucker2\a.ent" would
            ' pass against the base "...\ELROREX Drucker", because it begins with the same text.
            Dim basis As String = IO.Path.GetFullPath(ordner).TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
            ' GetFullPath resolves ".." segments. An entry named "..\a.ent" therefore ends up
            ' beside the folder, not inside it, and fails the prefix test. Path.Combine returns a
            ' rooted entry name unchanged, so absolute entries fail the same way.
            Dim ziel As String = IO.Path.GetFullPath(IO.Path.Combine(ordner, eintrag))
            ' Case is ignored because Windows treats paths that differ only in case as the same
            ' location.
            Return ziel.StartsWith(basis, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            ' Any exception, for example from invalid characters in an entry name, counts as
            ' "outside". That entry is skipped instead of the whole import stopping.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Wird ausgeführt, wenn aus dem aktuellen Repository geladen werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub AusRepositoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusRepositoryToolStripMenuItem.Click

        'Frage Benutzer, ob das momentan aktive Unternehmen gespeichert werden soll, falls es geändert wurde.
        If Not enterprise Is Nothing Then
            If enterprise.hasAnythingChanged Then
                If MsgBox("Das aktuelle Verkehrsunternehmen wurde verändert. Möchten sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ImRepositoryToolStripMenuItem.PerformClick()
                End If
            End If
        End If

        ' Loading from a repository needs a repository loaded on the other tab first.
        If repository Is Nothing Then
            MsgBox("Bitte zuerst ein Repository im anderen Tab laden!")
            Exit Sub
        End If

        Dim unternehmenladen As New Unternehmen_laden(repository.enterpriseShortNames)

        Dim gewaehlte_datei As String = unternehmenladen.getInput()

        ' Entries marked "(Deprecated)" are converted first. They are read from the old location
        ' and written back under the same name with ".ent" appended. This happens before the load
        ' below, which receives the name without the marker.
        If gewaehlte_datei.EndsWith("(Deprecated)") Then
            Dim entp As ELROREX_Drucker.Enterprise
            show_overlay("Unternehmen wird in neues Format konvertiert", "Konvertiere Unternehmen")
            ' Every occurrence of the marker is removed, e.g. "City(Deprecated)" becomes "City".
            gewaehlte_datei = gewaehlte_datei.Replace("(Deprecated)", "")
            entp = New ELROREX_Drucker.Enterprise(ELROREX_Drucker.Funktionen.datapath & "\" & repository.name & "\" & gewaehlte_datei, False)
            entp.save(ELROREX_Drucker.Funktionen.datapath & "\" & repository.name & "\" & gewaehlte_datei & ".ent")
        End If

        show_overlay("Lade Unternehmen aus Repository", "Lade Unternehmen")
        enterprise = repository.load_enterprise(gewaehlte_datei)
        po_load.hideOverlay()

        MsgBox("Unternehmen erfolgreich geladen.")
        refresh_data()
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn aus einer .hof-Datei ein neues Unternehmen erstellt werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub AusHofDateiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusHofDateiToolStripMenuItem1.Click
        'Datei suchen, die das zu ladende Unternehmen enthält.
        With New OpenFileDialog
            .Filter = "hof-Datei|*.hof"
            .Title = "Hof-Datei auswählen"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                show_overlay("Importiere Hof-Datei", "Erstelle neues Unternehmen")
                ' The hof file is decoded with Windows code page 1250 (Central European), not the
                ' system default. Characters outside that code page would otherwise be misread.
                enterprise = New ELROREX_Drucker.Enterprise(My.Computer.FileSystem.ReadAllText(.FileName, System.Text.Encoding.GetEncoding(1250)).Split(vbNewLine))
                po_load.hideOverlay()
            Else
                Exit Sub
            End If
        End With

        refresh_data()
        MsgBox(".hof-Datei erfolgreich importiert")
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn ein neues Unternehmen ohne Vorlage erstellt werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub OhneVorlageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OhneVorlageToolStripMenuItem.Click
        If Not enterprise Is Nothing Then
            If enterprise.hasAnythingChanged Then
                If MsgBox("Das aktuelle Verkehrsunternehmen wurde verändert. Möchten sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ImRepositoryToolStripMenuItem.PerformClick()
                End If
            End If
        End If

        enterprise = New ELROREX_Drucker.Enterprise
        ' Assigning a new Enterprise to the WithEvents field rebinds the handlers but raises none
        ' of their events, so every list is redrawn by hand.
        refresh_data()

    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn das aktuelle Repository lokal gespeichert werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub FürLokalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FürLokalToolStripMenuItem.Click
        If repository Is Nothing Then
            MsgBox("Bitte zuerst ein Repository laden!")
            Exit Sub
        End If
        show_overlay("Speichere Repository lokal", "Speichere Repo")
        repository.save_local()
        po_load.hideOverlay()
        MsgBox("Repository erfolgreich lokal gespeichert")
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn das Repository zum Hochladen in einen Ordner gespeichert werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub FürInternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FürInternetToolStripMenuItem.Click
        If repository Is Nothing Then
            MsgBox("Bitte zuerst ein Repository laden!")
            Exit Sub
        End If
        With New FolderBrowserDialog
            ' save_remote writes into the chosen folder, which the prompt asks to be empty.
            .Description = "Bitte einen leeren Ordner auswählen, in den die hochzuladenden Daten gespeichert werden sollen."
            .ShowNewFolderButton = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                show_overlay("Speichere Repository für Internet", "Speichere Repo")
                repository.save_remote(.SelectedPath)
                po_load.hideOverlay()
            End If
        End With
    End Sub


    ''' <summary>
    ''' Soll Repositorys aus dem Internet laden. Bisher noch nicht fertig.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub InternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetToolStripMenuItem.Click
        MsgBox("Noch nicht implementiert ...")
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn das Repository aus einer lokalen Datei geöffnet werden soll.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub LokalesRepositoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LokalesRepositoryToolStripMenuItem.Click
        'Frage Benutzer, ob das momentan aktive Unternehmen gespeichert werden soll, falls es geändert wurde.
        If enterprise Is Nothing Then
            'Überspringen, weiter gehts!
        Else
            If enterprise.hasAnythingChanged Then
                If MsgBox("Das aktuelle Verkehrsunternehmen wurde verändert. Möchten Sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ImRepositoryToolStripMenuItem.PerformClick()
                End If
            End If
        End If

        Try
            ' With no repository loaded, repository is Nothing and this property access throws.
            ' The last Catch turns that into "nothing to save".
            If repository.changed Then
                If MsgBox("Das aktuelle Repository wurde verändert. Möchten Sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    FürLokalToolStripMenuItem.PerformClick()


                End If
            End If
        Catch ex As Exception When Not repository Is Nothing
            ' The asked-for save failed: the repository stays open and is not replaced.
            po_load.hideOverlay()
            MsgBox("Repository konnte nicht gespeichert werden: " & ex.Message)
            Exit Sub
        Catch
            'Nurdasnotigste abfangen ;-)
        End Try

        With New OpenFileDialog
            .Title = "Bitte die Beschreibungsdatei des Repositorys öffnen"
            .Filter = "Repository-Beschreibung|*.fphrepo"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                show_overlay("Lade Repository aus Datei", "Lade Repo ...")
                repository = New ELROREX_Drucker.Repository(.FileName, True)
                ' The repository must be assigned before these boxes are filled. Each assignment
                ' raises TextChanged, which writes the value straight back into the repository
                ' field.
                txt_refresh_url.Text = repository.url
                txt_repository_beschreibung.Text = repository.comment
                txt_repositoryname.Text = repository.name
                po_load.hideOverlay()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Erstellt neues Repository.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub NeuErstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuErstellenToolStripMenuItem.Click
        If enterprise Is Nothing Then
            'Nichtstun, weiter im Text
        Else
            If enterprise.hasAnythingChanged Then
                If MsgBox("Das aktuelle Verkehrsunternehmen wurde verändert. Möchten Sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ImRepositoryToolStripMenuItem.PerformClick()
                End If
            End If
        End If

        If Not repository Is Nothing Then
            If repository.changed Then
                If MsgBox("Das aktuelle Repository wurde verändert. Möchten Sie es speichern?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    FürLokalToolStripMenuItem.PerformClick()
                End If
            End If
        End If

        repository = New ELROREX_Drucker.Repository
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich der Name des Repositorys ändert
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub txt_repositoryname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_repositoryname.TextChanged
        ' Like the two handlers below, this one keeps the text only once a repository is created
        ' or loaded. It also fires when a loaded repository fills the box.
        If Not repository Is Nothing Then repository.name = txt_repositoryname.Text
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich der Pfad zur Internet-URL ändert.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub txt_refresh_url_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_refresh_url.TextChanged
        If Not repository Is Nothing Then repository.url = txt_refresh_url.Text
    End Sub

    ''' <summary>
    ''' Wird ausgeführt, wenn sich die Beschreibung des Repositorys ändert.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub txt_repository_beschreibung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_repository_beschreibung.TextChanged
        If Not repository Is Nothing Then repository.comment = txt_repository_beschreibung.Text
    End Sub

    ''' <summary>
    ''' Zeigt das Overlay an, wie weit das Programm ist.
    ''' </summary>
    ''' <param name="description">Beschreibung, was gerade gemacht wird.</param>
    ''' <param name="title">Definiert den Überschrieb (kleines bisschen größer). Muss was sinnvolles drinstehen, was gerade gemacht wird</param>
    ''' <param name="percentDone">Wie viel Prozent wurden bearbeitet? Wenn undefiniert, wird eine Animation anstatt einer Progressbar angezeigt. Um die Animation zu aktivieren, den Wert -1 setzen.</param>
    Public Sub show_overlay(ByVal description As String, ByVal title As String, Optional ByVal percentDone As Integer = -1)
        po_load.Description = description
        po_load.Title = title
        ' -1 is the sentinel for the animated state. Any other value, including one outside 0 to
        ' 100, is passed on to percentDone unchanged.
        If percentDone = -1 Then
            po_load.progressState = milaTro.Windows.Forms.ProgressBarState.Indeterminate
        Else
            po_load.progressState = milaTro.Windows.Forms.ProgressBarState.Normal
            po_load.percentDone = percentDone
        End If
        po_load.showOverlay()
        ' DoEvents lets the overlay paint before the caller starts its blocking work on the UI
        ' thread. Without it, the overlay would only appear once that work is done.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Gibt alle Adressen der Verkehrsunternehmen im angegeben Repository aus.
    ''' </summary>
    ''' <param name="repositorypath">Das Repository</param>
    Private Function getAllEnterprisesByRepository(ByVal repositorypath As String) As String
        Dim sourcelist As String
        ' In Visual Basic, comparing a string with Nothing is also true for "", so both return an
        ' empty result.
        If repositorypath = Nothing Then
            Return ""
        End If
        sourcelist = ""
        ' Removing the file name from the path leaves its folder. For example,
        ' "C:\data\repo\info.fphrepo" becomes "C:\data\repo\". Each subfolder found there is then
        ' stripped of that prefix, leaving only its name.
        For Each target As String In My.Computer.FileSystem.GetDirectories(repositorypath.Replace(IO.Path.GetFileName(repositorypath), ""), FileIO.SearchOption.SearchTopLevelOnly, "*")
            ' Names are joined with vbNewLine and no trailing break. Two folders A and B give "A"
            ' & vbNewLine & "B"; no folders give "".
            If sourcelist = "" Then
                sourcelist = target.Replace(repositorypath.Replace(IO.Path.GetFileName(repositorypath), ""), "")
            Else
                sourcelist = sourcelist & vbNewLine & target.Replace(repositorypath.Replace(IO.Path.GetFileName(repositorypath), ""), "")
            End If
        Next
        Return sourcelist
    End Function

    ''' <summary>
    ''' An einem anderen Ort abspeichern.
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        If txt_shortname.Text = "" Then
            MsgBox("Bitte Kurznamen vergeben ...")
            Exit Sub
        End If

        With New SaveFileDialog

            .Filter = "ELROREX Drucker Unternehmen|*.ent"
            .AddExtension = True

            ' Adds the data folder as a shortcut in the dialog's sidebar.
            .CustomPlaces.Add(ELROREX_Drucker.Funktionen.datapath)

            If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            show_overlay("Speichere Unternehmen", "Speichere Unternehmen")
            enterprise.save(.FileName)

            MsgBox("Verkehrsunternehmen wurde erfolgreich gespeichert.")
            po_load.hideOverlay()

        End With
    End Sub

    ''' <summary>
    ''' Zum Importieren von TTData-Dateien
    ''' </summary>
    ''' <param name="sender">Das Steuerelement, das diesen Event ausfürht.</param>
    ''' <param name="e">Die Eventargumente.</param>
    Private Sub TTPDatenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TTPDatenToolStripMenuItem.Click
        ' Timetable data is added to an existing company, so one must be loaded or created first.
        If enterprise Is Nothing Then
            MsgBox("Bitte zuerst ein Unternehmen erstellen oder laden.")
            Exit Sub
        End If
        With New FolderBrowserDialog
            .Description = "Bitte wählen sie den TTData-Pfad der Daten aus."
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                enterprise.addTimeTableData(.SelectedPath, True)
            End If
        End With

    End Sub

    Private Sub Hauptform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Update testen.
        If Not ELROREX_Drucker.Funktionen.isNewestVersion() Then
            ' End stops the process at once, without closing forms or running their closing
            ' events, so the editor never opens on an outdated version.
            ELROREX_Drucker.Funktionen.update("modify")
            End
        End If
    End Sub
End Class
