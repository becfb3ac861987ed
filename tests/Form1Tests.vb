Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The main window's jobs, through Form1 as the program opens it.</summary>
Public Class Form1Tests

    ''' <summary>
    ''' The thread culture is fixed to en-US so the English month and weekday names are predictable.
    ''' Because this changes the culture of the shared thread, the assembly turns off parallel
    ''' tests. Show makes the form's load handlers run.
    ''' </summary>
    Friend Shared Function MoForm1() As Form1
        Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo("en-US")
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Reflection reaches protected instance methods such as OnClick, which raise events that tests
    ''' cannot raise through public members.
    ''' </summary>
    Private Shared Sub Goi(ByVal doiTuong As Object, ByVal ten As String, ByVal thamSo As Object)
        doiTuong.GetType().GetMethod(ten, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(doiTuong, {thamSo})
    End Sub

    <Fact>
    Public Sub ChonNgayHienNgayThangThuVaMau()
        Using f As Form1 = MoForm1()
            ' 22 August 2009 is a Saturday (DeepPink), the 23rd a Sunday (Red) and the 24th a
            ' Monday (Black).
            f.DateTimePicker1.Value = New Date(2009, 8, 22)
            Assert.Equal("22", f.lblNgayDL.Text)
            Assert.Equal("Tháng Tám", f.lblThangDLViet.Text)
            Assert.Equal("August", f.lblThangDLAnh.Text)
            Assert.Equal("THỨ BẢY", f.lblThuViet.Text)
            Assert.Equal("SATURDAY", f.lblThuAnh.Text)
            Assert.Equal("2009", f.lblNamDL.Text)
            Assert.Equal(Color.DeepPink, f.lblNgayDL.ForeColor)
            f.DateTimePicker1.Value = New Date(2009, 8, 23)
            Assert.Equal(Color.Red, f.lblNgayDL.ForeColor)
            f.DateTimePicker1.Value = New Date(2009, 8, 24)
            Assert.Equal(Color.Black, f.lblNgayDL.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub NgayLeDuongVaAmLich()
        Using f As Form1 = MoForm1()
            ' A solar holiday colours the date red. The lunar Vu Lan on 3 September leaves it
            ' black, while Tết on a Monday makes it red.
            f.DateTimePicker1.Value = New Date(2009, 9, 2)
            Assert.Equal("Quốc Khánh", f.lblHoliday.Text)
            Assert.Equal("", f.lblHolidayAL.Text)
            Assert.Equal(Color.Red, f.lblNgayDL.ForeColor)
            ' Lunar 15/7, not a red day.
            f.DateTimePicker1.Value = New Date(2009, 9, 3)
            Assert.Equal("Vu Lan", f.lblHolidayAL.Text)
            Assert.Equal(Color.Black, f.lblNgayDL.ForeColor)
            f.DateTimePicker1.Value = New Date(2009, 9, 4)
            Assert.Equal("", f.lblHoliday.Text)
            Assert.Equal("", f.lblHolidayAL.Text)
            ' Lunar 1/1, a red Monday.
            f.DateTimePicker1.Value = New Date(2009, 1, 26)
            Assert.Equal("Tết Nguyên Đán", f.lblHolidayAL.Text)
            Assert.Equal(Color.Red, f.lblNgayDL.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub TucNguLaMotDongCuaProverb()
        ' The file is read from the test output folder. After every one of 100 forward clicks, the
        ' proverb shown must be one whole line of it.
        Dim dong As String() = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "proverb.txt"))
        Using f As Form1 = MoForm1()
            ' Every line is picked with the same chance; none may run past the last one.
            For i As Integer = 1 To 100
                f.btnForward.PerformClick()
                Assert.Contains(f.lblTucNgu.Text, dong)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NutLuiVaToiMotNgay()
        Using f As Form1 = MoForm1()
            f.DateTimePicker1.Value = New Date(2009, 8, 31)
            ' Forward and back move by one day across the end of the month, from 31 August to 1
            ' September and then back to 30 August.
            f.btnForward.PerformClick()
            Assert.Equal(New Date(2009, 9, 1), f.DateTimePicker1.Value.Date)
            Assert.Equal("1", f.lblNgayDL.Text)
            f.btnBack.PerformClick()
            f.btnBack.PerformClick()
            Assert.Equal("30", f.lblNgayDL.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NutXAnFormBieuTuongKhayMoLai()
        Using f As Form1 = MoForm1()
            ' Clicking the link hides the window and shows the tray icon. Double-clicking the icon
            ' reverses both.
            Goi(f.LinkLabel1, "OnClick", EventArgs.Empty)
            Assert.False(f.Visible)
            Assert.True(f.NotifyIcon1.Visible)
            Goi(f.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.True(f.Visible)
            Assert.False(f.NotifyIcon1.Visible)
        End Using
    End Sub
End Class
