Imports System.Text

''' <summary>
''' The month view that frmThang hosts: the month of SelectedDate, each day with its lunar day/month
''' and the appointments that the bound table holds for it.
''' </summary>
Public Class UCCalendar
    Inherits UserControl

    ''' <summary>
    ''' DrawCalendar reads the table DataSource.Tables(TableName), sorts it by TimeMember, matches
    ''' each row to a day by the date part of DateMember, and shows the TimeMember as HH:mm followed
    ''' by TextMember; with DataSource left Nothing the cells show only the dates.
    ''' </summary>
    Public Property DataSource As DataSet
    Public Property TableName As String
    Public Property DateMember As String
    Public Property TimeMember As String
    Public Property TextMember As String
    ''' <summary>The month shown.</summary>
    Public Property SelectedDate As Date = Date.Today
    ''' <summary>The day cells, six weeks of seven days, Sunday first.</summary>
    Public txtDay(41) As TextBox

    Private ReadOnly lblThang As New Label With {.TextAlign = ContentAlignment.MiddleCenter}
    Friend WithEvents btnTruoc As New Button With {.Text = "<"}
    Friend WithEvents btnSau As New Button With {.Text = ">"}
    Private ReadOnly lblThu(6) As Label

    Public Sub New()
        ' Layout is held off while the 52 child controls are added, and ResumeLayout(False) skips
        ' an immediate pass; OnLayout places them once the control is sized.
        SuspendLayout()
        Controls.AddRange(New Control() {lblThang, btnTruoc, btnSau})
        Dim tenThu() As String = {"CN", "T2", "T3", "T4", "T5", "T6", "T7"}
        For i As Integer = 0 To 6
            lblThu(i) = New Label With {.Text = tenThu(i), .TextAlign = ContentAlignment.MiddleCenter}
            Controls.Add(lblThu(i))
        Next
        For i As Integer = 0 To 41
            txtDay(i) = New TextBox With {.Multiline = True, .ReadOnly = True}
            Controls.Add(txtDay(i))
        Next
        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Two header rows of DONG pixels hold the buttons, the month label and the weekday names, and
    ''' the six week rows share the rest. For example, a 700 x 350 client gives w = 100 and h = (350
    ''' - 50) \ 6 = 50, so cell 9 lands at (200, 100).
    ''' </summary>
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        Const DONG As Integer = 25
        Dim w As Integer = ClientSize.Width \ 7
        ' Math.Max keeps h at 0 rather than negative when the control is shorter than the two
        ' header rows.
        Dim h As Integer = Math.Max(ClientSize.Height - 2 * DONG, 0) \ 6
        btnTruoc.SetBounds(0, 0, DONG * 2, DONG)
        btnSau.SetBounds(ClientSize.Width - DONG * 2, 0, DONG * 2, DONG)
        lblThang.SetBounds(DONG * 2, 0, ClientSize.Width - DONG * 4, DONG)
        For i As Integer = 0 To 6
            lblThu(i).SetBounds(i * w, DONG, w, DONG)
        Next
        For i As Integer = 0 To 41
            txtDay(i).SetBounds((i Mod 7) * w, 2 * DONG + (i \ 7) * h, w, h)
        Next
    End Sub

    ''' <summary>Fills the cells with the days of SelectedDate's month; the other cells stay empty.</summary>
    Public Sub DrawCalendar()
        ' Cell i shows dau + (i - dau.DayOfWeek). For August 2009, 1 August is a Saturday (6), so
        ' cell 6 is the 1st, cell 0 falls in July and cell 37 in September, and both are left
        ' blank.
        Dim dau As New Date(SelectedDate.Year, SelectedDate.Month, 1)
        lblThang.Text = DoiSoThanhThangChu(dau.Month) & " " & dau.Year
        Dim lich As DataView = Nothing
        If DataSource IsNot Nothing Then
            ' Sorting by TimeMember makes each day's appointments come out in time order, whatever
            ' order the rows were added in.
            lich = New DataView(DataSource.Tables(TableName), "", TimeMember, DataViewRowState.CurrentRows)
        End If
        For i As Integer = 0 To 41
            Dim ngay As Date = dau.AddDays(i - dau.DayOfWeek)
            txtDay(i).Text = ""
            If ngay.Month <> dau.Month Then Continue For
            Dim info As ThongTinNgay = Nothing
            ' Only the lunar day and month are used here; the script control argument is not
            ' needed for them.
            LayThongTin(ngay, info, Nothing)
            Dim noiDung As New StringBuilder(ngay.Day & "    " & info.NgayAL & "/" & info.ThangAL)
            If lich IsNot Nothing Then
                For Each hen As DataRowView In lich
                    ' ngay is always midnight because it is built from dau, so comparing it
                    ' against the date part of the row matches any time of that day.
                    If CDate(hen(DateMember)).Date = ngay Then
                        noiDung.AppendLine().Append(CDate(hen(TimeMember)).ToString("HH:mm") & " " & hen(TextMember).ToString())
                    End If
                Next
            End If
            txtDay(i).Text = noiDung.ToString()
        Next
    End Sub

    ''' <summary>
    ''' AddMonths clamps the day, for example 31 March becomes 28 or 29 February, which leaves the
    ''' shown month correct.
    ''' </summary>
    Private Sub btnTruoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTruoc.Click
        SelectedDate = SelectedDate.AddMonths(-1)
        DrawCalendar()
    End Sub

    Private Sub btnSau_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSau.Click
        SelectedDate = SelectedDate.AddMonths(1)
        DrawCalendar()
    End Sub
End Class
