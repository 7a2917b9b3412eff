Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' What the test classes share.
''' </summary>
Module Helpers
    ''' <summary>A click as the user makes it (labels have no PerformClick).</summary>
    Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Sub MouseUp(c As Control, button As MouseButtons)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(button, 1, 5, 5, 0)})
    End Sub

    Sub MouseWheel(c As Control, delta As Integer)
        GetType(Control).GetMethod("OnMouseWheel", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.None, 0, 5, 5, delta)})
    End Sub

    ''' <summary>Each display's link Server listens on a free port of its own.</summary>
    Sub useFreeServerPort()
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        NormeTro.My.MySettings.Default.serverport = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
    End Sub
End Module
