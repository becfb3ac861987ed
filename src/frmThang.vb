''' <summary>
''' On load, points the calendar control at Dataset11's appointments table, labels entries with
''' Reason, and draws it.
''' </summary>
Public Class frmThang

    Private Sub frmThang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CalendarCtr.DataSource = Dataset11
        CalendarCtr.TableName = "appointments"
        ' Date and time both come from the single AppTime column.
        CalendarCtr.DateMember = "AppTime"
        CalendarCtr.TimeMember = "AppTime"
        CalendarCtr.TextMember = "Reason"
        CalendarCtr.DrawCalendar()
    End Sub
End Class
