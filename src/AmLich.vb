''' <summary>
''' What LayThongTin tells of a day: its lunar date and the details that Form1 shows.
''' </summary>
Public Structure ThongTinNgay
    Public NgayAL As Integer
    Public ThangAL As Integer
    Public ThangNhuan As Boolean
    Public ThangThieu As Boolean
    Public CanChiNgay As String
    Public CanChiThang As String
    Public CanChiNam As String
    Public Tiet As String
    Public HoangHac As String
    Public Truc As String
    Public Sao As String
    Public GioDauNgay As String
    Public GioHoangDao As String
End Structure

''' <summary>
''' The Vietnamese lunar calendar, on local days of UTC+7. New moons are Meeus's mean new moon with
''' its main periodic terms; the sun's apparent longitude is his low-accuracy formula.
''' </summary>
Module AmLich

    Private Const MUI_GIO As Double = 7 / 24
    Private ReadOnly Can() As String = {"Giáp", "Ất", "Bính", "Đinh", "Mậu", "Kỷ", "Canh", "Tân", "Nhâm", "Quý"}
    Private ReadOnly Chi() As String = {"Tý", "Sửu", "Dần", "Mão", "Thìn", "Tỵ", "Ngọ", "Mùi", "Thân", "Dậu", "Tuất", "Hợi"}
    Private ReadOnly TietKhi() As String = {"Xuân phân", "Thanh minh", "Cốc vũ", "Lập hạ", "Tiểu mãn", "Mang chủng",
        "Hạ chí", "Tiểu thử", "Đại thử", "Lập thu", "Xử thử", "Bạch lộ", "Thu phân", "Hàn lộ", "Sương giáng", "Lập đông",
        "Tiểu tuyết", "Đại tuyết", "Đông chí", "Tiểu hàn", "Đại hàn", "Lập xuân", "Vũ thủy", "Kinh trập"}
    Private ReadOnly TenTruc() As String = {"Kiến", "Trừ", "Mãn", "Bình", "Định", "Chấp", "Phá", "Nguy", "Thành", "Thu", "Khai", "Bế"}
    Private ReadOnly TenSao() As String = {"Giác", "Cang", "Đê", "Phòng", "Tâm", "Vĩ", "Cơ", "Đẩu", "Ngưu", "Nữ", "Hư", "Nguy",
        "Thất", "Bích", "Khuê", "Lâu", "Vị", "Mão", "Tất", "Chủy", "Sâm", "Tỉnh", "Quỷ", "Liễu", "Tinh", "Trương", "Dực", "Chẩn"}
    ' Positions in the cycle of twelve spirits (Thanh Long at 0) that are Hoàng đạo.
    Private ReadOnly HoangDao() As Integer = {0, 1, 4, 5, 7, 10}

    ''' <summary>
    ''' Fills info for the day ngay. The script control is handed on by the callers; nothing runs
    ''' through it.
    ''' </summary>
    Public Sub LayThongTin(ByVal ngay As Date, ByRef info As ThongTinNgay, ByVal sc As AxMSScriptControl.AxScriptControl)
        Dim jd As Integer = SoNgayJulius(ngay)
        Dim k As Integer = SocTruoc(jd)

        ' The month 11 that opens the lunar year's run up to the next month 11.
        Dim nam As Integer = ngay.Year
        Dim k11 As Integer = Thang11(nam)
        If k11 > k Then
            nam -= 1
            k11 = Thang11(nam)
        End If
        Dim n As Integer = k - k11
        Dim thang As Integer = n + 11
        Dim nhuan As Integer = 13
        If Thang11(nam + 1) - k11 = 13 Then
            ' The first month after month 11 that holds no major term is leap.
            nhuan = 1
            While CungMatTroi(NgaySoc(k11 + nhuan)) <> CungMatTroi(NgaySoc(k11 + nhuan + 1))
                nhuan += 1
            End While
            If n >= nhuan Then thang -= 1
        End If
        If thang > 12 Then thang -= 12
        Dim namAL As Integer = If(n < 3 AndAlso thang >= 11, nam, nam + 1)

        Dim dauThang As Integer = NgaySoc(k)
        info.NgayAL = jd - dauThang + 1
        info.ThangAL = thang
        info.ThangNhuan = (n = nhuan)
        info.ThangThieu = (NgaySoc(k + 1) - dauThang = 29)

        Dim canNgay As Integer = (jd + 9) Mod 10
        Dim chiNgay As Integer = (jd + 1) Mod 12
        Dim chiThang As Integer = (thang + 1) Mod 12
        info.CanChiNgay = Can(canNgay) + " " + Chi(chiNgay)
        info.CanChiThang = Can((namAL * 12 + thang + 3) Mod 10) + " " + Chi(chiThang)
        info.CanChiNam = Can((ngay.Year + 6) Mod 10) + " " + Chi((ngay.Year + 8) Mod 12)

        ' The solar term in force at the end of the day.
        Dim L As Double = KinhDoMatTroi(jd + 0.5 - MUI_GIO)
        info.Tiet = TietKhi(CInt(Math.Floor(L / 15)))
        ' The solar-term month's branch: Dần from Lập xuân (315°), then one more every 30°.
        Dim chiThangTiet As Integer = (CInt(Math.Floor((L + 45) / 30)) + 2) Mod 12
        info.Truc = TenTruc(Du12(chiNgay - chiThangTiet))
        info.Sao = TenSao((jd + 11) Mod 28)
        info.HoangHac = If(LaHoangDao(chiNgay - 2 * chiThang - 8), "Hoàng đạo", "Hắc đạo")
        info.GioDauNgay = Can((2 * canNgay) Mod 10) + " Tý"

        Dim gio As New List(Of String)
        For h As Integer = 0 To 11
            If LaHoangDao(h - 2 * chiNgay - 8) Then gio.Add(Chi(h) & " (" & (2 * h + 23) Mod 24 & "-" & 2 * h + 1 & ")")
        Next
        info.GioHoangDao = String.Join(", ", gio)
    End Sub

    ''' <summary>The Julian day number (1 Jan 2000 is 2451545).</summary>
    Private Function SoNgayJulius(ByVal ngay As Date) As Integer
        Return CInt((ngay.Date - New Date(2000, 1, 1)).TotalDays) + 2451545
    End Function

    Private Function Du12(ByVal n As Integer) As Integer
        Return ((n Mod 12) + 12) Mod 12
    End Function

    ''' <summary>Whether the spirit at this distance from Thanh Long is Hoàng đạo.</summary>
    Private Function LaHoangDao(ByVal viTri As Integer) As Boolean
        Return Array.IndexOf(HoangDao, Du12(viTri)) >= 0
    End Function

    Private Function Rad(ByVal doGoc As Double) As Double
        Return doGoc * Math.PI / 180
    End Function

    ''' <summary>The local day (UTC+7) of new moon number k, counted from that of 6 Jan 2000.</summary>
    Private Function NgaySoc(ByVal k As Integer) As Integer
        Dim T As Double = k / 1236.85
        Dim E As Double = 1 - 0.002516 * T - 0.0000074 * T * T
        Dim M As Double = Rad(2.5534 + 29.1053567 * k - 0.0000014 * T * T)
        Dim Mp As Double = Rad(201.5643 + 385.81693528 * k + 0.0107582 * T * T)
        Dim F As Double = Rad(160.7108 + 390.67050284 * k - 0.0016118 * T * T)
        Dim Om As Double = Rad(124.7746 - 1.56375588 * k + 0.0020672 * T * T)
        Dim jde As Double = 2451550.09766 + 29.530588861 * k + 0.00015437 * T * T
        jde += -0.4072 * Math.Sin(Mp) + 0.17241 * E * Math.Sin(M) + 0.01608 * Math.Sin(2 * Mp) _
            + 0.01039 * Math.Sin(2 * F) + 0.00739 * E * Math.Sin(Mp - M) - 0.00514 * E * Math.Sin(Mp + M) _
            + 0.00208 * E * E * Math.Sin(2 * M) - 0.00111 * Math.Sin(Mp - 2 * F) - 0.00057 * Math.Sin(Mp + 2 * F) _
            + 0.00056 * E * Math.Sin(2 * Mp + M) - 0.00042 * Math.Sin(3 * Mp) + 0.00042 * E * Math.Sin(M + 2 * F) _
            + 0.00038 * E * Math.Sin(M - 2 * F) - 0.00024 * E * Math.Sin(2 * Mp - M) - 0.00017 * Math.Sin(Om)
        Return CInt(Math.Floor(jde + 0.5 + MUI_GIO))
    End Function

    ''' <summary>The number of the last new moon whose local day is on or before day jd.</summary>
    Private Function SocTruoc(ByVal jd As Integer) As Integer
        Dim k As Integer = CInt(Math.Floor((jd - 2451550.1) / 29.530588853))
        While NgaySoc(k + 1) <= jd
            k += 1
        End While
        While NgaySoc(k) > jd
            k -= 1
        End While
        Return k
    End Function

    ''' <summary>The new moon that opens month 11 of year nam, the month that holds the December solstice.</summary>
    Private Function Thang11(ByVal nam As Integer) As Integer
        Dim k As Integer = SocTruoc(SoNgayJulius(New Date(nam, 12, 31)))
        If CungMatTroi(NgaySoc(k)) >= 9 Then k -= 1
        Return k
    End Function

    ''' <summary>The 30° sector (0 from 0°) that the sun is in at the start of local day jd.</summary>
    Private Function CungMatTroi(ByVal jd As Integer) As Integer
        Return CInt(Math.Floor(KinhDoMatTroi(jd - 0.5 - MUI_GIO) / 30))
    End Function

    ''' <summary>The sun's apparent longitude in degrees, 0 to 360, at Julian day jd (UT).</summary>
    Private Function KinhDoMatTroi(ByVal jd As Double) As Double
        Dim T As Double = (jd - 2451545) / 36525
        Dim M As Double = Rad(357.52911 + 35999.05029 * T - 0.0001537 * T * T)
        Dim C As Double = (1.914602 - 0.004817 * T - 0.000014 * T * T) * Math.Sin(M) _
            + (0.019993 - 0.000101 * T) * Math.Sin(2 * M) + 0.000289 * Math.Sin(3 * M)
        Dim L As Double = 280.46646 + 36000.76983 * T + 0.0003032 * T * T + C _
            - 0.00569 - 0.00478 * Math.Sin(Rad(125.04 - 1934.136 * T))
        Return L - 360 * Math.Floor(L / 360)
    End Function
End Module
