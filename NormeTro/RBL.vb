''' <summary>
''' Displays a position along a trip's ordered list of stops as eight stacked rows: row 4 is the
''' current stop, rows 3 to 1 are the next three, and rows 5 to 8 are the previous four, with a
''' progress bar tracking the index. Setting linecirc or dutyline loads a trip and resets actstop to
''' 0, and every write to actstop redraws the rows through load_hsts. When a duty plan is set,
''' actduty rebases its trip's start time and loads it through dutyline, and the row just past the
''' trip's end shows the next duty instead. Row clicks move the position and, when the main form has
''' a server object, copy the trip and position to it.
''' </summary>
Public Class RBL
    ''' <summary>
    ''' Shared by linecirc and dutyline; load_hsts reads stops from it by index.
    ''' </summary>
    Private v_linecirc As SydeDor.ELROREX_Drucker.Circulation

    Public Property linecirc As SydeDor.ELROREX_Drucker.Circulation
        Get
            Return v_linecirc
        End Get
        Set(ByVal value As SydeDor.ELROREX_Drucker.Circulation)
            Me.v_linecirc = value
            Me.lbl_linie.Text = value.line
            ' Always joins the two-line parts with a dash, even when both are empty, unlike
            ' dutyline, which falls back to the one-line destination.
            Me.lbl_destination.Text = value.destination.destination_twoline_top & "-" & value.destination.destination_twoline_bottom
            Me.lbl_circ.Text = value.circulation
            Me.MetroProgressbar1.Value = 0
            ' Guards an empty stop list so Maximum is not set to -1.
            If value.way.Count <> 0 Then
                Me.MetroProgressbar1.Maximum = value.way.Count - 1
            End If


            ' Clearing dutyship also clears actduty and hides the duty labels, which leaves duty
            ' mode before the rows are drawn.
            Me.dutyship = Nothing
            Me.actstop = 0

            ' Keeps the server's current trip in step with the one on screen; skipped when there
            ' is no server.
            If Not mv.f1.server Is Nothing Then mv.f1.server.actlinecirc = v_linecirc
        End Set
    End Property

    ''' <summary>
    ''' Loads a trip without clearing dutyship, so duty mode and the next-duty row survive; actduty
    ''' uses this path.
    ''' </summary>
    Public Property dutyline As SydeDor.ELROREX_Drucker.Circulation
        Get
            Return v_linecirc
        End Get
        Set(ByVal value As SydeDor.ELROREX_Drucker.Circulation)
            v_linecirc = value
            Me.lbl_linie.Text = value.line
            ' The one-line destination is used only when both two-line parts are empty.
            If value.destination.destination_twoline_top = "" And value.destination.destination_twoline_bottom = "" Then
                Me.lbl_destination.Text = value.destination.destination_oneline
            Else
                Me.lbl_destination.Text = value.destination.destination_twoline_top & "-" & value.destination.destination_twoline_bottom
            End If

            Me.lbl_circ.Text = value.circulation
            Me.MetroProgressbar1.Value = 0
            Me.MetroProgressbar1.Maximum = value.way.Count - 1
            Me.actstop = 0
            If Not mv.f1.server Is Nothing Then mv.f1.server.actlinecirc = v_linecirc
        End Set
    End Property
    Private v_actstop As Integer

    ''' <summary>
    ''' Index of the current stop in the trip's list; each assignment redraws every row, so setting
    ''' it is how the view is refreshed.
    ''' </summary>
    Public Property actstop As Integer
        Get
            Return v_actstop
        End Get
        Set(ByVal value As Integer)
            v_actstop = value
            load_hsts()
        End Set
    End Property
    Private v_duty As SydeDor.ELROREX_Drucker.DutyShip

    ''' <summary>
    ''' Setting Nothing leaves duty mode; load_hsts checks this property to decide whether a row
    ''' past the trip's end shows the next duty.
    ''' </summary>
    Public Property dutyship As SydeDor.ELROREX_Drucker.DutyShip
        Get
            Return v_duty
        End Get
        Set(ByVal value As SydeDor.ELROREX_Drucker.DutyShip)
            Me.v_duty = value
            If value Is Nothing Then
                Me.v_actduty = Nothing
                Me.lbl_duty_title.Visible = False
                Me.lbl_duty.Visible = False
            Else
                lbl_duty.Text = value.id
                Me.lbl_duty_title.Visible = True
                Me.lbl_duty.Visible = True
            End If

        End Set
    End Property
    Private v_actduty As SydeDor.ELROREX_Drucker.Duty

    ''' <summary>
    ''' Order matters: v_actduty is stored before dutyline runs, because dutyline sets actstop and
    ''' load_hsts then reads v_actduty.circ.
    ''' </summary>
    Public Property actduty As SydeDor.ELROREX_Drucker.Duty
        Get
            Return v_actduty
        End Get
        Set(ByVal value As SydeDor.ELROREX_Drucker.Duty)
            Me.v_actduty = value
            Dim new_line_circ As SydeDor.ELROREX_Drucker.Circulation = value.circ

            ' A morning departure seen after 18:00 is taken as tomorrow's: departing 06:30 at
            ' 22:15 on day D starts at D+1 06:30, while 14:00 at 22:00 stays on day D.
            If value.depart.Hour < 12 And mv.f1.time.Hour > 18 Then
                new_line_circ.refreshWithNewStartTime(New Date(mv.f1.time.Year, mv.f1.time.Month, mv.f1.time.Day, value.depart.Hour, value.depart.Minute, value.depart.Second).AddDays(1))
            Else
                new_line_circ.refreshWithNewStartTime(New Date(mv.f1.time.Year, mv.f1.time.Month, mv.f1.time.Day, value.depart.Hour, value.depart.Minute, value.depart.Second))
            End If
            Me.dutyline = new_line_circ
        End Set
    End Property

    ''' <summary>
    ''' Fills each row from the stop at actstop plus an offset, from +3 down to -4; an index outside
    ''' the list throws and the catch blanks that row, which is how both ends of the trip are drawn.
    ''' </summary>
    Public Sub load_hsts()
        If Me.dutyship Is Nothing Then
            Try
                Me.Stop_control1.set_data(v_linecirc.way(v_actstop + 3))
            Catch
                Me.Stop_control1.set_data()
            End Try
            Try
                Me.Stop_control2.set_data(v_linecirc.way(v_actstop + 2))
            Catch
                Me.Stop_control2.set_data()
            End Try
            Try
                Me.Stop_control3.set_data(v_linecirc.way(v_actstop + 1))
            Catch
                Me.Stop_control3.set_data()
            End Try
        Else


            ' In duty mode the row whose index equals the stop count, one past the last stop,
            ' shows the following duty from dutys. Example: with 10 stops and actstop 8, row 3
            ' shows stop 9, row 2 the next duty, and row 1 is blank. If actduty is the last duty,
            ' that lookup fails and the row blanks.
            If v_actduty.circ.way.Count = v_actstop + 3 Then
                Try
                    Me.Stop_control1.set_data(v_duty.dutys(v_duty.dutys.IndexOf(v_actduty) + 1))
                Catch
                    Me.Stop_control1.set_data()
                End Try

            Else
                Try
                    Me.Stop_control1.set_data(v_linecirc.way(v_actstop + 3))
                Catch
                    Me.Stop_control1.set_data()
                End Try

            End If
            If v_actduty.circ.way.Count = v_actstop + 2 Then
                Try
                    Me.Stop_control2.set_data(v_duty.dutys(v_duty.dutys.IndexOf(v_actduty) + 1))
                Catch
                    Me.Stop_control2.set_data()
                End Try
            Else
                Try
                    Me.Stop_control2.set_data(v_linecirc.way(v_actstop + 2))
                Catch
                    Me.Stop_control2.set_data()
                End Try
            End If
            If v_actduty.circ.way.Count = v_actstop + 1 Then
                Try
                    Me.Stop_control3.set_data(v_duty.dutys(v_duty.dutys.IndexOf(v_actduty) + 1))
                Catch
                    Me.Stop_control3.set_data()
                End Try
            Else
                Try
                    Me.Stop_control3.set_data(v_linecirc.way(v_actstop + 1))
                Catch
                    Me.Stop_control3.set_data()
                End Try
            End If
        End If

        ' Past the last stop, the centre row shows a summary of line, destination and run instead
        ' of a stop.
        Try
            Me.Stop_control4.set_data(v_linecirc.way(v_actstop))
        Catch
            Me.Stop_control4.set_data(linecirc.visibleline & "->" & linecirc.destination.destination_twoline_top & " - " & linecirc.destination.destination_twoline_bottom, linecirc.line & "/" & linecirc.circulation)
        End Try
        Try
            Me.Stop_control5.set_data(v_linecirc.way(v_actstop - 1))
        Catch
            Me.Stop_control5.set_data()
        End Try
        Try
            Me.Stop_control6.set_data(v_linecirc.way(v_actstop - 2))
        Catch
            Me.Stop_control6.set_data()
        End Try
        Try
            Me.Stop_control7.set_data(v_linecirc.way(v_actstop - 3))
        Catch
            Me.Stop_control7.set_data()
        End Try
        Try
            Me.Stop_control8.set_data(v_linecirc.way(v_actstop - 4))
        Catch
            Me.Stop_control8.set_data()
        End Try
        Try
            ' Shown as "0" when the current index has no stop.
            Me.lbl_paymentzone.Text = v_linecirc.way(v_actstop).station.paymentarea
        Catch
            Me.lbl_paymentzone.Text = "0"
        End Try

        ' Maximum is the stop count minus one, so each valid index maps directly onto the bar.
        Me.MetroProgressbar1.Value = v_actstop
      
    End Sub
    ''' <summary>
    ''' par supplies mv, through which the server, the clock and the main panel are reached.
    ''' </summary>
    Public Sub New(ByVal par As MainView)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        mv = par
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
    Dim mv As MainView
    ''' <summary>
    ''' Lower rows show stops already passed; clicking one jumps back by looking up the row's stop
    ''' in its own trip's list. A blank row makes the lookup fail, and the click then changes
    ''' nothing.
    ''' </summary>
    Private Sub lower_rows_OnClicked(ByRef Stopp As Stop_control) Handles Stop_control8.OnClicked, Stop_control7.OnClicked, Stop_control6.OnClicked, Stop_control5.OnClicked
        Try
            actstop = Stopp.station.circulation.way.IndexOf(Stopp.station)
            If Not Me.mv.f1.server Is Nothing Then Me.mv.f1.server.actposition = actstop
        Catch
        End Try

    End Sub

    Private Sub rows_OnRightClick(ByRef Stopp As Stop_control) Handles Stop_control7.OnRightClick, Stop_control6.OnRightClick, Stop_control5.OnRightClick, Stop_control4.OnRightClick, Stop_control3.OnRightClick, Stop_control2.OnRightClick, Stop_control1.OnRightClick, Stop_control8.OnRightClick
        ' Only toggles the row's menu flag; the position is not changed.
        Stopp.menu = Not Stopp.menu
    End Sub

    ''' <summary>
    ''' The centre row and the rows above it, where load_hsts shows the next trip in duty mode. A
    ''' "FOLGEKURS " row opens the follow-on run view on top of the main panel instead of moving
    ''' the position.
    ''' </summary>
    Private Sub upper_rows_OnClicked(ByRef Stopp As Stop_control) Handles Stop_control4.OnClicked, Stop_control3.OnClicked, Stop_control2.OnClicked, Stop_control1.OnClicked
        If Me.dutyship Is Nothing Then
            Try
                actstop = Stopp.station.circulation.way.IndexOf(Stopp.station)
                If Not Me.mv.f1.server Is Nothing Then Me.mv.f1.server.actposition = actstop
            Catch

            End Try

        Else
            ' The next-duty row is recognised only by its label beginning with "FOLGEKURS ",
            ' trailing space included.
            If Stopp.lbl_stop.Text.StartsWith("FOLGEKURS ") Then
                ' The new view receives the duty plan and the main form; it is laid over the main
                ' panel and brought to the front, while this control stays underneath.
                Dim cdl As New continue_duty_line(Me.dutyship, Me.mv.f1)
                cdl.Dock = DockStyle.Fill
                Me.mv.f1.pan_main.Controls.Add(cdl)
                cdl.BringToFront()
            Else
                Try
                    actstop = Stopp.station.circulation.way.IndexOf(Stopp.station)
                    If Not Me.mv.f1.server Is Nothing Then Me.mv.f1.server.actposition = actstop
                Catch
                End Try

            End If
        End If

    End Sub

     
    Private Sub lbl_verspätung_Click(sender As Object, e As EventArgs) Handles lbl_verspätung.Click
        ' Clicking the delay label hands off to zeit_mod on the main form.
        mv.f1.zeit_mod()
    End Sub
End Class
