''' <summary>
''' The about view: the program's name and version from its assembly.
''' </summary>
Public Class About

    Public Sub New(par As MainView)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        lbl_name.Text = My.Application.Info.Title
        lbl_version.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
