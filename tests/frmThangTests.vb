''' <summary>The month calendar, opened from the tray menu as the program does.</summary>
Public Class frmThangTests

    <Fact>
    Public Sub LichThangHienNgayAmLichVaLichHen()
        Using f As Form1 = Form1Tests.MoForm1()
            f.LịchThángToolStripMenuItem.PerformClick()
            Using t As frmThang = Application.OpenForms.OfType(Of frmThang)().Single()
                ' The form opens on the designer's month, August 2009; cell 7 shows 2 August as drawn.
                Assert.Equal("2    12/6", t.CalendarCtr.txtDay(7).Text)
                Dim hen As DataTable = t.Dataset11.Tables("appointments")
                hen.Rows.Add(New Date(2009, 8, 22, 14, 0, 0), "Họp lớp")
                hen.Rows.Add(New Date(2009, 8, 22, 9, 30, 0), "Khám răng")
                hen.Rows.Add(New Date(2009, 8, 3, 7, 5, 0), "Đi học")
                t.CalendarCtr.DrawCalendar()

                ' 1 Aug 2009 is a Saturday: the cells before it are empty.
                Dim oNgay As TextBox() = t.CalendarCtr.txtDay
                Assert.Equal("", oNgay(5).Text)
                Assert.Equal("1    11/6", oNgay(6).Text)
                Assert.Equal(String.Join(Environment.NewLine, "22    3/7", "09:30 Khám răng", "14:00 Họp lớp"), oNgay(27).Text)
                Assert.Equal(String.Join(Environment.NewLine, "3    13/6", "07:05 Đi học"), oNgay(8).Text)
                Assert.Equal("", oNgay(37).Text)

                t.CalendarCtr.btnSau.PerformClick()
                Assert.Equal("1    13/7", oNgay(2).Text)
                Assert.Equal("", oNgay(1).Text)
                t.CalendarCtr.btnTruoc.PerformClick()
                Assert.StartsWith("22    3/7" + Environment.NewLine, oNgay(27).Text)
            End Using
        End Using
    End Sub
End Class
