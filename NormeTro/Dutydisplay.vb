' A row control that shows one duty or circulation as line, route, departure and arrival stop and
' time, and passes clicks on its labels to its container. refreshWithDuty or refreshWithCirc fills
' the labels and marks the row active, while clear empties them and marks it inactive. The active
' flag decides whether clicks are forwarded and which colour isSelected restores on deselection.
' Times are built from hour and minute, each passed through führendenull.
Imports SydeDor.ELROREX_Drucker
Imports System.Data.OleDb
Imports NormeTro.Functions
Imports MetroSuite.MetroHScrollBar
Imports MetroSuite.MetroVScrollBar
Imports MetroSuite.MetroNumericUpDown
Imports MetroSuite.MetroGroupBox
Imports MetroSuite.MetroPanel
Imports MetroSuite.MetroTabPage
Imports MetroSuite.MetroTabControl
Public Class Dutydisplay
    Public duty As Duty
    ''' <summary>
    ''' Set by both refresh methods and reset by clear. It gates the clicked event and picks the
    ''' unselected background.
    ''' </summary>
    Dim isActive As Boolean = False
    Private selected As Boolean = False
    Public Property isSelected() As Boolean
        Get
            Return selected
        End Get
        Set(ByVal value As Boolean)
            selected = value
            ' Selected rows turn yellow. Deselecting an active row gives WhiteSmoke, while an
            ' inactive row goes transparent on both the panel and the control.
            If selected Then
                TableLayoutPanel1.BackColor = Color.Yellow
            Else
                If isActive Then
                    TableLayoutPanel1.BackColor = Color.WhiteSmoke
                Else
                    TableLayoutPanel1.BackColor = Color.Transparent
                    BackColor = Color.Transparent
                End If
            End If
        End Set
    End Property
    Public Sub refreshWithDuty(duty As Duty)
        Me.duty = duty
        lbl_line.Text = "Linie " & duty.circ.line
        lbl_circ.Text = "Route " & duty.circ.circulation
        ' An empty way list has no stops, so only the departure time and the internal destination
        ' are shown.
        If duty.circ.way.Count = 0 Then
            lbl_arrive.Text = ""
            lbl_arrive_stat.Text = ""
            lbl_depart.Text = führendenull(duty.depart.Hour) & ":" & führendenull(duty.depart.Minute)
            lbl_depart_stat.Text = duty.circ.destination.destination_intern
        Else
            ' The last way entry is the arrival stop and the first is the departure stop. Each
            ' station text is the city in upper case followed by the station name.
            lbl_arrive_stat.Text = duty.circ.way(duty.circ.way.Count - 1).station.city.ToUpper & " " & duty.circ.way(duty.circ.way.Count - 1).station.station
            lbl_depart_stat.Text = duty.circ.way(0).station.city.ToUpper & " " & duty.circ.way(0).station.station
            lbl_depart.Text = führendenull(duty.depart.Hour) & ":" & führendenull(duty.depart.Minute)
            ' Arrival is departure plus the last entry's difference in minutes. For example, 08:50
            ' with a difference of 25 gives 09:15, and the hour wraps past midnight.
            lbl_arrive.Text = führendenull(duty.depart.AddMinutes(duty.circ.way(duty.circ.way.Count - 1).difference).Hour) & ":" &
                führendenull(duty.depart.AddMinutes(duty.circ.way(duty.circ.way.Count - 1).difference).Minute)
        End If
        isActive = True
    End Sub
    ''' <summary>
    ''' Unlike refreshWithDuty, this does not store a duty and leaves the departure time blank when
    ''' the way list is empty.
    ''' </summary>
    Public Sub refreshWithCirc(circ As Circulation, depart As Date)
        lbl_line.Text = "Linie " & circ.line
        lbl_circ.Text = "Route " & circ.circulation
        If circ.way.Count = 0 Then
            lbl_arrive.Text = ""
            lbl_arrive_stat.Text = ""
            lbl_depart.Text = ""
            lbl_depart_stat.Text = circ.destination.destination_intern
        Else
            lbl_arrive_stat.Text = circ.way(circ.way.Count - 1).station.city.ToUpper & " " & circ.way(circ.way.Count - 1).station.station
            lbl_depart_stat.Text = circ.way(0).station.city.ToUpper & " " & circ.way(0).station.station
            lbl_depart.Text = führendenull(depart.Hour) & ":" & führendenull(depart.Minute)
            lbl_arrive.Text = führendenull(depart.AddMinutes(circ.way(circ.way.Count - 1).difference).Hour) & ":" &
                führendenull(depart.AddMinutes(circ.way(circ.way.Count - 1).difference).Minute)
        End If
        isActive = True
    End Sub
    Public Sub clear()
        lbl_line.Text = ""
        lbl_arrive_stat.Text = ""
        lbl_depart_stat.Text = ""
        lbl_depart.Text = ""
        lbl_arrive.Text = ""
        lbl_circ.Text = ""
        TableLayoutPanel1.BackColor = Color.Transparent
        BackColor = Color.Transparent
        isActive = False
    End Sub
    Public Event clicked(sender As Object, e As System.EventArgs)
    ''' <summary>
    ''' A click on any of the six labels raises clicked with this control as sender, but only while
    ''' the row is active, so cleared rows ignore clicks.
    ''' </summary>
    Private Sub lbl_linecirc_Click(sender As Object, e As EventArgs) Handles lbl_circ.Click, lbl_line.Click,
        lbl_arrive_stat.Click, lbl_depart_stat.Click, lbl_depart.Click, lbl_arrive.Click
        If isActive Then
            RaiseEvent clicked(Me, New EventArgs)
        End If
    End Sub
End Class
