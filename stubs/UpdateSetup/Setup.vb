' Stand-in for the programs' setups that the update server publishes (modify_setup.exe for
' FenmeDor, trapeze_setup.exe for NormeTro), which are not part of this repository.
' Funktionen.update(program) downloads <server>/<program>_setup.exe and starts it: copied there
' under that name, this one says which setup was started and from where.
Module Setup
    Sub Main()
        Dim file As String = Reflection.Assembly.GetEntryAssembly().Location
        Console.WriteLine("Setup " & IO.Path.GetFileNameWithoutExtension(file) & " gestartet: " & file)
    End Sub
End Module
