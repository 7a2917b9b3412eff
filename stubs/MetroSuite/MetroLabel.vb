' Stand-in for MetroSuite's MetroLabel (third-party WinForms control, not on NuGet):
' a plain Label with the hover colours the NormeTro designers set.
Public Class MetroLabel
    Inherits Label

    Public Property ForeColorHover As Color = Color.FromArgb(0, 164, 240)
    Public Property ForeColorNormal As Color = Color.Black
    ''' <summary>
    ''' With hover mode the text takes ForeColorHover under the mouse and ForeColorNormal otherwise.
    ''' </summary>
    Public Property UseHoverMode As Boolean = False

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        If UseHoverMode Then ForeColor = ForeColorHover
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        If UseHoverMode Then ForeColor = ForeColorNormal
        MyBase.OnMouseLeave(e)
    End Sub
End Class
