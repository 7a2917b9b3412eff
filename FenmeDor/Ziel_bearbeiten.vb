Imports SydeDor

Public Class Ziel_bearbeiten

    ''' <summary>
    ''' Nothing means the dialog adds a new destination; otherwise this object is edited in
    ''' place.
    ''' </summary>
    Private actual_destination As ELROREX_Drucker.Destination
    Private par As Hauptform


    ''' <summary>
    ''' Constructor when destination will be edited
    ''' </summary>
    ''' <param name="destination_to_modify">Destination which should be modified</param>
    ''' <param name="parent">Parent form pointer</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal destination_to_modify As ELROREX_Drucker.Destination, ByVal parent As Hauptform)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        par = parent
        actual_destination = destination_to_modify

        Me.Text = "Ziel bearbeiten"
        txt_destination_intern.Text = actual_destination.destination_intern
        txt_destination_oneline.Text = actual_destination.destination_oneline
        txt_destination_twoline_bottom.Text = actual_destination.destination_twoline_bottom
        txt_destination_twoline_top.Text = actual_destination.destination_twoline_top
        ' The checkbox is disabled and only shows the flag; saving never writes linetarget
        ' back.
        cb_is_linetarget.Checked = actual_destination.linetarget
        cb_top_fat.Checked = actual_destination.destination_twoline_top_big
        ' NumericUpDown accepts only 0 to 99999 here, so a stored targetcode outside that
        ' range throws when the dialog opens.
        nud_targetcode.Value = actual_destination.targetcode
    End Sub

    ''' <summary>
    ''' Constructor when a new destination will be created
    ''' </summary>
    ''' <param name="parent">Parent form pointer</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal parent As Hauptform)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        par = parent
        actual_destination = Nothing

        Me.Text = "Neues Ziel hinzufügen"
    End Sub


    Private Sub cmd_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_speichern.Click
        If actual_destination Is Nothing Then
            ' The code is added as entered, without checking it against codes already in the
            ' list.
            par.enterprise.destinations.Add(New ELROREX_Drucker.Destination(CInt(nud_targetcode.Text), txt_destination_intern.Text, _
                                                                        txt_destination_oneline.Text, txt_destination_twoline_top.Text, _
                                                                        txt_destination_twoline_bottom.Text, cb_top_fat.Checked, par.enterprise))
        Else
            actual_destination.destination_intern = txt_destination_intern.Text
            actual_destination.destination_oneline = txt_destination_oneline.Text
            actual_destination.destination_twoline_bottom = txt_destination_twoline_bottom.Text
            actual_destination.destination_twoline_top = txt_destination_twoline_top.Text
            actual_destination.destination_twoline_top_big = cb_top_fat.Checked
            ' The code is read from the box's text, which holds what was typed.
            actual_destination.targetcode = CInt(nud_targetcode.Text)

        End If

        ' The dialog closes after either branch.
        Me.Close()
    End Sub

    Private Sub Ziel_bearbeiten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
