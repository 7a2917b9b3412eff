''' <summary>
''' A control that lists every *.ent file under each folder of the data path as "name(folder)".
''' Picking an entry loads that enterprise into the owning Form1 and opens the duty/line view.
''' </summary>
Public Class Enterprise
    Dim f1 As Form1

    Public Sub New(par As Form1)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        f1 = par
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        cmb_start.Items.Clear()
        For Each line As String In My.Computer.FileSystem.GetDirectories(SydeDor.ELROREX_Drucker.Funktionen.datapath)
            For Each item As String In My.Computer.FileSystem.GetFiles(line, FileIO.SearchOption.SearchAllSubDirectories, "*.ent")
                ' The name keeps any subfolder path below the folder. If datapath ends with a
                ' separator, D\X\Sub\A.ent shows as "Sub\A(X)".
                cmb_start.Items.Add(item.Replace(".fphent", "").Replace(line + IO.Path.DirectorySeparatorChar, "").Replace(".ent", "") + "(" + line.Replace(SydeDor.ELROREX_Drucker.Funktionen.datapath, "") + ")")

            Next
        Next
    End Sub

    Private Sub cmd_load_enterprise_Click(sender As Object, e As EventArgs) Handles cmd_load_enterprise.Click
        If Not cmb_start.Items.Contains(cmb_start.Text) Then
            MsgBox("Bitte wählen sie ein richtiges Verkehrsunternehmen aus.")
            Return
        End If
        ' Rebuilds the file path from the entry: the text after "(" without ")" is the folder, the
        ' text before it the name.
        f1.enterprise = New SydeDor.ELROREX_Drucker.Enterprise(SydeDor.ELROREX_Drucker.Funktionen.datapath + cmb_start.Text.Split("(")(1).Replace(")", "") + "\" + cmb_start.Text.Split("(")(0) + ".ent", True)
        My.Settings.autoenterprise = cmb_start.Text
        f1.show_linekurs()
        Me.Dispose()

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.Parent.Controls.Remove(Me)
        Me.Dispose()
    End Sub
End Class
