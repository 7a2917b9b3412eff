''' <summary>
''' Helpers of the display's views.
''' </summary>
Public Module Functions
    ''' <summary>
    ''' Two-digit text for times and dates, e.g. 7 gives "07"; MainView reads both digits of it.
    ''' </summary>
    Public Function führendenull(ByVal value As Integer) As String
        Return value.ToString("00")
    End Function
End Module
