Imports SydeDor.ELROREX_Drucker

''' <summary>
''' Repository: saved locally, opened from its info.fphrepo, saved for the web and read from there.
''' </summary>
Public Class RepositoryTests
    ''' <summary>
    ''' A new repository "Repo…" in the data folder with company TVB and an old folder company "Alt".
    ''' </summary>
    Private Function savedRepository() As Repository
        Dim repo As New Repository
        ' A random name keeps repeated runs from sharing a folder in the data path. The Finally
        ' blocks delete that folder afterwards.
        repo.name = "Repo" & IO.Path.GetRandomFileName.Replace(".", "")
        repo.comment = "Erste Zeile" & vbCrLf & "Zweite Zeile"
        repo.url = "http://127.0.0.1/repo"
        repo.save_local()
        Dim ent As New Enterprise
        ent.shortname = "TVB"
        ent.longname = "Testverkehrsbetriebe"
        ent.stations.Add(New Station("Stadt", "Markt", True, 1, ent))
        repo.add_enterprise(ent)
        ' Writes a company named "Alt" in the old folder format directly into the repository
        ' folder, with empty fare, ticket and price files.
        Dim old As String = IO.Path.Combine(datapath, repo.name, "Alt")
        IO.Directory.CreateDirectory(old)
        IO.File.WriteAllText(IO.Path.Combine(old, "1.fphstat"), ent.stations(0).ToString)
        For Each f As String In {"data.fphpms", "data.fphtik", "data.fphcost"}
            IO.File.WriteAllText(IO.Path.Combine(old, f), "")
        Next
        IO.File.WriteAllText(IO.Path.Combine(old, "data.fphentinfo"), "Altbetrieb" & vbCrLf & "ALT")
        repo.save_local()
        Return repo
    End Function

    <Fact>
    Public Sub SavedForTheWeb_KeepsTheAddedCompanyAndTheCommentsLines_AndZipsTheOldCompany()
        Dim repo As Repository = savedRepository()
        Dim folder As String = IO.Path.Combine(datapath, repo.name)
        Try
            ' Renamed, it is saved again in its own folder.
            repo.name &= "Neu"
            repo.save_local()
            Assert.Equal(repo.name, New Repository(IO.Path.Combine(folder, "info.fphrepo"), True).name)
            Dim remote As String = tempDir()
            ' Saving for the web must keep the line break in the comment and keep TVB loadable.
            ' The old-format company is zipped as "Alt(Deprecated).fphent" with its five files at
            ' the root.
            repo.save_remote(remote)
            Dim opened As New Repository(IO.Path.Combine(remote, "info.fphrepo"), True)
            Assert.Equal("Erste Zeile" & vbCrLf & "Zweite Zeile", opened.comment)
            Assert.Equal("Stadt Markt", opened.load_enterprise("TVB").stations.Single.omsiinternal)
            Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(IO.Path.Combine(remote, "Alt(Deprecated).fphent"))
                Assert.Equal({"1.fphstat", "data.fphcost", "data.fphentinfo", "data.fphpms", "data.fphtik"}, zip.EntryFileNames.OrderBy(Function(n) n).ToArray)
            End Using
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub WebRepositoryTellsChangedFromUnchanged()
        Dim repo As Repository = savedRepository()
        Dim remote As String = tempDir()
        Try
            repo.save_remote(remote)
            Using web As New HttpFolderServer(remote)
                ' The repository is opened over HTTP from the folder written by save_remote. The
                ' first update reports no change.
                Dim opened As New Repository(web.url)
                Assert.Equal(repo.name, opened.name)
                Assert.Equal("Erste Zeile" & vbCrLf & "Zweite Zeile", opened.comment)
                Assert.Equal(web.url, opened.url)
                Assert.False(opened.update())

                repo.comment = "Neu"
                repo.save_remote(remote)
                ' After the remote copy changes, update returns True once and takes over the new
                ' comment. Calling it again returns False.
                Assert.True(opened.update())
                Assert.Equal("Neu", opened.comment)
                Assert.False(opened.update())
            End Using
        Finally
            IO.Directory.Delete(IO.Path.Combine(datapath, repo.name), True)
        End Try
    End Sub
End Class
