' Lets the user continue either a line circulation or a duty, depending on which constructor
' builds it; isDutyMode records which and steers the click and time handlers. In line mode, hour
' and minute selectors set a start time and one display shows the circulation from then. In duty
' mode, up to four consecutive trips are shown, starting with the first one not yet departed.
' Clicking a display makes it the only selected one, and PictureBox3 passes the circulation, or
' the duty and selected trip, to f1.mv.gui_rbl before calling show_fahrt and closing.
Imports SydeDor.ELROREX_Drucker
Public Class continue_duty_line

    Dim f1 As Form1
    Dim line As Circulation
    Dim duty As DutyShip
    ''' <summary>
    ''' Only one of line and duty is assigned, and this flag says which one the handlers may use.
    ''' </summary>
    Dim isDutyMode As Boolean = False

    Public Sub New(ByVal line As Circulation, ByVal f1 As Form1)
        MyBase.New()
        InitializeComponent()
        Me.f1 = f1
        Me.line = line
        lbl_day.Text = Funktionen.getDayOfWeekString(f1.time.DayOfWeek).Substring(0, 2) & ", " & führendenull(f1.time.Day) & "." & führendenull(f1.time.Month) & "." & f1.time.Year
        lbl_type.Text = "Linie"
        lbl_line.Text = line.line
        lbl_circ.Text = line.circulation
        fill_hour_minite()
        ' The default is one minute ahead of f1.time, e.g. 10:59 gives hour 11 and minute 00.
        select_hour.SelectedItem = führendenull(f1.time.AddMinutes(1).Hour)
        select_minite.SelectedItem = führendenull(f1.time.AddMinutes(1).Minute)
        Dutydisplay1.refreshWithCirc(line, New Date(f1.time.Year, f1.time.Month, f1.time.Day, select_hour.SelectedItem, select_minite.SelectedItem, 0))
        Dutydisplay2.clear()
        Dutydisplay3.clear()
        Dutydisplay4.clear()
        Dutydisplay1.isSelected = True
        isDutyMode = False
    End Sub

    Public Sub New(ByVal duty As DutyShip, ByVal f1 As Form1)
        MyBase.New()
        InitializeComponent()
        Me.f1 = f1
        Me.duty = duty
        lbl_day.Text = Funktionen.getDayOfWeekString(f1.time.DayOfWeek).Substring(0, 2) & ", " & führendenull(f1.time.Day) & "." & führendenull(f1.time.Month) & "." & f1.time.Year
        lbl_type.Text = "Schicht"
        lbl_line.Text = duty.id
        lbl_circ_title.Text = ""
        lbl_circ.Text = ""
        lbl_departure.Text = ""
        select_hour.Visible = False
        select_minite.Visible = False
        Label9.Visible = False
        Dim index As Integer = -1
        For Each _duty In duty.dutys
            ' Each trip keeps its hour and minute but is redated to the current day so it can be
            ' compared with f1.time.
            _duty.depart = New Date(f1.time.Year, f1.time.Month, f1.time.Day, _duty.depart.Hour, _duty.depart.Minute, 0)
            ' Finds the first trip that departs now or later today, reading the clock once.
            If _duty.depart >= f1.time Then
                ' The position is looked up through the trip's ds member and then used as an index
                ' into duty.dutys.
                index = _duty.ds.dutys.IndexOf(_duty)
                Exit For
            End If
        Next
        ' When every trip has already left today, e.g. trips at 06:00 and 14:00 with the time at
        ' 20:00, the list restarts at the first trip and all trips are dated tomorrow.
        If index = -1 Then
            index = 0
            For Each _duty In duty.dutys
                _duty.depart = New Date(f1.time.Year, f1.time.Month, f1.time.Day, _duty.depart.Hour, _duty.depart.Minute, 0).AddDays(1)
            Next
        End If
        ' Indexes past the end of duty.dutys throw and leave that display cleared: with five trips
        ' and index 3, displays 1 and 2 show trips 3 and 4, and displays 3 and 4 stay empty.
        Try
            Dutydisplay1.refreshWithDuty(duty.dutys(index))
            ' As in the line view, the first trip shown starts selected.
            Dutydisplay1.isSelected = True
        Catch
            Dutydisplay1.clear()
        End Try
        Try
            Dutydisplay2.refreshWithDuty(duty.dutys(index + 1))
        Catch
            Dutydisplay2.clear()
        End Try

        Try
            Dutydisplay3.refreshWithDuty(duty.dutys(index + 2))
        Catch
            Dutydisplay3.clear()
        End Try

        Try
            Dutydisplay4.refreshWithDuty(duty.dutys(index + 3))
        Catch
            Dutydisplay4.clear()
        End Try
        isDutyMode = True
    End Sub


    Public Sub fill_hour_minite()
        For i = 0 To 23 Step 1
            select_hour.Items.Add(führendenull(i))
        Next
        For i = 0 To 59 Step 1
            select_minite.Items.Add(führendenull(i))
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all four displays, so exactly one stays selected after any click.
    ''' </summary>
    Private Sub Dutydisplay_clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dutydisplay4.clicked, Dutydisplay3.clicked, Dutydisplay2.clicked, Dutydisplay1.clicked
        Dim clickedDutydisplay As Dutydisplay = sender
        Dutydisplay1.isSelected = False
        Dutydisplay2.isSelected = False
        Dutydisplay3.isSelected = False
        Dutydisplay4.isSelected = False
        clickedDutydisplay.isSelected = True
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        If Not isDutyMode Then
            f1.mv.gui_rbl.linecirc = Me.line
        Else
            f1.mv.gui_rbl.dutyship = Me.duty
            ' If no display is selected, actduty keeps whatever value it had before.
            If Dutydisplay1.isSelected Then
                f1.mv.gui_rbl.actduty = Dutydisplay1.duty
            ElseIf Dutydisplay2.isSelected Then
                f1.mv.gui_rbl.actduty = Dutydisplay2.duty
            ElseIf Dutydisplay3.isSelected Then
                f1.mv.gui_rbl.actduty = Dutydisplay3.duty
            ElseIf Dutydisplay4.isSelected Then
                f1.mv.gui_rbl.actduty = Dutydisplay4.duty

            End If
        End If
        f1.mv.show_fahrt()
        Me.Dispose()
    End Sub

    Private Sub select_time_TextChanged() Handles select_hour.TextChange, select_minite.TextChange
        If Not isDutyMode Then
            ' A morning hour picked late in the evening means the next day: at 22:30, choosing
            ' 05:10 starts the circulation tomorrow at 05:10.
            If select_hour.SelectedItem < 12 And f1.time.Hour > 18 Then
                line.refreshWithNewStartTime(New Date(f1.time.Year, f1.time.Month, f1.time.Day, select_hour.SelectedItem, select_minite.SelectedItem, 0).AddDays(1))
            Else
                line.refreshWithNewStartTime(New Date(f1.time.Year, f1.time.Month, f1.time.Day, select_hour.SelectedItem, select_minite.SelectedItem, 0))
            End If
            ' The display is always given today's date at the chosen time, even when the
            ' circulation was moved to tomorrow.
            Dutydisplay1.refreshWithCirc(line, New Date(f1.time.Year, f1.time.Month, f1.time.Day, select_hour.SelectedItem, select_minite.SelectedItem, 0))
        End If

    End Sub

    ''' <summary>
    ''' Closes without handing anything to f1.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Dispose()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Returns to f1's line and run selection before this control is disposed.
        f1.show_linekurs()
        Me.Dispose()
    End Sub


    Private Sub continue_duty_line_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
