Imports SydeDor.ELROREX_Drucker.Funktionen

Public Class Time
    Dim ts_span As TimeSpan

    Private Sub Time_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The offset stays zero until newmod is called.
        Dim current As DateTime = Now().Add(ts_span)
        lbl_time.Text = leadingZero(current.Hour) & ":" & leadingZero(current.Minute)

        lbl_day.Text = leadingZero(current.Day) & "." & leadingZero(current.Month) & "." & current.Year
        lbl_day_of_week.Text = getDayOfWeekString(current.DayOfWeek)
        ' Weeks start on Monday, and week 1 is the first week with at least four days in the new
        ' year. Monday to Wednesday count with the Thursday of their week, which the framework's
        ' calculation gets right at the turn of the year.
        lbl_week.Text = "KW " & DatePart(DateInterval.WeekOfYear, If(current.DayOfWeek >= DayOfWeek.Monday And current.DayOfWeek <= DayOfWeek.Wednesday, current.AddDays(3), current), FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
    End Sub

    Public Sub newmod(ts As TimeSpan)
        ts_span = ts
    End Sub
End Class
