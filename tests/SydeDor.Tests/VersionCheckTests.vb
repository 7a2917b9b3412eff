Imports System.Configuration
Imports SydeDor.ELROREX_Drucker

''' <summary>
''' Version check against an update server that publishes version.txt.
''' </summary>
Public Class VersionCheckTests
    ''' <summary>
    ''' The SydeDor settings the programs read (My.Settings is Friend to SydeDor).
    ''' </summary>
    Private Function settings() As ApplicationSettingsBase
        Return GetType(Funktionen).Assembly.GetType("SydeDor.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function

    <Fact>
    Public Sub NewestOnlyWhenServerPublishesNoHigherVersion()
        Dim folder As String = tempDir()
        Dim version As Object = settings()("update_version")
        Try
            Assert.True(isNewestVersion())
            Using web As New HttpFolderServer(folder)
                settings()("updateserver") = web.url
                ' The programs' version is the setting update_version, not the save format's.
                settings()("update_version") = "5"
                IO.File.WriteAllText(IO.Path.Combine(folder, "version.txt"), "6" & vbLf)
                Assert.False(isNewestVersion())
                ' Not newest: the program's setup is fetched into the temp folder and started.
                IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateSetup.exe"), IO.Path.Combine(folder, "test_setup.exe"))
                IO.File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "test_setup.exe"))
                update("test")
                Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(folder, "test_setup.exe")), IO.File.ReadAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "test_setup.exe")))
                IO.File.WriteAllText(IO.Path.Combine(folder, "version.txt"), "5" & vbLf)
                Assert.True(isNewestVersion())
            End Using
            settings()("updateserver") = "http://127.0.0.1:" & HttpFolderServer.freePort()
            Assert.True(isNewestVersion())
        Finally
            settings()("updateserver") = ""
            settings()("update_version") = version
        End Try
    End Sub
End Class
