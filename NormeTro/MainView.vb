''' <summary>
''' Hosts a navigation bar whose labels swap one of three reusable pages (the RBL, Radio and About
''' controls) into Panel2 and recolor the labels so that only the chosen one is white. A timer
''' refreshes a delay readout on the RBL page. It compares Form1's time with the departure of the
''' station held by that page's stop control, then tints the label between colors from the settings.
''' Other handlers forward requests to the parent Form1, toggle its borderless maximized mode, and
''' fold a drop-down TableLayoutPanel open or shut.
''' </summary>
Public Class MainView
    Public f1 As Form1
    ''' <summary>
    ''' The pages are built once per view and reused. Switching only re-parents them, so whatever a
    ''' page holds, such as the selected line on the RBL page, survives page changes.
    ''' </summary>
    Public gui_rbl As New RBL(Me)
    Public gui_radio As New Radio(Me)
    Public gui_about As New About(Me)
    Public Sub New(ByVal parent As Form1)
        InitializeComponent()
        tim_delay.Start()
        cmd_tf.ForeColor = Color.White
        f1 = parent
    End Sub
    Public Sub show_radio() Handles lbl_radio.Click
        gui_radio.Dock = DockStyle.Fill
        ' Clear detaches the page shown before so Panel2 holds only one page at a time.
        Panel2.Controls.Clear()
        Panel2.Controls.Add(gui_radio)
        gui_radio.BringToFront()
        lbl_radio.ForeColor = Color.White
        lbl_fahrt.ForeColor = Color.DimGray
        lbl_about.ForeColor = Color.DimGray
        lbl_repos.ForeColor = Color.DimGray
        lbl_unternehmen.ForeColor = Color.DimGray
        lbl_verkauf.ForeColor = Color.DimGray
    End Sub
    Public Sub show_ent() Handles lbl_unternehmen.Click
        ' Handled by the parent form rather than by a page in Panel2.
        f1.show_ent()
    End Sub
    Public Sub show_fahrt() Handles lbl_fahrt.Click
        gui_rbl.Dock = DockStyle.Fill
        Panel2.Controls.Clear()
        Panel2.Controls.Add(gui_rbl)
        gui_rbl.BringToFront()
        lbl_radio.ForeColor = Color.DimGray
        lbl_about.ForeColor = Color.DimGray
        lbl_fahrt.ForeColor = Color.White
        lbl_repos.ForeColor = Color.DimGray
        lbl_unternehmen.ForeColor = Color.DimGray
        lbl_verkauf.ForeColor = Color.DimGray
    End Sub
    Private Sub show_about() Handles lbl_about.Click
        gui_about.Dock = DockStyle.Fill
        Panel2.Controls.Clear()
        Panel2.Controls.Add(gui_about)
        gui_about.BringToFront()
        lbl_radio.ForeColor = Color.DimGray
        lbl_fahrt.ForeColor = Color.DimGray
        lbl_repos.ForeColor = Color.DimGray
        lbl_unternehmen.ForeColor = Color.DimGray
        lbl_verkauf.ForeColor = Color.DimGray
        lbl_about.ForeColor = Color.White
    End Sub
    Private Sub tim_delay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_delay.Tick
        ' With no line selected there is no departure to compare against.
        If gui_rbl.linecirc Is Nothing Then
            gui_rbl.lbl_verspätung.Text = "Linie auswählen"
            gui_rbl.lbl_verspätung.BackColor = Color.DarkBlue
        ElseIf gui_rbl.linecirc.servicedrive = True Then
            gui_rbl.lbl_verspätung.Text = "Service"
            gui_rbl.lbl_verspätung.BackColor = Color.DarkBlue
        Else
            Try
                ' Any exception while computing the delay, for example a missing stop or station,
                ' drops to the Catch below and shows Service.
                Dim verspätung_ As TimeSpan = f1.time - gui_rbl.Stop_control4.station.departure
                Dim vorzeichen As String = "+"
                ' Duration is the absolute value, so the sign is "-" when the time is at or past
                ' the departure and "+" when the departure is still ahead.
                If verspätung_ = verspätung_.Duration Then vorzeichen = "-"
                verspätung_ = verspätung_.Duration
                Dim ziffer0, ziffer1 As Integer
                ' Uses the first and second characters of führendenull's result for the seconds.
                ' The second digit is floored to 0 or 5, so 37 gives "35" and 42 gives "40".
                ziffer0 = Val(Functions.führendenull(verspätung_.Seconds).ToCharArray(0, 1)(0))
                If Val(Functions.führendenull(verspätung_.Seconds).ToCharArray(0, 2)(1)) < 5 Then
                    ziffer1 = 0
                Else
                    ziffer1 = 5
                End If

                Dim verspätung_min_sec_ As String = ziffer0 & ziffer1
                ' Counts whole minutes including hours and days, so 1 h 3 min gives 63.
                Dim verspätung_min_int_ As Integer = verspätung_.Minutes + verspätung_.Hours * 60 + verspätung_.Days * 60 * 24

                ' A delay that rounds to 0:00 is shown without a sign.
                If verspätung_min_sec_ = "00" And verspätung_min_int_ = 0 Then vorzeichen = ""

                Dim clbest As System.Drawing.Color = My.Settings.cl_good
                Dim clord As System.Drawing.Color = My.Settings.cl_late
                Dim clumkehr As System.Drawing.Color = My.Settings.cl_earl
                Dim clerg As System.Drawing.Color
                ' This is the fraction of the way from timediff_norm toward timediff_norm +
                ' timediff_full. With norm 60 and full 120, a 120 s offset gives 0.5. It is capped
                ' at 1 below, and offsets under norm never reach the blend.
                Dim clfaktor As Double = ((verspätung_.TotalSeconds - My.Settings.timediff_norm) / My.Settings.timediff_full)

                If (clfaktor > 1) Then clfaktor = 1
                If verspätung_.TotalSeconds < My.Settings.timediff_norm Then
                    clerg = clbest
                ElseIf vorzeichen = "+" Then
                    Dim clr As Integer = clbest.R * (1 - clfaktor) + clumkehr.R * clfaktor
                    Dim clg As Integer = clbest.G * (1 - clfaktor) + clumkehr.G * clfaktor
                    Dim clb As Integer = clbest.B * (1 - clfaktor) + clumkehr.B * clfaktor
                    clerg = System.Drawing.Color.FromArgb(clr, clg, clb)
                ElseIf vorzeichen = "-" Then
                    Dim clr As Integer = clbest.R * (1 - clfaktor) + clord.R * clfaktor
                    Dim clg As Integer = clbest.G * (1 - clfaktor) + clord.G * clfaktor
                    Dim clb As Integer = clbest.B * (1 - clfaktor) + clord.B * clfaktor
                    clerg = System.Drawing.Color.FromArgb(clr, clg, clb)
                End If

                ' For example, 3 min 27 s past the departure reads "-3:25".
                gui_rbl.lbl_verspätung.Text = vorzeichen & verspätung_min_int_ & ":" & verspätung_min_sec_
                gui_rbl.lbl_verspätung.BackColor = clerg
            Catch
                gui_rbl.lbl_verspätung.Text = "Service"
                gui_rbl.lbl_verspätung.BackColor = Color.DarkBlue
            End Try

        End If
    End Sub
    Private Sub cmd_tf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_tf.Click
        ' Borderless means the maximized mode is on. cmd_tf is white in that mode, matching the
        ' constructor's initial white.
        If f1.FormBorderStyle = FormBorderStyle.None Then
            f1.WindowState = FormWindowState.Normal
            f1.FormBorderStyle = FormBorderStyle.Sizable
            cmd_tf.ForeColor = Color.DimGray
        Else
            f1.FormBorderStyle = FormBorderStyle.None
            f1.WindowState = FormWindowState.Maximized
            cmd_tf.ForeColor = Color.White
        End If
    End Sub


    Private Sub TableLayoutPanel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel2.Paint

    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Height is also set to 0 while hidden, so the layout reserves no room for the folded
        ' panel.
        If TableLayoutPanel2.Visible = True Then
            TableLayoutPanel2.Visible = False
            TableLayoutPanel2.Size = New Size(TableLayoutPanel2.Width, 0)
        Else
            TableLayoutPanel2.Visible = True
            TableLayoutPanel2.Size = New Size(TableLayoutPanel2.Width, 100)
        End If
    End Sub

    Private Sub MainView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TableLayoutPanel2.Visible = False
        TableLayoutPanel2.Size = New Size(TableLayoutPanel2.Width, 0)
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Assigns the circ found under the fixed arguments "999" and "98", then folds the
        ' drop-down as the other menu actions do.
        gui_rbl.linecirc = f1.enterprise.getCircByLineAndCirc("999", "98")
        TableLayoutPanel2.Visible = False
        TableLayoutPanel2.Size = New Size(TableLayoutPanel2.Width, 0)
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        f1.show_linekurs()
        TableLayoutPanel2.Visible = False
        TableLayoutPanel2.Size = New Size(TableLayoutPanel2.Width, 0)
    End Sub
End Class
