''' <summary>The lunar half of the main window: LayThongTin's values as Form1 shows them.</summary>
Public Class AmLichTests

    ''' <summary>
    ''' Setting Value is enough for Form1 to refresh every label, so the asserts can read them right
    ''' away; f is returned so calls can be chained.
    ''' </summary>
    Private Shared Function Chon(ByVal f As Form1, ByVal ngay As Date) As Form1
        f.DateTimePicker1.Value = ngay
        Return f
    End Function

    <Fact>
    Public Sub NgayMauCuaThietKe()
        Using f As Form1 = Chon(Form1Tests.MoForm1(), New Date(2009, 8, 22))
            Assert.Equal("3", f.lblNgayAL.Text)
            Assert.Equal("THÁNG BẢY (Đ)", f.lblThangAL.Text)
            Assert.Equal("Ng. Kỷ Hợi", f.lblCanChiNgay.Text)
            Assert.Equal("T. Nhâm Thân", f.lblCanChiThang.Text)
            Assert.Equal("Kỷ Sửu", f.lblNamAL.Text)
            ' CR characters are removed so the comparison does not depend on the line endings the
            ' RichTextBox uses.
            Assert.Equal(String.Join(vbLf, "  Tiết: Lập thu", "  Ngày: Hắc đạo", "  Trực: Bình", "  Sao: Nữ", "  Giờ đầu ngày: Giáp Tý",
                "  Giờ Hoàng đạo: Sửu (1-3), Thìn (7-9), Ngọ (11-13), Mùi (13-15), Tuất (19-21), Hợi (21-23)"),
                f.RichTextBox1.Text.Replace(vbCr, ""))
        End Using
    End Sub

    <Fact>
    Public Sub TetNguyenDanTheoGioUtc7()
        Using f As Form1 = Form1Tests.MoForm1()
            ' Each date is a lunar New Year's Day, with the month boundary taken at UTC+7. The day
            ' before must then fall in month 12.
            For Each tet As Date In {New Date(2009, 1, 26), New Date(2010, 2, 14), New Date(2007, 2, 17),
                                     New Date(2023, 1, 22), New Date(2025, 1, 29), New Date(2026, 2, 17)}
                Chon(f, tet)
                Assert.Equal("1", f.lblNgayAL.Text)
                Assert.StartsWith("THÁNG GIÊNG (", f.lblThangAL.Text)
                Chon(f, tet.AddDays(-1))
                Assert.StartsWith("THÁNG CHẠP (", f.lblThangAL.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ThangNhuanVaThangSauNo()
        Using f As Form1 = Form1Tests.MoForm1()
            ' In 2009, month 5 is followed by a leap month 5, shown with N, and the month after
            ' that is still numbered 6. 2023 has a leap month 2.
            Assert.Equal("THÁNG NĂM (Đ)", Chon(f, New Date(2009, 6, 22)).lblThangAL.Text)
            Assert.Equal("30", f.lblNgayAL.Text)
            Assert.Equal("THÁNG NĂM N (T)", Chon(f, New Date(2009, 6, 23)).lblThangAL.Text)
            Assert.Equal("1", f.lblNgayAL.Text)
            Assert.StartsWith("THÁNG SÁU (", Chon(f, New Date(2009, 7, 22)).lblThangAL.Text)
            Assert.StartsWith("THÁNG HAI N (", Chon(f, New Date(2023, 3, 22)).lblThangAL.Text)
            Assert.Equal("1", f.lblNgayAL.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ThangChapThangGiengVaTiet()
        Using f As Form1 = Form1Tests.MoForm1()
            ' 15 January 2010 opens month 12 but still belongs to the year Kỷ Sửu. The name Canh
            ' Dần starts only at Tết on 14 February 2010.
            Chon(f, New Date(2010, 1, 15))
            Assert.Equal("1", f.lblNgayAL.Text)
            Assert.StartsWith("THÁNG CHẠP (", f.lblThangAL.Text)
            Assert.Equal("Kỷ Sửu", f.lblNamAL.Text)
            Assert.Equal("Canh Dần", Chon(f, New Date(2010, 2, 14)).lblNamAL.Text)
            ' The solar term is the one in force at the end of the chosen local day, so 20
            ' December is still Đại tuyết.
            Assert.StartsWith("  Tiết: Tiểu hàn" + vbLf, Chon(f, New Date(2010, 1, 10)).RichTextBox1.Text)
            Assert.StartsWith("  Tiết: Đông chí" + vbLf, Chon(f, New Date(2009, 12, 25)).RichTextBox1.Text)
            Assert.StartsWith("  Tiết: Đại tuyết" + vbLf, Chon(f, New Date(2009, 12, 20)).RichTextBox1.Text)
        End Using
    End Sub
End Class
