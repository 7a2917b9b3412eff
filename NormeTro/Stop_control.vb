Imports SydeDor.ELROREX_Drucker

''' <summary>
''' One stop row of the trip view (RBL): the stop and its departure, and below it, while menu is on,
''' the stop's bay and fare zone.
''' </summary>
Public Class Stop_control
    ''' <summary>
    ''' The stop shown; Nothing for a blank row, a follow-on trip or the end-of-route summary.
    ''' </summary>
    Public station As linestation
    Private v_menu As Boolean = False

    Public Event OnClicked(ByRef Stopp As Stop_control)
    Public Event OnRightClick(ByRef Stopp As Stop_control)

    ''' <summary>
    ''' Shows or hides the extra line; the row grows or shrinks by its height.
    ''' </summary>
    Public Property menu As Boolean
        Get
            Return v_menu
        End Get
        Set(ByVal value As Boolean)
            If value <> v_menu Then
                If value Then Me.Height += lbl_menu.Height Else Me.Height -= lbl_menu.Height
            End If
            v_menu = value
            lbl_menu.Visible = value
        End Set
    End Property

    Public Sub set_data(ByVal stat As linestation)
        station = stat
        lbl_stop.Text = stat.station.city.ToUpper & " " & stat.station.station
        lbl_time.Text = führendenull(stat.departure.Hour) & ":" & führendenull(stat.departure.Minute)
        lbl_menu.Text = "Steig " & stat.busstieg & "    Tarifzone " & stat.station.paymentarea
    End Sub

    ''' <summary>
    ''' The next trip of the duty; RBL opens it when the text starts with "FOLGEKURS ".
    ''' </summary>
    Public Sub set_data(ByVal duty As Duty)
        station = Nothing
        lbl_stop.Text = "FOLGEKURS " & duty.circ.line & "/" & duty.circ.circulation & " " & duty.circ.destination.destination_oneline
        lbl_time.Text = führendenull(duty.depart.Hour) & ":" & führendenull(duty.depart.Minute)
        lbl_menu.Text = ""
    End Sub

    ''' <summary>
    ''' A free text row, as the summary past the last stop.
    ''' </summary>
    Public Sub set_data(ByVal text As String, ByVal info As String)
        station = Nothing
        lbl_stop.Text = text
        lbl_time.Text = info
        lbl_menu.Text = ""
    End Sub

    Public Sub set_data()
        station = Nothing
        lbl_stop.Text = ""
        lbl_time.Text = ""
        lbl_menu.Text = ""
    End Sub

    Private Sub Stop_control_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp, lbl_stop.MouseUp, lbl_time.MouseUp, lbl_menu.MouseUp
        If e.Button = MouseButtons.Left Then
            RaiseEvent OnClicked(Me)
        ElseIf e.Button = MouseButtons.Right Then
            RaiseEvent OnRightClick(Me)
        End If
    End Sub
End Class
