Imports SydeDor.ELROREX_Drucker

''' <summary>
''' Start, company picker, line/route or duty, start time, trip view, clock, pause and menu,
''' driven through the forms with a small company in the data folder.
''' </summary>
Public Class TripTests
    Implements IDisposable

    ''' <summary>
    ''' An eight-character random suffix gives each test instance its own company folder under the
    ''' data path; Dispose deletes that folder again.
    ''' </summary>
    Private ReadOnly folder As String = "NormeTroTest" & Guid.NewGuid.ToString("N").Substring(0, 8)
    Private f1 As NormeTro.Form1

    ''' <summary>
    ''' Builds and saves a small company that the tests then load through the picker. Its stops,
    ''' times, platforms and zones are what the later assertions check against.
    ''' </summary>
    Public Sub New()
        Dim ent As New SydeDor.ELROREX_Drucker.Enterprise()
        ent.shortname = "TVB"
        ent.longname = "Testverkehrsbetriebe"
        Dim names() As String = {"Markt", "Rathaus", "Schule", "Kirche", "Bahnhof", "Post"}
        For i As Integer = 0 To 5
            ' The fourth argument 1 + i \ 3 uses integer division: Markt, Rathaus and Schule get
            ' zone 1, and Kirche, Bahnhof and Post get zone 2. Only Markt (i = 0) gets True.
            ent.stations.Add(New Station("Stadt", names(i), i = 0, 1 + i \ 3, ent))
        Next
        ent.destinations.Add(New Destination(101, "Post", "Post", "Stadt", "Post", False, ent))
        ent.destinations.Add(New Destination(102, "Markt", "Markt", "Stadt", "Markt", False, ent))
        Dim out As New List(Of linestation), back As New List(Of linestation)
        For i As Integer = 0 To 5
            ' The second value, i * 2, is what turns a 10:00 start into 10:06 at Kirche (i = 3).
            ' The platform is A for even i and B for odd i, so Kirche gets B.
            out.Add(New linestation(ent.stations(i), i * 2, If(i Mod 2 = 0, "A", "B"), Nothing))
            ' The return route visits the same six stations in reverse order, with the same
            ' spacing and no platforms.
            back.Add(New linestation(ent.stations(5 - i), i * 2, "", Nothing))
        Next
        ent.circulations.Add(New Circulation("5", "01", out, False, ent.getDestinationByID(101), Nothing, 0, "5", ent))
        ent.circulations.Add(New Circulation("5", "02", back, False, ent.getDestinationByID(102), Nothing, 0, "5", ent))
        Dim ds As New DutyShip("D1", New List(Of Duty), ent)
        ' D1 has trips at 10:30 and 11:30. Which of them are offered depends on the clock the duty
        ' test sets.
        ds.dutys.Add(New Duty(ent.circulations(0), New Date(2026, 1, 1, 10, 30, 0), ds))
        ds.dutys.Add(New Duty(ent.circulations(1), New Date(2026, 1, 1, 11, 30, 0), ds))
        ent.dutyShips.Add(ds)
        ' D0 has no trips at all; DutyWithoutTrips loads it.
        ent.dutyShips.Add(New DutyShip("D0", New List(Of Duty), ent))
        IO.Directory.CreateDirectory(IO.Path.Combine(Funktionen.datapath, folder))
        ' The picker lists this file as "TVB(" plus a directory separator, the folder name and
        ' ")".
        ent.save(IO.Path.Combine(Funktionen.datapath, folder, "TVB.ent"))
        useFreeServerPort()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing Form1 ends the program, so it is only hidden.
        If f1 IsNot Nothing Then f1.Hide()
        ' Deleted recursively, because the saved .ent file is still inside.
        IO.Directory.Delete(IO.Path.Combine(Funktionen.datapath, folder), True)
    End Sub

    ''' <summary>
    ''' Runs the Windows Forms message loop for the given time so that timers and pending repaints
    ''' can run. A plain Sleep would block them on the UI thread.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do Until Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Flattens the control tree depth-first, with each control placed before its own descendants.
    ''' Dialogs use it to find their TextBox and OK button however deeply they are nested.
    ''' </summary>
    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) All(x).Prepend(x))
    End Function

    ''' <summary>
    ''' Takes the first control in pan_main as the screen currently shown. CType throws if that
    ''' screen has another type, so a bare call such as Top(Of Load_Duty_Line)() doubles as an
    ''' assertion.
    ''' </summary>
    Private Function Top(Of T As Control)() As T
        Return CType(f1.pan_main.Controls(0), T)
    End Function

    ''' <summary>Starts the display and loads the company through the picker.</summary>
    Private Function Start() As NormeTro.Load_Duty_Line
        f1 = New NormeTro.Form1
        f1.Show()
        Dim picker As NormeTro.Enterprise = Top(Of NormeTro.Enterprise)()
        Dim company As String = "TVB(" & IO.Path.DirectorySeparatorChar & folder & ")"
        ' The company saved by the constructor must appear among the picker's items before it can
        ' be chosen.
        Assert.Contains(company, picker.cmb_start.Items)
        picker.cmb_start.Text = company
        Click(picker.cmd_load_enterprise)
        Return Top(Of NormeTro.Load_Duty_Line)()
    End Function

    ''' <summary>Picks line 5 route 01 starting at the given time and confirms the trip.</summary>
    Private Function StartTrip(hour As String, minute As String) As NormeTro.RBL
        Dim ldl As NormeTro.Load_Duty_Line = Start()
        ' With the clock at 9:50, the 10:00 start lies later than the clock.
        ' MorningStartPickedAtNight shows that an earlier time is moved to the next day.
        f1.set_Clock(9, 50)
        ldl.cmb_line.Text = "5"
        ldl.cmb_circ.Text = "01"
        Click(ldl.cmd_load)
        Dim cdl As NormeTro.continue_duty_line = Top(Of NormeTro.continue_duty_line)()
        cdl.select_hour.Text = hour
        cdl.select_minite.Text = minute
        Click(cdl.PictureBox3)
        ' The trip view is read from the main view and not from pan_main.
        Return f1.mv.gui_rbl
    End Function

    <Fact>
    Public Sub PickerListsTheCompany_LoadingItStartsTheServerAndTheLinePicker()
        Dim ldl As NormeTro.Load_Duty_Line = Start()
        Assert.Equal("Testverkehrsbetriebe", f1.enterprise.longname)
        Assert.NotNull(f1.server)
        Assert.Equal({"5", "999"}, ldl.cmb_line.Items.ToArray)
        ' Duties appear in the order they were added, not sorted.
        Assert.Equal({"D1", "D0"}, ldl.cmb_dutyship.Items.ToArray)
        ' Text that is no listed company keeps the picker and asks again.
        f1.show_ent()
        Dim picker As NormeTro.Enterprise = Top(Of NormeTro.Enterprise)()
        picker.cmb_start.Text = "TV"
        Dim asked As Boolean = False
        ' The handler returns Nothing, so the dialog is closed instead of a button being clicked.
        ' Setting asked proves that a modal dialog appeared. The dialog must be armed before the
        ' Click, because the Click only returns once the dialog is gone.
        CloseNextDialog(Function(frm)
                            asked = True
                            Return Nothing
                        End Function)
        Click(picker.cmd_load_enterprise)
        Assert.True(asked)
        Assert.Same(picker, Top(Of NormeTro.Enterprise)())
    End Sub

    <Fact>
    Public Sub LineAndStartTime_ShowTheTripWithStopsZoneAndProgress_ClickedStopsMoveAndShowTheirMenu()
        Dim rbl As NormeTro.RBL = StartTrip("10", "00")
        Assert.True(f1.mv.Panel2.Controls.Contains(rbl))
        Assert.Equal("5", rbl.lbl_linie.Text)
        Assert.Equal("Stadt-Post", rbl.lbl_destination.Text)
        ' Stop_control4 is the centre row and shows the current stop. Stop_control1 is three rows
        ' above it and shows the stop three ahead.
        Assert.Equal("STADT Markt", rbl.Stop_control4.lbl_stop.Text)
        Assert.Equal("10:00", rbl.Stop_control4.lbl_time.Text)
        Assert.Equal("STADT Kirche", rbl.Stop_control1.lbl_stop.Text)
        ' Stop_control5 shows the stop before the current one. At the first stop there is none, so
        ' its station is Nothing.
        Assert.Null(rbl.Stop_control5.station)
        Assert.Equal("1", rbl.lbl_paymentzone.Text)
        ' The maximum of 5 is six stops minus one, so the value equals the index of the current
        ' stop.
        Assert.Equal(5, rbl.MetroProgressbar1.Maximum)
        ' The driver taps the stop three ahead; a tap on a blank row changes nothing.
        MouseUp(rbl.Stop_control1.lbl_stop, MouseButtons.Left)
        ' Stop_control8 has no station here, so this tap must leave actstop at 3.
        MouseUp(rbl.Stop_control8, MouseButtons.Left)
        Assert.Equal(3, rbl.actstop)
        Assert.Equal("STADT Kirche", rbl.Stop_control4.lbl_stop.Text)
        ' 10:06 is the 10:00 start plus the spacing of 6 given to Kirche, and Kirche is in zone 2.
        Assert.Equal("10:06", rbl.Stop_control4.lbl_time.Text)
        Assert.Equal("2", rbl.lbl_paymentzone.Text)
        Assert.Equal(3, rbl.MetroProgressbar1.Value)
        ' A right click opens the row's menu (platform and zone) without moving the trip, so
        ' actstop stays at 3.
        MouseUp(rbl.Stop_control4, MouseButtons.Right)
        Assert.True(rbl.Stop_control4.menu)
        Assert.True(rbl.Stop_control4.lbl_menu.Visible)
        Assert.Equal("Steig B    Tarifzone 2", rbl.Stop_control4.lbl_menu.Text)
        Assert.Equal(3, rbl.actstop)
        ' Past the last stop (as the link Server's "/next" moves) the centre row sums up the trip.
        MouseUp(rbl.Stop_control2, MouseButtons.Left)
        rbl.actstop += 1
        Assert.Equal("5->Stadt - Post", rbl.Stop_control4.lbl_stop.Text)
        Assert.Equal("5/01", rbl.Stop_control4.lbl_time.Text)
        Assert.Equal("0", rbl.lbl_paymentzone.Text)
    End Sub

    <Fact>
    Public Sub Duty_StartsAtTheNextTrip_AndShowsTheFollowOnTripAtItsEnd()
        Dim ldl As NormeTro.Load_Duty_Line = Start()
        f1.set_Clock(11, 0)
        ldl.cmb_dutyship.Text = "D1"
        ' Once a duty is chosen, the line and route controls are hidden.
        Assert.False(ldl.tlp_line.Visible)
        Click(ldl.cmd_load)
        Dim cdl As NormeTro.continue_duty_line = Top(Of NormeTro.continue_duty_line)()
        ' At 11:00 the 10:30 trip has left: the 11:30 one comes first.
        Assert.Equal("Route 02", cdl.Dutydisplay1.lbl_circ.Text)
        Assert.Equal("11:30", cdl.Dutydisplay1.lbl_depart.Text)
        ' Only the 11:30 trip lies ahead, so the second display row stays blank.
        Assert.Equal("", cdl.Dutydisplay2.lbl_line.Text)
        ' Confirmed without a tap, the first trip shown is taken.
        Click(cdl.PictureBox3)
        Assert.Equal("D1", f1.mv.gui_rbl.lbl_duty.Text)
        Assert.Equal("11:30", f1.mv.gui_rbl.Stop_control4.lbl_time.Text)
        f1.set_Clock(10, 0)
        ' Winding the clock back to 10:00 before reloading makes both D1 trips lie ahead.
        f1.show_linekurs()
        ldl = Top(Of NormeTro.Load_Duty_Line)()
        ldl.cmb_dutyship.Text = "D1"
        Click(ldl.cmd_load)
        Dim cdl2 As NormeTro.continue_duty_line = Top(Of NormeTro.continue_duty_line)()
        Assert.Equal("10:30", cdl2.Dutydisplay1.lbl_depart.Text)
        Assert.Equal("11:30", cdl2.Dutydisplay2.lbl_depart.Text)
        ' The driver taps the later trip, then the first one again.
        Click(cdl2.Dutydisplay2.lbl_line)
        Click(cdl2.Dutydisplay1.lbl_line)
        Click(cdl2.PictureBox3)
        Dim rbl As NormeTro.RBL = f1.mv.gui_rbl
        Assert.Equal("D1", rbl.lbl_duty.Text)
        Assert.Equal("10:30", rbl.Stop_control4.lbl_time.Text)
        ' The first tap jumps from stop 0 to stop 3. Three rows ahead of stop 3 would be index 6,
        ' past the last stop, so that row shows the follow-on trip 5/02 and its 11:30 departure.
        MouseUp(rbl.Stop_control1, MouseButtons.Left)
        Assert.StartsWith("FOLGEKURS 5/02", rbl.Stop_control1.lbl_stop.Text)
        Assert.Equal("11:30", rbl.Stop_control1.lbl_time.Text)
        ' Tapping the next trip opens the duty's trip list.
        Assert.Empty(f1.pan_main.Controls.OfType(Of NormeTro.continue_duty_line))
        ' A second tap on the follow-on row opens the duty's trip list instead of moving the trip.
        ' PictureBox1 closes the list again.
        MouseUp(rbl.Stop_control1, MouseButtons.Left)
        Dim cdl3 As NormeTro.continue_duty_line = Top(Of NormeTro.continue_duty_line)()
        Assert.Equal("Schicht", cdl3.lbl_type.Text)
        Assert.Equal("10:30", cdl3.Dutydisplay1.lbl_depart.Text)
        Click(cdl3.PictureBox1)
        Assert.Empty(f1.pan_main.Controls.OfType(Of NormeTro.continue_duty_line))
    End Sub

    <Fact>
    Public Sub DutyWithoutTrips_ThePauseRouteLeavesDutyMode()
        Dim ldl As NormeTro.Load_Duty_Line = Start()
        ldl.cmb_dutyship.Text = "D0"
        Click(ldl.cmd_load)
        Dim cdl As NormeTro.continue_duty_line = Top(Of NormeTro.continue_duty_line)()
        ' D0 has no trips, so nothing is preselected, yet the screen can still be confirmed.
        Assert.Equal("", cdl.Dutydisplay1.lbl_line.Text)
        Click(cdl.PictureBox3)
        ' Panel1 opens the menu and PictureBox5 picks the pause route, which also hides the duty
        ' label.
        Click(f1.mv.Panel1)
        Click(f1.mv.PictureBox5)
        Assert.Equal("98", f1.mv.gui_rbl.linecirc.circulation)
        Assert.False(f1.mv.gui_rbl.lbl_duty.Visible)
    End Sub

    <Fact>
    Public Sub ClickingTheDelaySetsTheClock_TheDelayChangesColour()
        Dim rbl As NormeTro.RBL = StartTrip("10", "00")
        Dim s As NormeTro.My.MySettings = NormeTro.My.MySettings.Default
        ' Each tuple holds the clock time entered, the expected delay text and the expected colour
        ' for a 10:00 departure. Late shows as negative and early as positive.
        For Each c In {("10:03", "-3:00", s.cl_late), ("9:56", "+3:55", s.cl_earl), ("10:00", "0:00", s.cl_good)}
            Dim entered As String = c.Item1
            CloseNextDialog(Function(frm)
                                All(frm).OfType(Of TextBox).First.Text = entered
                                ' Fills in the dialog's first TextBox and returns its OK button,
                                ' so the button is clicked instead of the dialog being closed.
                                Return All(frm).OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK)
                            End Function)
            Click(rbl.lbl_verspätung)
            ' The new delay only shows after the message loop has run for a while.
            Pump(300)
            Assert.Equal(c.Item2, rbl.lbl_verspätung.Text)
            ' Colours are compared by their ARGB value, because Color equality also compares named
            ' and unnamed colours.
            Assert.Equal(c.Item3.ToArgb, rbl.lbl_verspätung.BackColor.ToArgb)
            ' The clock shows two-digit hours, so "9:56" is expected as "09:56".
            Assert.Equal(entered.PadLeft(5, "0"c), rbl.Time1.lbl_time.Text)
        Next
    End Sub

    <Fact>
    Public Sub MorningStartPickedAtNight_RunsTomorrow()
        Dim ldl As NormeTro.Load_Duty_Line = Start()
        f1.set_Clock(21, 30)
        ldl.cmb_line.Text = "5"
        ldl.cmb_circ.Text = "01"
        Click(ldl.cmd_load)
        Dim cdl As NormeTro.continue_duty_line = Top(Of NormeTro.continue_duty_line)()
        ' Past the last hour the neighbour label is blank: tapping it or turning the wheel keeps 23.
        cdl.select_hour.Text = "23"
        ' In the 24-entry hour list, index 23 is the last entry, so the plus-one label has no text
        ' there. Neither a tap on it nor one wheel notch (delta -120) may move the selection.
        Click(cdl.select_hour.lbl_opt_plus_1)
        MouseWheel(cdl.select_hour, -120)
        Assert.Equal("23", cdl.select_hour.Text)
        Assert.Equal(23, cdl.select_hour.SelectedIndex)
        cdl.select_hour.Text = "05"
        cdl.select_minite.Text = "10"
        Click(cdl.PictureBox3)
        ' At 21:30, a 05:10 start lies in the past today, so the first stop departs on the
        ' following day.
        Assert.Equal(f1.time.Date.AddDays(1), f1.mv.gui_rbl.Stop_control4.station.departure.Date)
    End Sub

    <Fact>
    Public Sub Cup_SetsThePauseRoute_MenuPanelFullScreenAndBackToThePicker()
        Dim rbl As NormeTro.RBL = StartTrip("10", "00")
        Click(f1.mv.Panel1)
        ' TableLayoutPanel2 is the menu that Panel1 opens. Picking a route with PictureBox5 hides
        ' it again.
        Assert.True(f1.mv.TableLayoutPanel2.Visible)
        Click(f1.mv.PictureBox5)
        Assert.Equal("999", rbl.linecirc.line)
        Assert.Equal("98", rbl.linecirc.circulation)
        Assert.False(f1.mv.TableLayoutPanel2.Visible)
        Pump(300)
        ' The delay label needs a pump of the message loop before it shows the pause route's
        ' "Service" text.
        Assert.Equal("Service", rbl.lbl_verspätung.Text)
        ' cmd_tf switches between a sizable window and a borderless one, one step per click.
        Click(f1.mv.cmd_tf)
        Assert.Equal(FormBorderStyle.Sizable, f1.FormBorderStyle)
        Click(f1.mv.cmd_tf)
        Assert.Equal(FormBorderStyle.None, f1.FormBorderStyle)
        ' PictureBox9 returns to the line picker and lbl_unternehmen returns to the company
        ' picker. The Top calls fail if another screen is shown.
        Click(f1.mv.PictureBox9)
        Top(Of NormeTro.Load_Duty_Line)()
        Click(f1.mv.lbl_unternehmen)
        Top(Of NormeTro.Enterprise)()
    End Sub

    ''' <summary>
    ''' The next modal dialog (message or input box) is handed to act once it shows; the button act
    ''' returns is clicked, or the dialog is closed.
    ''' </summary>
    Private Sub CloseNextDialog(act As Func(Of Form, Button))
        ' A Windows Forms timer ticks on the UI thread, and the modal dialog's own message loop
        ' keeps it running while Click is blocked. The timer stops before act runs, so it acts
        ' only once.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' OpenForms is copied to a list first, because closing a form
                               ' changes the collection during the loop.
                               For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If frm.Modal Then
                                       t.Stop()
                                       Dim b As Button = Nothing
                                       Try
                                           b = act(frm)
                                       Finally
                                           ' This runs in Finally, so the dialog is clicked or
                                           ' closed even if act throws. Otherwise the modal loop
                                           ' would keep the test hanging.
                                           If b Is Nothing Then frm.Close() Else b.PerformClick()
                                       End Try
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub
End Class
