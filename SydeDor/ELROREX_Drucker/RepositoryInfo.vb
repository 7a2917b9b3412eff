Namespace ELROREX_Drucker
''' <summary>
''' Reading a repository's description (info.fphrepo): name, comment (";;" for its line breaks),
''' url, save version, change time in ticks, then one company name a line.
''' </summary>
Partial Public Class Repository
    ''' <summary>
    ''' Opens the description in the file path. A local one keeps the file as its local path.
    ''' </summary>
    Public Sub New(ByVal path As String, ByVal local As Boolean)
        Dim data() As String = My.Computer.FileSystem.ReadAllText(path).Split(vbCrLf)
        refresh(data, data(2).Trim)
        If local Then v_localpath = path
    End Sub

    Private Sub refresh(ByVal data() As String, ByVal url As String)
        v_name = data(0).Trim
        v_comment = data(1).Trim.Replace(";;", vbCrLf)
        v_url = url
        v_version = CInt(data(3).Trim)
        v_changetime = New Date(CLng(data(4).Trim))
        v_enterprises = New List(Of String)
        For x As Integer = 5 To data.Length - 1
            If data(x).Trim <> "" Then v_enterprises.Add(data(x).Trim)
        Next
        v_changed = False
        RaiseEvent onChanged()
    End Sub
End Class
End Namespace
