''' <summary>
''' What the test classes share.
''' </summary>
Module Helpers
    ''' <summary>A new empty folder in the temp folder.</summary>
    Function tempDir() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName)
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function
End Module
