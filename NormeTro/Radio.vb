''' <summary>
''' The radio view: the driver types a station name and starts it, or stops the radio. The
''' address comes from the query server through Form1.radio.
''' </summary>
Public Class Radio
    Dim mv As MainView

    Public Sub New(par As MainView)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' MainView makes this view before its own f1 is set, so f1 is only read on a click.
        mv = par
    End Sub

    Private Sub cmd_start_Click(sender As Object, e As EventArgs) Handles cmd_start.Click
        mv.f1.radio = txt_radio.Text
        show_state()
    End Sub

    Private Sub cmd_stop_Click(sender As Object, e As EventArgs) Handles cmd_stop.Click
        mv.f1.radio = ""
        show_state()
    End Sub

    ''' <summary>
    ''' Form1 keeps the last address after a stop, so it is only shown while a station plays.
    ''' </summary>
    Private Sub show_state()
        If mv.f1.radio = "" Then
            lbl_state.Text = "Radio aus"
            lbl_url.Text = ""
        ElseIf mv.f1.radiourl = "" Then
            lbl_state.Text = "Sender nicht gefunden"
            lbl_url.Text = ""
        Else
            lbl_state.Text = "Es läuft: " & mv.f1.radio
            lbl_url.Text = mv.f1.radiourl
        End If
    End Sub
End Class
