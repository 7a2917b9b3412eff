' Lets the user choose either a line with a circulation or a duty, then opens a continue_duty_line
' view for that choice in Form1's main panel and disposes itself. Text in either the line or the
' duty box hides the other's panel, so only one path is offered at a time. The chosen circulation
' is held in lin and looked up again whenever the line or circulation text changes.
Imports SydeDor.ELROREX_Drucker

Public Class Load_Duty_Line
    Private f1 As Form1
    Private lin As Circulation
    Private aktualisierung As Boolean = False
    Public Sub New(ByVal par As Form1)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        f1 = par
        cmb_line.Items.Clear()
        For Each s As String In f1.enterprise.getLines()
            cmb_line.Items.Add(s)
        Next
        cmb_dutyship.Items.Clear()
        For Each s As String In f1.enterprise.getDutys()
            cmb_dutyship.Items.Add(s)
        Next
    End Sub

    Private Sub cmb_dutyship_TextChanged() Handles cmb_dutyship.TextChange
        ' Clearing the duty text shows the line panel again.
        If cmb_dutyship.Text = "" Then
            tlp_line.Visible = True
        Else
            tlp_line.Visible = False
        End If
    End Sub

    Private Sub cmb_line_TextChanged() Handles cmb_line.TextChange
        If cmb_line.Text = "" Then
            tlp_duty.Visible = True
        Else
            tlp_duty.Visible = False
        End If
        ' This lookup uses whatever circulation text is shown before the list below is rebuilt.
        lin = f1.enterprise.getCircByLineAndCirc(cmb_line.Text, cmb_circ.Text)
        ' The circulation list is only rebuilt for an exact line match, so partial typing keeps
        ' the previous list.
        If cmb_line.Items.Contains(cmb_line.Text) Then
            cmb_circ.Items.Clear()
            For Each Str As String In f1.enterprise.getCircs(cmb_line.Text)
                cmb_circ.Items.Add(Str)
            Next
            cmb_circ.refresh_view()
        End If
    End Sub

    Private Sub cmd_load_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_load.Click
        ' An empty duty box selects the line path, which uses the last looked-up lin.
        If cmb_dutyship.Text = "" Then
            Dim cdl As New continue_duty_line(lin, f1)
            cdl.Dock = DockStyle.Fill
            f1.pan_main.Controls.Add(cdl)
            cdl.BringToFront()


            ' The new view is added before this control disposes itself.
            Dispose()
        Else
            Dim cdl As New continue_duty_line(f1.enterprise.getDutyById(cmb_dutyship.SelectedItem), f1)
            cdl.Dock = DockStyle.Fill
            f1.pan_main.Controls.Add(cdl)
            cdl.BringToFront()


            Dispose()
        End If
    End Sub

    Private Sub cmb_circ_TextChanged() Handles cmb_circ.TextChange
        ' Only an exact listed circulation updates lin.
        If cmb_circ.Items.Contains(cmb_circ.Text) Then

            lin = f1.enterprise.getCircByLineAndCirc(cmb_line.Text, cmb_circ.Text)
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click
        ' Closes the dialog without loading anything.
        Me.Dispose()
    End Sub
End Class
