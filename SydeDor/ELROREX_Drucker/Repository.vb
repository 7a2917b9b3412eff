Imports Ionic.Zip
Namespace ELROREX_Drucker
<Serializable()> _
Partial Public Class Repository
    ''' <summary>
    ''' Holds the repository's base address; update and save_remote build the "/info.fphrepo"
    ''' download and header line from it.
    ''' </summary>
    Private v_url As String
    Private v_name As String
    ''' <summary>
    ''' Full path of the local info.fphrepo file. Every enterprise path is built from the folder
    ''' left after the file name is stripped from it, so it must be set before enterprises are
    ''' listed, added, loaded or exported.
    ''' </summary>
    Private v_localpath As String
    Private v_comment As String
    Private v_changetime As Date
    Private v_version As Integer
    Private v_enterprises As New List(Of String)
    Private v_changed As Boolean
    Public Event onChanged()

    ''' <summary>
    ''' Each setter below stores the value, sets v_changed and raises onChanged, even when the new
    ''' value equals the old one.
    ''' </summary>
    Public Property name() As String
        Get
            Return v_name
        End Get
        Set(ByVal value As String)
            v_name = value
            v_changed = True
            RaiseEvent onChanged()
        End Set
    End Property
    Public Property comment() As String
        Get
            Return v_comment
        End Get
        Set(ByVal value As String)
            v_comment = value
            v_changed = True
            RaiseEvent onChanged()
        End Set
    End Property
    Public Property url() As String
        Get
            Return v_url
        End Get
        Set(ByVal value As String)
            v_url = value
            v_changed = True
            RaiseEvent onChanged()
        End Set
    End Property
    Public ReadOnly Property changetime() As Date
        Get
            Return v_changetime
        End Get
    End Property
    Public ReadOnly Property saveversion() As Integer
        Get
            Return v_version
        End Get
    End Property
    ''' <summary>
    ''' Rebuilt from disk on every read. Each *.ent file in the repository folder or its subfolders
    ''' becomes its path relative to that folder without ".ent". Each direct subfolder is added with
    ''' "(Deprecated)". For example, with v_localpath "D:\data\R\info.fphrepo", "D:\data\R\acme.ent"
    ''' gives "acme" and "D:\data\R\old" gives "old(Deprecated)".
    ''' </summary>
    Public ReadOnly Property enterpriseShortNames() As List(Of String)
        Get
            Dim back As New List(Of String)
            For Each ent As String In My.Computer.FileSystem.GetFiles(v_localpath.Replace("info.fphrepo", ""), FileIO.SearchOption.SearchAllSubDirectories, "*.ent")
                back.Add(ent.Replace(v_localpath.Replace("info.fphrepo", ""), "").Replace(".ent", ""))
            Next
            For Each dir As String In My.Computer.FileSystem.GetDirectories(v_localpath.Replace("info.fphrepo", ""))
                back.Add(dir.Replace(v_localpath.Replace("info.fphrepo", ""), "") & "(Deprecated)")
            Next
            Return back
        End Get
    End Property
    Public ReadOnly Property changed() As Boolean
        Get
            Return v_changed
        End Get
    End Property
    ''' <summary>
    ''' Downloads url &amp; "/info.fphrepo" into a fixed temp folder with a 100000 ms timeout,
    ''' overwriting any earlier copy. It then hands the split lines to refresh, so a failed download
    ''' throws out of the constructor.
    ''' </summary>
    Public Sub New(ByVal url As String)
        My.Computer.FileSystem.CreateDirectory(System.IO.Path.GetTempPath & "\ELROREX Drucker")
        My.Computer.Network.DownloadFile(url & "/info.fphrepo", System.IO.Path.GetTempPath & "\ELROREX Drucker\info.fphrepo", "", "", False, 100000, True)
        Dim data() As String = My.Computer.FileSystem.ReadAllText(System.IO.Path.GetTempPath & "\ELROREX Drucker\info.fphrepo").Split(vbCrLf)
        refresh(data, url)
    End Sub

    ''' <summary>
    ''' Starts an empty repository stamped with the current time and internal version. Url and local
    ''' path stay unset until assigned or saved.
    ''' </summary>
    Public Sub New()
        v_changetime = Now
        v_version = getInternalVersion()
        v_comment = ""
    End Sub

    Public Sub add_enterprise(ByVal ent As Enterprise)
        ' Writes the enterprise as <shortname>.ent beside info.fphrepo. That is the form
        ' enterpriseShortNames reports without the "(Deprecated)" suffix.
        ent.save(System.IO.Path.Combine(v_localpath.Replace(System.IO.Path.GetFileName(v_localpath), ""), ent.shortname & ".ent"))
    End Sub

    Public Function load_enterprise(ByVal ent As String) As Enterprise
        ' The name is trimmed before ".ent" is appended, so " acme " loads acme.ent.
        Return New Enterprise(System.IO.Path.Combine(v_localpath.Replace(System.IO.Path.GetFileName(v_localpath), ""), ent.Trim & ".ent"), False)
    End Function

    ''' <summary>
    ''' Returns True only when a newly downloaded info file was applied. An unchanged timestamp and
    ''' any exception both return False.
    ''' </summary>
    Public Function update() As Boolean
        Try
            My.Computer.Network.DownloadFile(v_url & "/info.fphrepo", System.IO.Path.GetTempPath & "\ELROREX Drucker\info.fphrepo", "", "", False, 100000, True)
            Dim data() As String = My.Computer.FileSystem.ReadAllText(System.IO.Path.GetTempPath & "\ELROREX Drucker\info.fphrepo").Split(vbCrLf)
            ' Field 4 is the Now.Ticks value written by the save methods, so equal ticks mean the
            ' remote file has not been re-saved since this copy was taken.
            If CDbl(data(4)) = v_changetime.Ticks Then
                Return False 'Keine Änderung
            Else
                refresh(data, v_url)
                Return True 'Update erfolgreich
            End If
        Catch
            Return False 'Fehler
        End Try
    End Function

    Public Sub save_local()
        ' Runs first so that a name which would leave datapath throws before any folder is
        ' created.
        checkLocalFolder()
        ' v_localpath must be assigned before the write below, because enterpriseShortNames builds
        ' its search folder from it.
        If v_localpath = Nothing Then
            My.Computer.FileSystem.CreateDirectory(System.IO.Path.Combine(datapath, name))
            v_localpath = System.IO.Path.Combine(datapath, name, "info.fphrepo")
            ' Line layout: name, comment with line breaks turned into ";;", url, internal version,
            ' save ticks, then one enterprise name per line.
            My.Computer.FileSystem.WriteAllText(v_localpath, name & vbCrLf & comment.Replace(vbCrLf, ";;") & vbCrLf & v_url & vbCrLf & getInternalVersion() & vbCrLf & Now.Ticks & vbCrLf & ListStringToString(enterpriseShortNames, vbCrLf), False)
        Else
            My.Computer.FileSystem.WriteAllText(v_localpath, name & vbCrLf & comment.Replace(vbCrLf, ";;") & vbCrLf & v_url & vbCrLf & getInternalVersion() & vbCrLf & Now.Ticks & vbCrLf & ListStringToString(enterpriseShortNames, vbCrLf), False)
        End If
    End Sub

    Private Sub checkLocalFolder()
        Dim baseDir As String = System.IO.Path.GetFullPath(datapath & System.IO.Path.DirectorySeparatorChar)
        Dim target As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(datapath, name))
        ' Rejects a name that resolves outside datapath, resolves to datapath itself (empty or
        ' "."), or contains a separator after normalising. For example, "..\x" and "a\b" both
        ' fail.
        If Not target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) OrElse target.Length <= baseDir.Length OrElse target.Substring(baseDir.Length).Contains(System.IO.Path.DirectorySeparatorChar) Then
            Throw New System.IO.IOException("Invalid repository name: " & name)
        End If
    End Sub

    ''' <summary>
    ''' Writes the same header as save_local into folder, then exports every enterprise listed by
    ''' enterpriseShortNames.
    ''' </summary>
    Public Sub save_remote(ByVal folder As String)
        My.Computer.FileSystem.WriteAllText(folder & "\info.fphrepo", name & vbCrLf & comment.Replace(vbCrLf, ";;") & vbCrLf & v_url & vbCrLf & getInternalVersion() & vbCrLf & Now.Ticks & vbCrLf & ListStringToString(enterpriseShortNames, vbCrLf), False)
        For Each ent As String In enterpriseShortNames
            ' A company in the .ent format is one file, copied as it is; a "(Deprecated)" one is its folder, zipped.
            If Not ent.EndsWith("(Deprecated)") Then My.Computer.FileSystem.CopyFile(System.IO.Path.Combine(v_localpath.Replace(System.IO.Path.GetFileName(v_localpath), ""), ent & ".ent"), System.IO.Path.Combine(folder, ent & ".ent"), True) : Continue For
            Using zip As New ZipFile
                For Each file As String In My.Computer.FileSystem.GetFiles(v_localpath.Replace(System.IO.Path.GetFileName(v_localpath), "") & "\" & ent.Replace("(Deprecated)", ""), FileIO.SearchOption.SearchAllSubDirectories, "*")
                    ' The empty directory argument stores every file at the archive root, dropping
                    ' the subfolder structure.
                    zip.AddFile(file, "")
                Next
                ' The archive keeps the "(Deprecated)" suffix in its name, giving e.g.
                ' "old(Deprecated).fphent".
                zip.Save(folder & "\" & ent & ".fphent")
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Joins the items with split between them, e.g. {"a","b"} with ";" gives "a;b". An empty list
    ''' gives "".
    ''' </summary>
    Public Function ListStringToString(ByVal dat As List(Of String), ByVal split As String) As String
        Dim back As String = ""
        For Each tmp As String In dat
            If back = "" Then
                back = tmp
            Else
                back &= split & tmp
            End If
        Next
        Return back
    End Function
End Class
End Namespace
