Imports System.Reflection
Imports System.Windows.Forms
Imports SydeDor.ELROREX_Drucker

''' <summary>
''' The editor's jobs, driven through Hauptform and its dialogs as a user's clicks do. A timer
''' answers each modal window in turn (message and input boxes, file and folder dialogs, the
''' editor's dialogs); one left open after 20 s is closed and fails the test, so no test hangs.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own random folder under
    ''' temp. Dispose deletes that folder, and pfad builds every test path inside it.
    ''' </summary>
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName)
    Private ReadOnly hf As Hauptform

    ''' <summary>
    ''' The variables are set before Hauptform exists, so every folder the editor derives from the
    ''' application data folder lands under dir. For example, datapath becomes dir/ELROREX Drucker,
    ''' which is where pfad("ELROREX Drucker", "Haupt") finds a local repository.
    ''' </summary>
    Public Sub New()
        ' A fresh data folder: Mono takes the application data folder from XDG_CONFIG_HOME.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir)
        ' My.Settings, saved when the started editor closes, go to XDG_DATA_HOME.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dir)
        IO.Directory.CreateDirectory(dir)
        hf = New Hauptform
        hf.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed before its folder is removed, so that files it still holds are
        ' released first.
        hf.Dispose()
        IO.Directory.Delete(dir, True)
    End Sub

    ''' <summary>A control, menu item or field of a form (they are Friend in the editor).</summary>
    Private Shared Function c(ByVal f As Object, ByVal name As String) As Object
        ' Names are looked up as non-public instance properties, not fields. A name that matches
        ' no such property makes GetProperty return Nothing, and then GetValue throws.
        Return f.GetType.GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Function ent() As Enterprise
        ' The result is Nothing until a company is loaded or created; several tests assert exactly
        ' that.
        Return c(hf, "enterprise")
    End Function

    ''' <summary>Runs the click and answers the windows it opens, in order.</summary>
    Private Sub klick(ByVal act As Action, ByVal ParamArray answers() As Action(Of Form))
        ' seen ensures each window is answered once, and n counts every window met, whether it was
        ' answered or closed.
        Dim seen As New List(Of Form), n As Integer = 0, start As Date = Now, stuck As Boolean = False
        ' This is the WinForms Timer, so Tick runs on the UI thread. The message loop of a modal
        ' window opened by act keeps it ticking, which is how the handler reaches windows while
        ' act is still blocked.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim open As Form() = Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot hf AndAlso f.Visible).ToArray
                                   ' The 20 s are counted from the start of klick, not per window,
                                   ' so all the windows of one click share that limit.
                                   If (Now - start).TotalSeconds > 20 AndAlso open.Any Then
                                       stuck = True
                                       Array.ForEach(open, Sub(f) f.Close())
                                   End If
                                   ' Each tick handles at most one window: the newest visible one
                                   ' not yet seen. A dialog opened from a dialog is therefore
                                   ' answered before its parent is touched again.
                                   Dim top As Form = open.LastOrDefault(Function(f) Not seen.Contains(f))
                                   If top Is Nothing Then Return
                                   seen.Add(top)
                                   n += 1
                                   ' Windows beyond the given answers are closed unanswered, but n
                                   ' still counts them. The assertion below then fails for too
                                   ' many windows as well as too few.
                                   If n <= answers.Length Then answers(n - 1)(top) Else top.Close()
                               End Sub
            t.Start()
            ' act returns only after every modal window it opened has closed. Only then does Using
            ' dispose the timer.
            act()
        End Using
        Assert.False(stuck, "A window stayed open.")
        Assert.Equal(answers.Length, n)
    End Sub

    Private Shared Function knopf(ByVal text As String) As Action(Of Form)
        ' Only the form's direct Button children are searched, and First throws when none has the
        ' text. Message boxes are answered this way by their "OK", "Yes", "No" or "Cancel" button.
        Return Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Function

    Private Shared ReadOnly ok As Action(Of Form) = knopf("OK")

    Private Shared Function eingabe(ByVal text As String) As Action(Of Form)
        Return Sub(f)
                   ' The first TextBox of the window, as in an input box, gets the text, and then
                   ' OK is pressed.
                   f.Controls.OfType(Of TextBox).First.Text = text
                   ok(f)
               End Sub
    End Function

    ''' <summary>Types the path into the file dialog's name box and presses Open/Save.</summary>
    Private Shared Function datei(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   ' The name box is the editable ComboBox of exactly type ComboBox; the type test
                   ' is Is, so subclasses are skipped. Pressing the dialog's AcceptButton then
                   ' opens or saves.
                   f.Controls.OfType(Of ComboBox).First(Function(cb) cb.GetType Is GetType(ComboBox) AndAlso cb.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Opens the folder dialog's tree down to the folder, selects it and presses OK.</summary>
    Private Shared Function ordner(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Dim tree As TreeView = f.Controls.OfType(Of TreeView).First
                   Dim real As Func(Of TreeNode, String) = Function(n) n.GetType.GetProperty("RealPath").GetValue(n)
                   Dim node As TreeNode = tree.Nodes(0)
                   Do Until real(node) = path
                       node.Expand()
                       node = node.Nodes.Cast(Of TreeNode).First(Function(n) real(n) = path OrElse real(n) = "MyComputer://" OrElse path.StartsWith(real(n).TrimEnd("/"c) & "/"))
                   Loop
                   tree.SelectedNode = node
                   ok(f)
               End Sub
    End Function

    ''' <summary>
    ''' Fills a dialog of the editor: pairs of control name and value, then presses a button. A number
    ''' box gets its number as typed text.
    ''' </summary>
    Private Shared Function dialog(ByVal button As String, ByVal ParamArray fields() As Object) As Action(Of Form)
        Return Sub(f)
                   ' fields alternate a control name and a value, hence Step 2. The value is set
                   ' through the property the control's type needs, and a ListBox value must equal
                   ' one of its items.
                   For i As Integer = 0 To fields.Length - 1 Step 2
                       Dim ctl As Object = c(f, fields(i))
                       If TypeOf ctl Is CheckBox Then
                           ctl.Checked = fields(i + 1)
                       ElseIf TypeOf ctl Is ListBox Then
                           ctl.SelectedItem = fields(i + 1)
                       ElseIf TypeOf ctl Is DateTimePicker Then
                           ctl.Value = fields(i + 1)
                       Else
                           ctl.Text = fields(i + 1)
                       End If
                   Next
                   ' The button is pressed only after every field is filled, so a save sees all
                   ' the values.
                   c(f, button).PerformClick()
               End Sub
    End Function

    ''' <summary>Brings the tab holding the control to the front, as a user does before clicking in it.</summary>
    Private Shared Function zeige(ByVal ctl As Object) As Object
        ' A ToolStripItem is not a Control, so the walk starts at its Owner strip. The walk
        ' continues to the top, so a tab page nested in another tab page is brought forward at
        ' every level.
        Dim p As Control = If(TypeOf ctl Is ToolStripItem, ctl.Owner, ctl)
        Do Until p Is Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = p
            p = p.Parent
        Loop
        Return ctl
    End Function

    ''' <summary>Clicks a button or menu item of the editor, answering the windows it opens.</summary>
    Private Sub drueck(ByVal name As String, ByVal ParamArray answers() As Action(Of Form))
        klick(Sub() zeige(c(hf, name)).PerformClick(), answers)
    End Sub

    ''' <summary>Selects the row of a list whose first columns read texts, as a user's click does.</summary>
    Private Shared Sub waehle(ByVal lv As ListView, ByVal ParamArray texts() As String)
        zeige(lv)
        ' Clearing first leaves only the matched row selected, so a row chosen earlier cannot stay
        ' selected beside it.
        lv.SelectedItems.Clear()
        ' The row matched is the first whose columns 0, 1, … equal texts in order, where column 0
        ' is the item text. For example, waehle(lv, "1", "2") matches the row "1 | 2". First
        ' throws when no row matches.
        lv.Items.Cast(Of ListViewItem).First(Function(i) texts.Select(Function(t, n) i.SubItems(n).Text = t).All(Function(b) b)).Selected = True
    End Sub

    Private Shared Sub doppelklick(ByVal lv As ListView, ByVal ParamArray texts() As String)
        waehle(lv, texts)
        ' ListView has no way to click twice, so the protected OnDoubleClick is invoked by
        ' reflection. This raises the editor's DoubleClick handler on the row that waehle just
        ' selected.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lv, {EventArgs.Empty})
    End Sub

    Private Function pfad(ByVal ParamArray parts() As String) As String
        Return IO.Path.Combine({dir}.Concat(parts).ToArray)
    End Function

    ''' <summary>A small company: two stops in two fare zones, a destination, a route, a duty, a ticket.</summary>
    Private Shared Function beispiel() As Enterprise
        Dim e As New Enterprise()
        e.shortname = "TVB"
        e.longname = "Testverkehrsbetriebe"
        ' This constructor names the stops "Stadt Markt" and "Stadt Bahnhof", the internal names
        ' that later assertions look for.
        e.stations.Add(New Station("Stadt", "Markt", True, 1, e))
        e.stations.Add(New Station("Stadt", "Bahnhof", False, 2, e))
        e.destinations.Add(New Destination(101, "Bahnhof", "Bahnhof", "", "", False, e))
        Dim way As New List(Of linestation)({New linestation(e.stations(0), 0, "", Nothing), New linestation(e.stations(1), 5, "", Nothing)})
        e.circulations.Add(New Circulation("5", "01", way, False, e.getDestinationByID(101), Nothing, 0, "5", e))
        e.dutyShips.Add(New DutyShip("D1", New List(Of Duty)({New Duty(e.circulations(0), New Date(2026, 1, 1, 8, 0, 0), Nothing)}), e))
        e.ticketName.Add("Einzel")
        ' It runs after the stops and the ticket exist. The tests later find the fare step 1 to 2
        ' and an "Einzel" price for step 0 in the editor's lists.
        e.generatePaymentSteps()
        Return e
    End Function

    ''' <summary>The company in the old format: one file per record in a folder.</summary>
    Private Shared Sub altFirma(ByVal alt As String, ByVal src As Enterprise)
        IO.Directory.CreateDirectory(alt)
        ' Station.ToString writes the five CRLF fields in the order the file constructor reads
        ' them back.
        For Each s As Station In src.stations : IO.File.WriteAllText(IO.Path.Combine(alt, s.station & ".fphstat"), s.ToString) : Next
        IO.File.WriteAllText(IO.Path.Combine(alt, "101.fphdest"), src.destinations(0).ToString)
        IO.File.WriteAllText(IO.Path.Combine(alt, "5.fphcirc"), src.circulations(0).ToString)
        IO.File.WriteAllText(IO.Path.Combine(alt, "D1.fphduty"), src.dutyShips(0).ToString)
        ' One fare step or price per line. TicketCost.ToString gives "name;step;cost", the form
        ' its line constructor reads.
        IO.File.WriteAllText(IO.Path.Combine(alt, "data.fphpms"), String.Join(vbCrLf, src.paymentSteps))
        IO.File.WriteAllText(IO.Path.Combine(alt, "data.fphtik"), "Einzel")
        IO.File.WriteAllText(IO.Path.Combine(alt, "data.fphcost"), String.Join(vbCrLf, src.ticketCosts))
        ' The first line is read as the long name and the second as the short name;
        ' LoadEntFphentFphinfo expects "ALT" as the short name.
        IO.File.WriteAllText(IO.Path.Combine(alt, "data.fphentinfo"), "Altbetrieb" & vbCrLf & "ALT")
    End Sub

    ''' <summary>
    ''' Loads the file through Laden: the notice on loading is answered with OK while it shows, the
    ''' question to save a changed company with No.
    ''' </summary>
    Private Sub laden(ByVal file As String)
        Dim answers As New List(Of Action(Of Form))
        ' The answers are listed in the order the windows appear: the notice only while the
        ' setting is on, the save question only for a changed company, then the file dialog and
        ' the closing OK. A wrong count fails klick's assertion.
        If settings("message_entsystem_changed") Then answers.Add(ok)
        If ent() IsNot Nothing AndAlso ent().hasAnythingChanged Then answers.Add(knopf("No"))
        answers.AddRange({datei(file), ok})
        drueck("LadenToolStripMenuItem", answers.ToArray)
    End Sub

    Private Shared Function settings() As Configuration.ApplicationSettingsBase
        ' This is the editor's own settings class, found by name in its assembly. Its Default is
        ' one instance shared by every test in the process, and settings("name") reads or writes a
        ' value through the indexer.
        Return GetType(Hauptform).Assembly.GetType("FenmeDor.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function

    Private Function oeffneBeispiel() As Enterprise
        beispiel().save(pfad("TVB.ent"))
        ' The file is loaded through the menu rather than assigned, so the editor's lists and
        ' boxes fill as they do after a user's load.
        laden(pfad("TVB.ent"))
        Return ent()
    End Function

    <Fact>
    Public Sub StartOpensTheEditor()
        Dim main As Type = GetType(Hauptform).Assembly.GetType("FenmeDor.My.MyApplication")
        Dim shown As Form = Nothing
        ' Main is invoked by reflection. The window it shows is a new Hauptform, which the timer
        ' does not exclude because it is not hf.
        klick(Sub() main.GetMethod("Main", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static).Invoke(Nothing, {New String() {}}),
              Sub(f)
                  shown = f
                  f.Close()
              End Sub)
        Assert.IsType(Of Hauptform)(shown)
        Assert.Equal("ELROREX Drucker V1 - Bearbeiten", shown.Text)
    End Sub

    <Fact>
    Public Sub NewCompanyWithoutTemplate()
        drueck("OhneVorlageToolStripMenuItem")
        ' No save is clicked; the assertions show that typing alone updates the company.
        c(hf, "txt_longname").Text = "Neue Verkehrsbetriebe"
        c(hf, "txt_shortname").Text = "NVB"
        Assert.Equal("Neue Verkehrsbetriebe", ent().longname)
        Assert.Equal("NVB", ent().shortname)
        Assert.Empty(ent().stations)
    End Sub

    <Fact>
    Public Sub HofImport()
        ' Each [addbusstop] is followed by the internal name, the stop and the city, the +1, +2
        ' and +3 offsets that Station's depot constructor reads. [infosystem_busstop_list] gives a
        ' count (2) and then the internal names of the route's stops.
        Dim hof As String = String.Join(vbCrLf, {"", "[name]", "Hofbetrieb", "", "[addterminus]", "101", "Bahnhof", "x", "Bahnhof", "oben", "Bahnhof", "",
            "[addbusstop]", "Markt_i", "Markt", "Stadt", "", "[addbusstop]", "Bahnhof_i", "Bahnhof", "Stadt", "",
            "[infosystem_trip]", "501", "x", "101", "[infosystem_busstop_list]", "2", "Markt_i", "Bahnhof_i", ""})
        IO.File.WriteAllText(pfad("Hof.hof"), hof, Text.Encoding.GetEncoding(1250))
        drueck("AusHofDateiToolStripMenuItem1", datei(pfad("Hof.hof")), ok)
        Assert.Equal("Hofbetrieb", ent().longname)
        Assert.Equal("Bahnhof", ent().getDestinationByID(101).destination_intern)
        Assert.Equal({"Markt_i", "Bahnhof_i"}, ent().getCircByLineAndCirc("5", "01").way.Select(Function(l) l.station.omsiinternal).ToArray)
        Assert.Equal(2, CType(c(hf, "lv_stations"), ListView).Items.Count)
    End Sub

    <Fact>
    Public Sub LoadEntFphentFphinfo()
        Dim src As Enterprise = beispiel()
        src.save(pfad("TVB.ent"))
        Dim alt As String = pfad("alt")
        altFirma(alt, src)
        ' AddDirectory with "" puts the files at the archive's root. The .fphinfo file is written
        ' only after saving, so it is not in the archive.
        Using zip As New Ionic.Zip.ZipFile
            zip.AddDirectory(alt, "")
            zip.Save(pfad("ALT.fphent"))
        End Using
        IO.File.WriteAllText(IO.Path.Combine(alt, "ALT.fphinfo"), "")

        ' "Aus Datei" (last) loads a .fphent without the notice.
        For Each file As String In {pfad("TVB.ent"), pfad("ALT.fphent"), IO.Path.Combine(alt, "ALT.fphinfo"), "Aus Datei"}
            ' Here "Aus Datei" answers the save question with a fixed No, since the previous pass
            ' has already loaded a company.
            If file = "Aus Datei" Then drueck("AusDateiToolStripMenuItem", knopf("No"), datei(pfad("ALT.fphent")), ok) Else laden(file)
            Assert.Equal(2, ent().stations.Count)
            ' The name "Stadt Bahnhof", made by Station's constructor, must survive every format.
            Assert.Equal("Stadt Bahnhof", ent().getCircByLineAndCirc("5", "01").way(1).station.omsiinternal)
            Assert.Equal(New Date(2026, 1, 1, 8, 0, 0), ent().getDutyShipByID("D1").dutys(0).depart)
            ' An .ent keeps "TVB"; the old formats take "ALT" from data.fphentinfo.
            Assert.Equal(If(file.EndsWith(".ent"), "TVB", "ALT"), CType(c(hf, "txt_shortname"), TextBox).Text)
            Assert.Single(CType(c(hf, "lv_dutyShips"), ListView).Items)
        Next
    End Sub
    ''' <summary>A new repository "Haupt" on the repository tab, saved locally.</summary>
    Private Sub neuesRepository()
        ' A No is given only when a company is open, because only then is the save question asked.
        drueck("NeuErstellenToolStripMenuItem", If(ent() IsNot Nothing, {knopf("No")}, {}))
        c(hf, "txt_repositoryname").Text = "Haupt"
        c(hf, "txt_repository_beschreibung").Text = "Alle Linien"
        drueck("FürLokalToolStripMenuItem", ok)
    End Sub

    <Fact>
    Public Sub SaveIntoRepositoryIntoFileAndSpeichern()
        oeffneBeispiel()
        neuesRepository()
        drueck("ImRepositoryToolStripMenuItem", ok)
        drueck("WoandersToolStripMenuItem", datei(pfad("Datei.ent")), ok)
        drueck("SpeichernToolStripMenuItem", datei(pfad("Speichern.ent")), ok)
        ' Each file is read back with Enterprise's own constructor, not through the editor. The
        ' first path is the local repository folder under the data folder.
        For Each file As String In {pfad("ELROREX Drucker", "Haupt", "TVB.ent"), pfad("Datei.ent"), pfad("Speichern.ent")}
            Dim saved As New Enterprise(file)
            Assert.Equal("Testverkehrsbetriebe", saved.longname)
            Assert.Equal(2, saved.getCircByLineAndCirc("5", "01").way.Count)
        Next
    End Sub

    <Fact>
    Public Sub Destinations()
        oeffneBeispiel()
        Dim lv As ListView = c(hf, "lv_targets")
        drueck("cmd_add_target", dialog("cmd_speichern", "nud_targetcode", 102, "txt_destination_intern", "Markt", "txt_destination_oneline", "Markt M", "cb_top_fat", True))
        Assert.Equal("Markt M", ent().getDestinationByID(102).destination_oneline)
        Assert.True(ent().getDestinationByID(102).destination_twoline_top_big)
        ' The edit changes the code from 102 to 103; the assertion below expects the entry under
        ' the new code.
        klick(Sub() doppelklick(lv, "102"), dialog("cmd_speichern", "txt_destination_intern", "Marktplatz", "nud_targetcode", 103))
        Assert.Equal("Marktplatz", ent().getDestinationByID(103).destination_intern)
        waehle(lv, "103")
        drueck("cmd_remove_target")
        Assert.Equal({101}, ent().destinations.Select(Function(d) d.targetcode).ToArray)
        Assert.Single(lv.Items)
    End Sub

    <Fact>
    Public Sub Stops()
        oeffneBeispiel()
        Dim lv As ListView = c(hf, "lv_stations")
        ' The fare-step rows that start or end in a zone.
        Dim schritte = Function(zone As String) CType(c(hf, "lv_paymentsteps"), ListView).Items.Cast(Of ListViewItem).Count(Function(i) i.Text = zone OrElse i.SubItems(1).Text = zone)
        drueck("cmd_add_station", dialog("cmd_speichern", "txt_city", "Dorf", "txt_station", "Kirche", "nud_paymentarea", 3, "cb_is_mainstation", True))
        ' With zones 1, 2 and 3, five ordered pairs involve 3: (1,3), (2,3), (3,1), (3,2) and
        ' (3,3).
        Assert.Equal(5, schritte("3"))
        ' The stop is found by the internal name its constructor builds from city and stop name,
        ' "Dorf Kirche".
        Dim stat As Station = ent().getStationByInternalName("Dorf Kirche")
        Assert.Equal(3, stat.paymentarea)
        Assert.True(stat.mainstation)
        klick(Sub() doppelklick(lv, "Dorf"), dialog("cmd_speichern", "txt_station", "Linde", "nud_paymentarea", 4))
        ' The edit changed the same Station object (stat) rather than replacing it.
        Assert.Equal("Linde", stat.station)
        Assert.Equal(4, stat.paymentarea)
        waehle(lv, "Dorf")
        drueck("cmd_remove_station")
        Assert.DoesNotContain(stat, ent().stations)
        Assert.Equal(2, lv.Items.Count)
        ' Removing the only stop in zone 4 leaves no fare-step row for that zone.
        Assert.Equal(0, schritte("4"))
    End Sub

    <Fact>
    Public Sub RoutesWithTheirStops()
        oeffneBeispiel()
        Dim lv As ListView = c(hf, "lv_circulations")
        ' A new route 7/02 Bahnhof -> Markt (4 min), followed by route 5/01.
        drueck("cmd_add_circulation",
              Sub(f)
                  c(f, "txt_line").Text = "7"
                  c(f, "txt_circ").Text = "02"
                  c(f, "comb_destination").Text = "101-Bahnhof"
                  ' A following route is named as line/route->destination, the form the editor's
                  ' combo box shows.
                  c(f, "comb_next_drive").Text = "5/01->Bahnhof"
                  c(f, "nud_departure_difference").Text = "3"
                  Dim stops As ListView = c(f, "lv_stops")
                  For Each row In {({"Bahnhof", 0}), ({"Markt", 4})}
                      c(f, "cmd_add_station").PerformClick()
                      stops.SelectedItems.Clear()
                      ' The newest row is selected so that the city, stop and time boxes edit that
                      ' row and not an earlier one.
                      stops.Items(stops.Items.Count - 1).Selected = True
                      c(f, "cmb_city").Text = "Stadt"
                      c(f, "cmb_stations").Text = row(0)
                      c(f, "nud_time_distance").Value = row(1)
                  Next
                  c(f, "cmd_speichern").PerformClick()
              End Sub)
        Dim circ As Circulation = ent().getCircByLineAndCirc("7", "02")
        Assert.Equal({"Stadt Bahnhof", "Stadt Markt"}, circ.way.Select(Function(l) l.station.omsiinternal).ToArray)
        Assert.Equal({0.0, 4.0}, circ.way.Select(Function(l) l.difference).ToArray)
        Assert.Same(ent().getCircByLineAndCirc("5", "01"), circ.nextCirc)
        Assert.Equal(101, circ.destination.targetcode)
        Assert.Equal(3, circ.departdifference)
        ' Editing drops the first stop and the following route; looking at a stop changes nothing.
        klick(Sub() doppelklick(lv, "7"),
              Sub(f)
                  Dim stops As ListView = c(f, "lv_stops")
                  ' Row 1 is selected and deselected only to look at it; the removal then acts on
                  ' row 0.
                  stops.Items(1).Selected = True
                  stops.Items(1).Selected = False
                  stops.Items(0).Selected = True
                  c(f, "cmd_remove_station").PerformClick()
                  c(f, "comb_next_drive").Text = ""
                  c(f, "txt_visibleline").Text = "7E"
                  c(f, "cmd_speichern").PerformClick()
              End Sub)
        Assert.Equal({"Stadt Markt"}, circ.way.Select(Function(l) l.station.omsiinternal).ToArray)
        ' The remaining stop keeps its 4 minutes: removing the first stop does not shift the other
        ' differences.
        Assert.Equal({4.0}, circ.way.Select(Function(l) l.difference).ToArray)
        Assert.Null(circ.nextCirc)
        Assert.Equal("7E", circ.visibleline)
        waehle(lv, "7")
        drueck("cmd_remove_circulation")
        Assert.Null(ent().getCircByLineAndCirc("7", "02"))
    End Sub

    <Fact>
    Public Sub Duties()
        oeffneBeispiel()
        Dim lv As ListView = c(hf, "lv_dutyShips")
        drueck("cmd_add_dutyShip",
              Sub(f)
                  c(f, "txt_id").Text = "D2"
                  c(f, "comb_circ").Text = "5/01->Bahnhof"
                  For Each time As Date In {New Date(2026, 1, 1, 9, 30, 0), New Date(2026, 1, 1, 10, 0, 0)}
                      c(f, "dtp_depart").Value = time
                      c(f, "cmd_add_duty").PerformClick()
                  Next
                  c(f, "cmd_speichern").PerformClick()
              End Sub)
        Dim ship As DutyShip = ent().getDutyShipByID("D2")
        ' Hour & ":" & Minute gives "10:0", not "10:00", because the numbers are not padded.
        Assert.Equal({"9:30", "10:0"}, ship.dutys.Select(Function(d) d.depart.Hour & ":" & d.depart.Minute).ToArray)
        Assert.All(ship.dutys, Sub(d) Assert.Same(ent().getCircByLineAndCirc("5", "01"), d.circ))
        Assert.All(ship.dutys, Sub(d) Assert.Same(ship, d.ds))
        ' Row 1 is D2 because D1 fills row 0. Its trips show as line;route;ticks joined by "~".
        Assert.Equal("5;01;" & New Date(2026, 1, 1, 9, 30, 0).Ticks & "~5;01;" & New Date(2026, 1, 1, 10, 0, 0).Ticks, lv.Items(1).SubItems(1).Text)
        ' Editing renames the duty and drops its first trip; the list shows it at once.
        klick(Sub() doppelklick(lv, "D2"),
              Sub(f)
                  c(f, "txt_id").Text = "D3"
                  CType(c(f, "lv_duties"), ListView).Items(0).Selected = True
                  c(f, "cmd_remove_duty").PerformClick()
                  c(f, "cmd_speichern").PerformClick()
              End Sub)
        ' The same DutyShip object now answers to D3, so renaming kept the object.
        Assert.Same(ship, ent().getDutyShipByID("D3"))
        Assert.Equal({10}, ship.dutys.Select(Function(d) d.depart.Hour).ToArray)
        Assert.Equal({"D3", "5;01;" & New Date(2026, 1, 1, 10, 0, 0).Ticks}, {lv.Items(1).Text, lv.Items(1).SubItems(1).Text})
        waehle(lv, "D3")
        drueck("cmd_remove_dutyShip")
        Assert.Equal({"D1"}, ent().getDutys.ToArray)
    End Sub

    <Fact>
    Public Sub FareStepsTicketsAndPrices()
        oeffneBeispiel()
        klick(Sub() doppelklick(c(hf, "lv_paymentsteps"), "1", "2"), eingabe("3"))
        Assert.Equal(3, ent().getPaymentStepByStartAndStop(1, 2).paymentstep)
        drueck("cmd_add_ticket", eingabe("Tag"))
        Assert.Equal({"Einzel", "Tag"}, ent().ticketName.ToArray)
        ' A price row exists for step 3 and the new ticket "Tag", which the double-click opens.
        klick(Sub() doppelklick(c(hf, "lv_cost"), "3", "Tag"), eingabe("250"))
        Assert.Equal(250, ent().getTicketCostByTicketNameAndPaymentStep("Tag", 3).cost)
        Assert.Equal("250", CType(c(hf, "lv_cost"), ListView).Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "3" AndAlso i.SubItems(1).Text = "Tag").SubItems(2).Text)
        zeige(c(hf, "lb_tickets")).SelectedItem = "Tag"
        drueck("cmd_remove_ticket")
        Assert.Equal({"Einzel"}, ent().ticketName.ToArray)
        ' Removing the ticket also removes its prices.
        Assert.DoesNotContain(ent().ticketCosts, Function(t) t.ticketname = "Tag")
    End Sub

    <Fact>
    Public Sub TimetableImport()
        oeffneBeispiel()
        Dim tt As String = pfad("TTData")
        IO.Directory.CreateDirectory(tt)
        Dim cp As Text.Encoding = Text.Encoding.GetEncoding(1250)
        ' "Stadt Markt" matches a stop's internal name. "Bahnhof Süd" matches none, so the import
        ' asks Haltestellenauswahl, and on OK the chosen stop takes that name.
        IO.File.WriteAllText(IO.Path.Combine(tt, "Busstops.cfg"), String.Join(vbCrLf, {"[busstop]", "Stadt Markt", "x", "1", "", "[busstop]", "Bahnhof Süd", "x", "2", ""}), cp)
        IO.File.WriteAllText(IO.Path.Combine(tt, "Linie5.ttp"), String.Join(vbCrLf, {"[trip]", "L5", "5", "5E", "", "[station_typ2]", "1", "", "[station_typ2]", "2", "", "[profile]", "Standard", "6", ""}), cp)
        ' 480 minutes after midnight is 8:00, which is checked below as Date.Today.AddHours(8).
        IO.File.WriteAllText(IO.Path.Combine(tt, "Tours.ttl"), String.Join(vbCrLf, {"[userallowed]", "", "[newtour]", "1", "", "[addtrip]", "L5", "x", "480", ""}), cp)
        ' The simulator's "Bahnhof Süd" is unknown: the stop picker asks, and it is the company's Bahnhof.
        drueck("TTPDatenToolStripMenuItem", ordner(tt), knopf("Yes"), dialog("cmd_ok", "lb_stations", "Stadt - Bahnhof"))
        Dim circ As Circulation = ent().getCircByLineAndCirc("5", "01")
        Assert.Equal("Bahnhof Süd", circ.way(1).station.omsiinternal)
        Assert.Equal("5E", circ.visibleline)
        ' The 6 comes from the [profile] section of Linie5.ttp.
        Assert.Equal(6, circ.way(1).difference)
        ' The duty's ID comes from the file name Tours and the tour number 1.
        Dim tour As Duty = ent().getDutyById("Tours-1").dutys.Single
        Assert.Same(circ, tour.circ)
        Assert.Equal(Date.Today.AddHours(8), tour.depart)
    End Sub

    <Fact>
    Public Sub RepositoryTab()
        oeffneBeispiel()
        neuesRepository()
        drueck("ImRepositoryToolStripMenuItem", ok)
        Dim repo As String = pfad("ELROREX Drucker", "Haupt")
        altFirma(IO.Path.Combine(repo, "ALT"), beispiel())
        ' Opening it again: the changed company and repository are not saved first.
        c(hf, "txt_repositoryname").Text = ""
        ' Two No answers decline saving the company and the repository; the file dialog is the
        ' last window.
        drueck("LokalesRepositoryToolStripMenuItem", knopf("No"), knopf("No"), datei(IO.Path.Combine(repo, "info.fphrepo")))
        Assert.Equal("Haupt", CType(c(hf, "txt_repositoryname"), TextBox).Text)
        Assert.Equal("Alle Linien", CType(c(hf, "txt_repository_beschreibung"), TextBox).Text)
        ' Loading the old folder company converts it to ALT.ent first.
        Dim names As String() = Nothing
        drueck("AusRepositoryToolStripMenuItem", knopf("No"),
              Sub(f)
                  names = CType(c(f, "lb_enterprises"), ListBox).Items.Cast(Of String).ToArray
                  dialog("cmd_laden", "lb_enterprises", "ALT(Deprecated)")(f)
              End Sub, ok)
        ' An old folder company is listed with "(Deprecated)" after its name.
        Assert.Equal({"ALT(Deprecated)", "TVB"}, names.OrderBy(Function(n) n).ToArray)
        Assert.Equal("Altbetrieb", ent().longname)
        Assert.True(IO.File.Exists(IO.Path.Combine(repo, "ALT.ent")))
        drueck("AusRepositoryToolStripMenuItem", knopf("No"), dialog("cmd_laden", "lb_enterprises", "TVB"), ok)
        Assert.Equal("Testverkehrsbetriebe", ent().longname)
        Assert.Equal(2, ent().stations.Count)
        ' For the web: the description, each .ent company, and the old folder zipped.
        IO.Directory.CreateDirectory(pfad("web"))
        drueck("FürInternetToolStripMenuItem", ordner(pfad("web")))
        ' Ordinal order puts "ALT(" before "ALT." because '(' sorts before '.', and the capitals
        ' before "info".
        Assert.Equal({"ALT(Deprecated).fphent", "ALT.ent", "TVB.ent", "info.fphrepo"}, IO.Directory.GetFiles(pfad("web")).Select(AddressOf IO.Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray)
        Assert.Equal("Haupt", New Repository(pfad("web", "info.fphrepo"), True).name)
    End Sub

    ''' <summary>Answers a message box while noting whether the overlay with the title covers the editor.</summary>
    Private Function overlay(ByVal title As String, ByVal seen As List(Of String)) As Action(Of Form)
        Return Sub(f)
                   ' While a long step runs, its overlay is the editor's first control; it is
                   ' checked while the message box is still open.
                   If hf.Controls(0).Controls.OfType(Of Label).Any(Function(l) l.Text = title) Then seen.Add(title)
                   ok(f)
               End Sub
    End Function

    <Fact>
    Public Sub ProgressOverlayDuringLongSteps()
        Dim seen As New List(Of String)
        beispiel().save(pfad("TVB.ent"))
        ' The first OK answers the loading notice, which is on at this point.
        drueck("LadenToolStripMenuItem", ok, datei(pfad("TVB.ent")), overlay("Lade Unternehmen", seen))
        drueck("WoandersToolStripMenuItem", datei(pfad("Datei.ent")), overlay("Speichere Unternehmen", seen))
        Assert.Equal({"Lade Unternehmen", "Speichere Unternehmen"}, seen.ToArray)
        ' Afterwards the overlays are gone, leaving only the tab control.
        Assert.Same(c(hf, "TabControl1"), hf.Controls.Cast(Of Control).Single)
    End Sub

    <Fact>
    Public Sub NoticeOnLoadingStaysOffAfterCancel()
        Try
            ' The first Cancel goes to the notice and the second to the file dialog. The notice
            ' then stays off, so the second load opens only the file dialog.
            drueck("LadenToolStripMenuItem", knopf("Cancel"), knopf("Cancel"))
            Assert.False(settings("message_entsystem_changed"))
            drueck("LadenToolStripMenuItem", knopf("Cancel"))
            Assert.Null(ent())
        Finally
            ' The shared setting is restored, because laden in other tests expects the notice.
            settings("message_entsystem_changed") = True
        End Try
    End Sub

    <Fact>
    Public Sub GuardsAskForWhatIsMissing()
        ' Names typed before a company or repository exists, and a cancelled depot file, change nothing.
        c(hf, "txt_longname").Text = "Neue Verkehrsbetriebe"
        c(hf, "txt_repositoryname").Text = "Haupt"
        ' Each OK that follows answers the message that names what is missing. "Ohne Vorlage"
        ' opens no window here, since no company exists yet.
        drueck("AusHofDateiToolStripMenuItem1", Sub(f) f.Close())
        Assert.Null(ent())
        drueck("FürLokalToolStripMenuItem", ok)
        drueck("TTPDatenToolStripMenuItem", ok)
        drueck("AusRepositoryToolStripMenuItem", ok)
        drueck("OhneVorlageToolStripMenuItem")
        ' Without a short name neither save runs; without a repository "Im Repository" doesn't.
        drueck("ImRepositoryToolStripMenuItem", ok)
        drueck("SpeichernToolStripMenuItem", ok)
        c(hf, "txt_shortname").Text = "NVB"
        drueck("ImRepositoryToolStripMenuItem", ok)
        ' A cancelled save dialog saves nothing.
        drueck("SpeichernToolStripMenuItem", Sub(f) f.Close())
        ' A file of another type is refused: the company stays and the overlay goes.
        IO.File.WriteAllText(pfad("x.txt"), "")
        laden(pfad("x.txt"))
        Assert.Equal("NVB", ent().shortname)
        Assert.Same(c(hf, "TabControl1"), hf.Controls.Cast(Of Control).Single)
        ' No .ent was written anywhere under the test folder.
        Assert.Empty(IO.Directory.GetFiles(dir, "*.ent", IO.SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub ChangedCompanyIsSavedIntoTheRepositoryWhenAsked()
        oeffneBeispiel()
        neuesRepository()
        ' Yes saves the changed TVB into the repository before the new company replaces it.
        drueck("OhneVorlageToolStripMenuItem", knopf("Yes"), ok)
        Assert.Equal("Testverkehrsbetriebe", New Enterprise(pfad("ELROREX Drucker", "Haupt", "TVB.ent")).longname)
        Assert.Empty(ent().stations)
    End Sub

    <Fact>
    Public Sub WrongPriceOrStepChangesNothingAndAbbrechenAddsNothing()
        oeffneBeispiel()
        ' "teuer" is not a number. The message is confirmed with OK, and the price keeps its -1.
        klick(Sub() doppelklick(c(hf, "lv_cost"), "0", "Einzel"), eingabe("teuer"), ok)
        Assert.Equal(-1, ent().getTicketCostByTicketNameAndPaymentStep("Einzel", 0).cost)
        klick(Sub() doppelklick(c(hf, "lv_paymentsteps"), "1", "2"), eingabe(""), ok)
        Assert.Equal(0, ent().getPaymentStepByStartAndStop(1, 2).paymentstep)
        For Each add As String() In {({"cmd_add_target", "txt_destination_intern"}), ({"cmd_add_station", "txt_city"}), ({"cmd_add_circulation", "txt_line"}), ({"cmd_add_dutyShip", "txt_id"})}
            drueck(add(0), dialog("cmd_abort", add(1), "X"))
        Next
        ' These are the counts beispiel made, so no cancelled dialog added anything.
        Assert.Equal({1, 2, 1, 1}, {ent().destinations.Count, ent().stations.Count, ent().circulations.Count, ent().dutyShips.Count})
    End Sub
End Class
