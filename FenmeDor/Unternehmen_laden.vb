''' <summary>
''' Lists the companies of a repository; getInput shows the list modally and returns the chosen
''' name.
''' </summary>
Public Class Unternehmen_laden

    ''' <summary>
    ''' Constructor with the names to choose from
    ''' </summary>
    ''' <param name="names">Names of the companies, e.g. repository.enterpriseShortNames</param>
    Public Sub New(ByVal names As List(Of String))

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        For Each name As String In names
            lb_enterprises.Items.Add(name)
        Next
    End Sub

    ''' <summary>
    ''' Shows the dialog and returns the chosen name; "" when the dialog was cancelled or nothing
    ''' was chosen.
    ''' </summary>
    Public Function getInput() As String
        If Me.ShowDialog() = Windows.Forms.DialogResult.OK And lb_enterprises.SelectedIndex <> -1 Then
            Return CStr(lb_enterprises.SelectedItem)
        End If
        Return ""
    End Function
End Class
