' Stand-in for MetroSuite's MetroProgressbar (third-party WinForms control, not on NuGet):
' a plain bar filled from the left by Value / Maximum in the scheme's colours.
Public Class MetroProgressbar
    Inherits Control

    Public Class MainColorScheme
        Public Property BackColorHover As Color = Color.Gainsboro
        Public Property BackColorNormal As Color = Color.Gainsboro
        Public Property BorderColor As Color = Color.Gray
        Public Property ValueColor As Color = Color.Green
    End Class

    Private v_value As Integer = 0
    Private v_maximum As Integer = 100
    Private v_scheme As New MainColorScheme
    Private v_drawborders As Boolean = True

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Value As Integer
        Get
            Return v_value
        End Get
        Set(value As Integer)
            v_value = value
            Invalidate()
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return v_maximum
        End Get
        Set(value As Integer)
            v_maximum = value
            Invalidate()
        End Set
    End Property

    Public Property DrawBorders As Boolean
        Get
            Return v_drawborders
        End Get
        Set(value As Boolean)
            v_drawborders = value
            Invalidate()
        End Set
    End Property

    Public Property ColorScheme As MainColorScheme
        Get
            Return v_scheme
        End Get
        Set(value As MainColorScheme)
            v_scheme = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim hover As Boolean = ClientRectangle.Contains(PointToClient(Cursor.Position))
        Using back As New SolidBrush(If(hover, v_scheme.BackColorHover, v_scheme.BackColorNormal))
            e.Graphics.FillRectangle(back, ClientRectangle)
        End Using
        ' Value is kept between 0 and Maximum for drawing only.
        Dim part As Double = 0
        If v_maximum > 0 Then part = Math.Max(0, Math.Min(v_value, v_maximum)) / v_maximum
        Using bar As New SolidBrush(v_scheme.ValueColor)
            e.Graphics.FillRectangle(bar, 0, 0, CInt(Width * part), Height)
        End Using
        If v_drawborders Then
            Using pen As New Pen(v_scheme.BorderColor)
                e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
            End Using
        End If
        MyBase.OnPaint(e)
    End Sub
End Class
