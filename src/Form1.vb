' Drives a desktop calendar window that shows one picked date in both solar and lunar form, along
' with a random proverb and holiday names read from text files in the program's folder. The load
' handler, the picker and the back and forward buttons all lead into HienThi, which fills every
' label, the detail box and the colours. HienThi gets lunar data through LayThongTin and holiday
' names through TenNgay, and passes one ByRef flag that can turn the whole display red. Hiding the
' window puts a tray icon in its place, and double-clicking that icon brings the window back.
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Text
Imports System.Text.RegularExpressions
Public Class Form1

    ''' <summary>
    ''' Shows the window again; both the button and a menu item are bound to this handler.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KhởiĐộngToolStripMenuItem.Click, Button1.Click
        Me.Visible = True
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gives every label and panel the same background and fixed fonts, then fills in the proverb
    ''' and clock and shows today's date.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.BackColor = Color.AliceBlue
        lblThangDLAnh.BackColor = Color.AliceBlue
        lblThangDLViet.BackColor = Color.AliceBlue
        lblNamDL.BackColor = Color.AliceBlue
        lblNamAL.BackColor = Color.AliceBlue
        lblThuAnh.BackColor = Color.AliceBlue
        lblThuViet.BackColor = Color.AliceBlue
        lblHoliday.BackColor = Color.AliceBlue
        lblHolidayAL.BackColor = Color.AliceBlue
        lblTucNgu.BackColor = Color.AliceBlue

        lblThangDLAnh.Font = New Font("UVN HandScript", 18, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblThangDLViet.Font = New Font("UVN HandScript", 18, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNamDL.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNamAL.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblThuAnh.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblThuViet.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblGioPhut.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblHoliday.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblTucNgu.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point, CByte(0))

        Panel2.BackColor = Color.AliceBlue
        lblThangAL.BackColor = Color.AliceBlue
        lblNgayAL.BackColor = Color.AliceBlue
        lblCanChiNgay.BackColor = Color.AliceBlue
        lblCanChiThang.BackColor = Color.AliceBlue
        lblThangAL.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNgayAL.Font = New Font("Microsoft Sans Serif", 46, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblCanChiNgay.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblCanChiThang.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Regular, GraphicsUnit.Point, CByte(0))

        Panel3.BackColor = Color.AliceBlue
        RichTextBox1.BackColor = Color.AliceBlue

        lblTucNgu.Text = CreateText()
        ' Sets the clock once here so the label is not blank until Timer1 first ticks.
        lblGioPhut.Text = DateTime.Now.ToString("HH:mm:ss")

        DateTimePicker1.Value = DateTime.Now
        HienThi(DateTimePicker1.Value)
    End Sub

 
    ''' <summary>
    ''' Hides the window to the tray and makes the icon visible, so the user can restore the window
    ''' by double-clicking the icon.
    ''' </summary>
    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click, ĐóngToolStripMenuItem.Click
        Me.Visible = False
        NotifyIcon1.Visible = True
    End Sub

    ''' <summary>
    ''' Redraws the whole display for one date. It makes two lookups: one for the date itself, and
    ''' one for the same date a year earlier, which is used only for the previous lunar year's name.
    ''' </summary>
    Private Sub HienThi(ByVal ngay As Date)
        lblTucNgu.Text = CreateText()
        lblNamDL.Text = ngay.Year
        lblThuAnh.Text = ngay.ToString("dddd").ToUpper
        lblThuViet.Text = DoiSoThanhThuChu(ngay.DayOfWeek).ToUpper
        lblNgayDL.Text = ngay.Day
        lblThangDLAnh.Text = ngay.ToString("MMMMM")
        lblThangDLViet.Text = DoiSoThanhThangChu(ngay.Month)

        Dim info As ThongTinNgay = Nothing
        LayThongTin(ngay, info, ScriptControl1)

        Dim lastYearInfo As ThongTinNgay = Nothing
        LayThongTin(ngay.AddYears(-1), lastYearInfo, ScriptControl1)

        Dim builder As New StringBuilder("")
        builder.Append("  Tiết: " + info.Tiet)
        builder.AppendLine.Append("  Ngày: " + info.HoangHac)
        builder.AppendLine.Append("  Trực: " + info.Truc)
        builder.AppendLine.Append("  Sao: " + info.Sao)
        builder.AppendLine.Append("  Giờ đầu ngày: " + info.GioDauNgay)
        builder.AppendLine.Append("  Giờ Hoàng đạo: " + info.GioHoangDao)

        RichTextBox1.Text = builder.ToString()
        RichTextBox1.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblNamAL.Text = info.CanChiNam
        ' Early in the solar year the lunar calendar can still be in the previous year, which
        ' shows up as a lunar month much larger than the solar month. For 20 January with lunar
        ' month 12, 12 - 1 = 11 > 5, so the year name comes from lastYearInfo. For June with lunar
        ' month 5, 5 - 6 = -1, so the current name stays.
        If info.ThangAL - ngay.Month > 5 Then
            lblNamAL.Text = lastYearInfo.CanChiNam
        End If
        lblNgayAL.Text = info.NgayAL.ToString
        ' Shows the month name, then " N" for a leap month, then " (T)" or " (Đ)" depending on
        ' ThangThieu.
        lblThangAL.Text = DoiSoThanhThangChu(info.ThangAL, True) + If(info.ThangNhuan, " N", "") + If(info.ThangThieu, " (T)", " (Đ)")
        lblCanChiNgay.Text = "Ng. " + info.CanChiNgay
        lblCanChiThang.Text = "T. " + info.CanChiThang

        Dim tomaudo As Boolean = False
        ' tomaudo is passed ByRef to both calls. TenNgay sets it when a matching line is marked red
        ' and never clears it, so a red solar holiday stays red whatever the lunar lookup finds.
        lblHoliday.Text = TenNgay(ngay.Day, ngay.Month, tomaudo)
        ' Passes the lunar day and month from info, so this lookup matches dayname.txt fields 3
        ' and 4 instead of 0 and 1.
        lblHolidayAL.Text = TenNgay(info.NgayAL, info.ThangAL, tomaudo, LaAmLich:=True)

        ' Returns keyboard focus to the picker after each redraw.
        DateTimePicker1.Select()
        Me.Top = 0
        ' Pins the window to the top-right corner of the primary screen. A 1920-pixel-wide screen
        ' and a 300-pixel-wide form give Left = 1620. Because this runs on every redraw, a moved
        ' window snaps back here.
        Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width
        ' The tray tooltip shows the displayed date.
        NotifyIcon1.Text = "RenvaTra " + ngay.ToString("dd/MM/yyyy")
        Dim mauden As Color = Color.Black
        Dim maudo As Color = Color.Red
        Dim mauhong As Color = Color.DeepPink
        Dim mau As Color
        ' Picks the weekday colour: red for Sunday, deep pink for Saturday and black otherwise. A
        ' red flag from either TenNgay call then replaces the chosen colour with red.
        Select Case ngay.DayOfWeek
            Case DayOfWeek.Sunday
                mau = maudo
            Case DayOfWeek.Saturday
                mau = mauhong
            Case Else
                mau = mauden
        End Select
        If tomaudo = True Then
            mau = maudo
        End If
        ' The same colour goes to the solar, lunar and holiday labels alike.
        lblNamDL.ForeColor = mau
        lblThuAnh.ForeColor = mau
        lblThuViet.ForeColor = mau
        lblNgayDL.ForeColor = mau
        lblThangDLAnh.ForeColor = mau
        lblThangDLViet.ForeColor = mau

        lblNamAL.ForeColor = mau
        lblNgayAL.ForeColor = mau
        lblThangAL.ForeColor = mau
        lblCanChiNgay.ForeColor = mau
        lblCanChiThang.ForeColor = mau

        lblHoliday.ForeColor = mau
        lblHolidayAL.ForeColor = mau
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblThuAnh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblThuAnh.Click

    End Sub

    ''' <summary>
    ''' Refreshes the clock label on each tick with the current time in 24-hour form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblGioPhut.Text = DateTime.Now.ToString("HH:mm:ss")
    End Sub

    Private Sub lblTucNgu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTucNgu.Click

    End Sub

    Private Sub lblHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHoliday.Click

    End Sub

    Private Sub lblGioPhut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGioPhut.Click

    End Sub

    Private Sub lblThuViet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblThuViet.Click

    End Sub

    ''' <summary>
    ''' Replaces the detail text with sample words and colours parts of it; the next HienThi call
    ''' overwrites this text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RichTextBox1.Text = "We are working with RichTextBoxes"

        RichTextBox1.SelectionStart = RichTextBox1.Find("are")
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectionStart = RichTextBox1.Find("working")
        RichTextBox1.SelectionColor = Color.Yellow

    End Sub

    'RichTextBox 

    Private Sub RichTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.GotFocus
        ' Sends focus straight back to the picker, so the detail box does not keep it.
        DateTimePicker1.Focus()
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Changing the picker's value raises ValueChanged, which redraws the display through HienThi.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        DateTimePicker1.Value = DateTimePicker1.Value.AddDays(-1)
    End Sub

    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        DateTimePicker1.Value = DateTimePicker1.Value.AddDays(1)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

    End Sub

    Private Sub LinkLabel1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel1.MouseMove

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Visible = True
        NotifyIcon1.Visible = False
    End Sub

    Private Sub NotifyIcon1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseMove

    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    ''' <summary>
    ''' Opens a new frmThang window on each click; no reference to it is kept here.
    ''' </summary>
    Private Sub LịchThángToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LịchThángToolStripMenuItem.Click
        Dim f As New frmThang()
        f.Show()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        HienThi(DateTimePicker1.Value)
    End Sub

    ''' <summary>
    ''' Picks a random line from proverb.txt in the folder returned by GetPath. It reads the file
    ''' twice: first all at once to count the lines, then line by line up to the chosen index. With
    ''' five lines and chosenRow 2, it returns the third line. If any exception occurs, it returns
    ''' the last line read, or the default proverb if no line was read.
    ''' </summary>
    Private Function CreateText() As String
        Dim strOut As String
        Dim tucNgu As String = "Có chí thì nên"

        Try
            Dim sr As StreamReader = New StreamReader(GetPath() & "\proverb.txt")

            Dim contents As String = sr.ReadToEnd
            ' Environment.NewLine holds no regex metacharacters, so this splits on the literal
            ' line break. A trailing newline is trimmed first, so it adds no empty entry.
            Dim lines As String() = Regex.Split(contents.TrimEnd(), Environment.NewLine)
            Dim rowCount As Integer = lines.Length
            sr.Close()

            Dim reader As StreamReader = File.OpenText(GetPath() & "\proverb.txt")
            Dim intCount As Integer = 0

            'Random ngẫu nhiên để tạo tục ngữ
            Dim rnd As New Random
            ' The result lies in 0 to rowCount - 1, the index of one of the file's lines.
            Dim chosenRow As Integer = rnd.Next(rowCount)

            ' Counts lines from 0 and stops when intCount reaches chosenRow.
            Do
                tucNgu = reader.ReadLine
                ' An empty file gives Nothing and falls back to the default proverb.
                If tucNgu Is Nothing Then
                    strOut = "Có chí thì nên"
                    Exit Do
                End If
                If intCount = chosenRow Then
                    strOut = tucNgu
                    Exit Do
                End If
                intCount += 1

            Loop

            reader.Close()

        Catch e As System.Exception
            strOut = tucNgu
        End Try
        Return strOut
    End Function


    ''' <summary>
    ''' Looks up a day's name in dayname.txt, a semicolon-separated file whose first line is
    ''' skipped: the read inside the loop replaces it before any check. Fields 0 and 1 hold the
    ''' solar day and month, 3 and 4 the lunar day and month, 6 the name, and 7 holds "Y" when the
    ''' day should show in red. Returns the name from the first matching line, or an empty string if
    ''' nothing matches.
    ''' </summary>
    Private Function TenNgay(ByVal Ngay As Integer, ByVal Thang As Integer, ByRef ToMauDo As Boolean, Optional ByVal LaAmLich As Boolean = False) As String
        Dim result As String = ""
        Try
            Dim reader As StreamReader = File.OpenText(GetPath() & "\dayname.txt")
            Dim line As String
            line = reader.ReadLine
            ' A Nothing string compares equal to "" in VB, so the check after each read stops the
            ' loop at a blank line or at end of file.
            While line <> ""
                line = reader.ReadLine
                If line = "" Then Exit While
                If LaAmLich = False Then
                    'DL
                    If XoaNullInt(line.Split(";")(0)) = Ngay AndAlso XoaNullInt(line.Split(";")(1)) = Thang Then
                        result = line.Split(";")(6)
                        ' On a solar match, the flag is set straight from this line.
                        ToMauDo = (line.Split(";")(7) = "Y")
                        Exit While
                    End If
                Else
                    'AL
                    If XoaNullInt(line.Split(";")(3)) = Ngay AndAlso XoaNullInt(line.Split(";")(4)) = Thang Then
                        result = line.Split(";")(6)
                        ' On a lunar match, the flag can only gain red, so red already set by the
                        ' solar call is kept.
                        ToMauDo = ToMauDo OrElse (line.Split(";")(7) = "Y")
                        Exit While
                    End If
                End If

            End While
            reader.Close()
        Catch ex As Exception
            ' If an error occurs, such as a missing file or a line with too few fields, this
            ' returns whatever result already holds.
            Return result
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Opens the link through the shell, which normally starts the default browser.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example")

    End Sub

    ''' <summary>
    ''' Shows the about message in a plain message box.
    ''' </summary>
    Private Sub TácGiảToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TácGiảToolStripMenuItem.Click
        MessageBox.Show("Copyright 2010 by Nguyen Van An, Symevik Company- www.software-vendor.example", "RenvaTra")
    End Sub
End Class
