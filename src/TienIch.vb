''' <summary>
''' Helpers that Form1 and UCCalendar call.
''' </summary>
Module TienIch

    Private ReadOnly TenThu() As String = {"Chủ nhật", "Thứ hai", "Thứ ba", "Thứ tư", "Thứ năm", "Thứ sáu", "Thứ bảy"}
    Private ReadOnly TenThang() As String = {"Tháng Một", "Tháng Hai", "Tháng Ba", "Tháng Tư", "Tháng Năm", "Tháng Sáu",
        "Tháng Bảy", "Tháng Tám", "Tháng Chín", "Tháng Mười", "Tháng Mười Một", "Tháng Mười Hai"}

    ''' <summary>The folder of the running program, without a trailing separator.</summary>
    Public Function GetPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
    End Function

    ''' <summary>The integer in a field of dayname.txt, 0 for an empty field.</summary>
    Public Function XoaNullInt(ByVal s As String) As Integer
        Return CInt(Val(s))
    End Function

    Public Function DoiSoThanhThuChu(ByVal thu As DayOfWeek) As String
        Return TenThu(thu)
    End Function

    ''' <summary>The month's name; with amLich the lunar month's, in capitals (1 is Giêng, 12 is Chạp).</summary>
    Public Function DoiSoThanhThangChu(ByVal thang As Integer, Optional ByVal amLich As Boolean = False) As String
        If Not amLich Then Return TenThang(thang - 1)
        Select Case thang
            Case 1
                Return "THÁNG GIÊNG"
            Case 12
                Return "THÁNG CHẠP"
            Case Else
                Return TenThang(thang - 1).ToUpper
        End Select
    End Function
End Module
