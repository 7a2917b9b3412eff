''' <summary>
''' Helpers of the display's views.
''' </summary>
Public Module Functions
    ''' <summary>
    ''' Two-digit text for times and dates, e.g. 7 gives "07" (SydeDor's leadingZero); MainView reads
    ''' both digits of it.
    ''' </summary>
    Public Function führendenull(ByVal value As Integer) As String
        Return SydeDor.ELROREX_Drucker.Funktionen.leadingZero(value)
    End Function
End Module
