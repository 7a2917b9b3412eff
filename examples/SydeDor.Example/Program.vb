Imports SydeDor.ELROREX_Drucker

''' <summary>
''' Beispiel: lädt ein Unternehmen (.ent), gibt seine Linien und Routen aus und verbindet einen
''' OMSI_Client mit dem Simulator, dessen Ereignisse es ausgibt, bis Enter das Beispiel beendet.
''' Aufruf: SydeDor.Example.exe Unternehmen.ent Host Port
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        If args.Length < 3 Then
            Console.WriteLine("Aufruf: SydeDor.Example.exe <Unternehmen.ent> <Host> <Port>")
            Exit Sub
        End If
        Dim ent As New Enterprise(args(0))
        Console.WriteLine(ent.longname & " (" & ent.shortname & ")")
        For Each line As String In ent.getLines()
            Console.WriteLine("Linie " & line)
            For Each circ As Circulation In ent.getCircByLine(line)
                Console.WriteLine("  Route " & circ.circulation & " nach " & circ.destination.destination_oneline & ": " & String.Join(" - ", circ.way.Select(Function(l) l.station.station & " (+" & l.difference & ")")))
            Next
        Next

        Console.WriteLine("Verbinde mit " & args(1) & ":" & args(2) & " (Enter beendet das Beispiel)")
        Dim client As New OMSI_Client(args(1), CInt(args(2)))
        AddHandler client.activeChanged, Sub(state) Console.WriteLine("activeChanged: " & state)
        AddHandler client.pauseChanged, Sub(state) Console.WriteLine("pauseChanged: " & state)
        AddHandler client.timeChanged, Sub(time) Console.WriteLine("timeChanged: " & time.ToString("dd.MM.yyyy HH:mm:ss"))
        AddHandler client.scheduleChanged, Sub(state) Console.WriteLine("scheduleChanged: " & state)
        Console.ReadLine()
    End Sub
End Module
