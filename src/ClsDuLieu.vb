''' <summary>
''' Data access on the program's database (connectstring), the connection file connect.txt and
''' the settings row of tbl_confighethong.
''' </summary>
Public Class ClsDuLieu

    ''' <summary>
    ''' Both ReadConnect, for the shared connectstring, and CheckConnect, for a trial connection,
    ''' build their string here, so a tested setting and a saved one take the same form.
    ''' </summary>
    Private Shared Function ChuoiKetNoi(ByVal server As String, ByVal db As String, ByVal user As String, ByVal pwd As String) As String
        Return "Server=" & server & ";Database=" & db & ";User Id=" & user & ";Password=" & pwd
    End Function

    'Câu lệnh với các tham số, thamso gồm từng cặp tên, giá trị
    Private Shared Function LenhSQL(ByVal conn As SqlClient.SqlConnection, ByVal sql As String, ByVal thamso() As Object) As SqlClient.SqlCommand
        ' The parameters come as name, value pairs, e.g. {"@manv", "0001"} adds one parameter. The
        ' loop steps by 2 and stops at Length - 2, so an empty array adds none and a lone trailing
        ' name is ignored.
        Dim cmd As New SqlClient.SqlCommand(sql, conn)
        For i As Integer = 0 To thamso.Length - 2 Step 2
            cmd.Parameters.AddWithValue(thamso(i), thamso(i + 1))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Returns an open reader. Each reader has its own connection, closed with the reader, so
    ''' readers may nest.
    ''' </summary>
    Public Function ExeCuteReader(ByVal sql As String, ByVal ParamArray thamso() As Object) As SqlClient.SqlDataReader
        ' A new connection is opened from connectstring on every call, so ReadConnect must have
        ' set it first. CloseConnection hands the connection to the reader, so the caller must
        ' close or dispose the reader to free it.
        Dim conn As New SqlClient.SqlConnection(connectstring)
        conn.Open()
        Return LenhSQL(conn, sql, thamso).ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    Public Sub ExeCuteNonquery(ByVal sql As String, ByVal ParamArray thamso() As Object)
        ' The Using block closes the connection even when the command throws, and the exception
        ' still reaches the caller.
        Using conn As New SqlClient.SqlConnection(connectstring)
            conn.Open()
            LenhSQL(conn, sql, thamso).ExecuteNonQuery()
        End Using
    End Sub

    'Câu lệnh select có trả về dòng nào không
    Public Function CoDong(ByVal sql As String, ByVal ParamArray thamso() As Object) As Boolean
        ' Disposing the reader also closes its connection through CloseConnection. The result is
        ' True when at least one row comes back.
        Using dr As SqlClient.SqlDataReader = ExeCuteReader(sql, thamso)
            Return dr.Read
        End Using
    End Function

    'Ghi nhật ký: thời gian, tài khoản, thao tác, giá trị cũ, giá trị mới
    Public Sub GhiNhatKy(ByVal thaotac As String, ByVal cu As String, ByVal moi As String)
        ' The values go in by position, so they must follow the column order of tbl_nhatky. Before
        ' anyone logs in, taikhoan can be Nothing and is written as an empty string.
        ExeCuteNonquery("insert into tbl_nhatky values(@thoigian, @taikhoan, @thaotac, @cu, @moi)", "@thoigian", Now, "@taikhoan", If(taikhoan, ""), "@thaotac", thaotac, "@cu", cu, "@moi", moi)
    End Sub

    'Giá trị số lớn nhất của cột (bỏ qua mã không phải số)
    Private Function MaxSo(ByVal bang As String, ByVal cot As String) As Long
        ' Starting at 0 means an empty table, or one with no purely numeric codes, gives 0, so the
        ' next code becomes 1.
        Dim max As Long = 0
        Dim dr As SqlClient.SqlDataReader = ExeCuteReader("select [" & cot & "] from [" & bang & "]")
        While dr.Read
            Dim s As String = dr.GetValue(0).ToString.Trim
            ' Only all-digit values under 18 characters are taken, so CLng cannot overflow. For
            ' example, codes "00041", "A12" and "7" give 41.
            If s <> "" AndAlso s.All(AddressOf Char.IsDigit) AndAlso s.Length < 18 AndAlso CLng(s) > max Then max = CLng(s)
        End While
        ' Closing the reader also closes the connection it opened.
        dr.Close()
        Return max
    End Function

    'Mã kế tiếp, đủ số chữ số (0000042)
    Public Function NextId(ByVal bang As String, ByVal cot As String, ByVal dodai As Integer) As String
        ' With a maximum of 41 and dodai 7 this returns "0000042". PadLeft never cuts, so a number
        ' longer than dodai keeps all of its digits.
        Return (MaxSo(bang, cot) + 1).ToString.PadLeft(dodai, "0"c)
    End Function

    Public Function NextId2(ByVal bang As String, ByVal cot As String) As String
        Return (MaxSo(bang, cot) + 1).ToString
    End Function

    'Mã mặt hàng kế tiếp, theo độ dài mã trong tham số hệ thống
    Public Function NextIdAuto(ByVal bang As String, ByVal cot As String) As String
        ' The width is ts_lenmamh, which LoadConfig sets and which defaults to 5, so LoadConfig
        ' must run before codes are made.
        Return NextId(bang, cot, ts_lenmamh)
    End Function

    Public Function NextIdNum(ByVal bang As String, ByVal cot As String) As Integer
        ' The Long narrows to Integer here, so a maximum above Integer.MaxValue - 1 raises an
        ' OverflowException.
        Return MaxSo(bang, cot) + 1
    End Function

    ''' <summary>
    ''' Reads connect.txt beside the program: server, database, login and password, one a line.
    ''' </summary>
    Public Function ReadConnect() As Boolean
        Dim dong() As String
        ' Any read failure returns False and leaves the connection globals as they were.
        Try
            dong = IO.File.ReadAllLines(Application.StartupPath & "\connect.txt")
        Catch ex As Exception
            Return False
        End Try
        ' At least four lines are needed, and the first three must hold text. The password line
        ' may be blank.
        If dong.Length < 4 OrElse dong(0).Trim = "" OrElse dong(1).Trim = "" OrElse dong(2).Trim = "" Then Return False
        servername = dong(0).Trim
        databasename = dong(1).Trim
        taikhoankn = dong(2).Trim
        ' The password is not trimmed, so leading and trailing spaces stay part of it.
        matkhaukn = dong(3)
        connectstring = ChuoiKetNoi(servername, databasename, taikhoankn, matkhaukn)
        Return True
    End Function

    Public Function CheckConnect(ByVal server As String, ByVal db As String, ByVal user As String, ByVal pwd As String) As Boolean
        Try
            ' The connection is opened and closed at once, only to test the values. The globals
            ' are not changed, and any exception means False.
            Using conn As New SqlClient.SqlConnection(ChuoiKetNoi(server, db, user, pwd))
                conn.Open()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function IsConnectionAvailable() As Boolean
        ' This reports only whether some network interface is up. It says nothing about whether
        ' the database server can be reached.
        Return Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
    End Function

    ''' <summary>
    ''' Fills every ts_* setting from the row of tbl_confighethong, or with defaults when the
    ''' table is empty. The passwords stay encrypted.
    ''' </summary>
    Public Sub LoadConfig()
        Dim dr As SqlClient.SqlDataReader = ExeCuteReader("select * from tbl_confighethong")
        ' Only the first row is read. When co is False, every field gets its default instead.
        Dim co As Boolean = dr.Read
        ' Both lambdas read from the open reader, so they must all run before dr.Close below. A
        ' NULL column reads as empty text, and Val turns that into 0.
        Dim chu = Function(cot As String) If(co, dr(cot).ToString, "")
        Dim so = Function(cot As String, macdinh As Double) If(co, Val(dr(cot).ToString), macdinh)
        ts_tendonvi = chu("tendv")
        ts_diachidonvi = chu("diachidv")
        ts_dienthoaidv = chu("dienthoaidv")
        ts_diadanh = chu("diadanh")
        ts_mstdv = chu("mstdv")
        ts_stkdv = chu("stkdv")
        ts_tenbanhang = chu("tenbanhang")
        ts_tenthutruong = chu("tenthutruong")
        ts_taikhoanhd = chu("taikhoanhd")
        ts_matkhauhd = chu("matkhauhd")
        ts_taikhoanph = chu("taikhoanph")
        ts_matkhauph = chu("matkhauph")
        ts_servicepublish = chu("chuoiservicepublish")
        ts_serviceprotalcal = chu("chuoiserviceprotalcal")
        ts_servicebusiness = chu("chuoiservicebusiness")
        ts_chukyso = chu("chukyso")
        ts_mauhd = chu("mauhd")
        ts_khhd = chu("khhd")
        ts_pathbackground = chu("duongdanhinhnen")
        ts_fontName = chu("fontname")
        ts_fontsize = so("fontsize", 9)
        ts_fontNamerp = chu("fontnamerp")
        ts_fontsizerp = so("fontsizerp", 9)
        ts_pathlogo = chu("logo")
        ' When a row exists, the stored colours must have the "A,R,G,B" form that GetColor
        ' expects.
        ts_colorText = If(co, GetColor(chu("colortext")), Color.LightYellow)
        ts_colorGrid = If(co, GetColor(chu("colorgrid")), Color.LightSkyBlue)
        ts_phantramviewrp = so("phantramviewrp", 100)
        ts_sole = so("sole", 0)
        ts_lenmamh = so("lenmamh", 5)
        ts_dinhdangvb = If(co, chu("dinhdangvb"), "Bình thường")
        ts_kieusort = If(co, chu("kieusort"), "Tăng dần")
        ts_pathsaoluu = chu("pathsaoluu")
        ts_hienmasothue = so("hienmst", 0)
        ts_hienstk = so("hienstk", 0)
        ts_hientenbanhang = so("hientenbanhang", 0)
        ts_hiententhutruong = so("hiententhutruong", 0)
        ts_trukhohang = so("trukhohang", 0)
        ts_trukhohd = so("trukhohd", 0)
        ts_bbnhapsolo = so("nhapsolo", 0)
        ts_bbnhaphandung = so("nhaphandung", 0)
        ts_chopepnhapngay = so("chophepnhapngay", 0)
        ts_nhapgia = so("nhapgia", 0)
        ts_dangnhap = so("dangnhap", 0)
        ts_tinhsolamtron = so("tinhsolamtron", 0)
        ts_tinhgiaxuat = so("tinhgiaxuat", 0)
        ts_rangbuottienmat = so("rangbuottienmat", 0)
        ts_sdhddt = so("sdhddt", 0)
        dr.Close()
    End Sub

    ''' <summary>
    ''' A new provider is built on each call, with a key taken from the MD5 hash of a fixed phrase.
    ''' ECB mode uses no IV, so the same text always encrypts to the same Base64.
    ''' </summary>
    Private Shared Function MaHoa() As Security.Cryptography.TripleDESCryptoServiceProvider
        Dim des As New Security.Cryptography.TripleDESCryptoServiceProvider
        des.Key = New Security.Cryptography.MD5CryptoServiceProvider().ComputeHash(Text.Encoding.UTF8.GetBytes("Beer agent"))
        des.Mode = Security.Cryptography.CipherMode.ECB
        Return des
    End Function

    Public Function Encrypt(ByVal chuoi As String) As String
        ' Nothing is encrypted as empty text, and the result is Base64.
        Dim b() As Byte = Text.Encoding.UTF8.GetBytes(If(chuoi, ""))
        Return Convert.ToBase64String(MaHoa.CreateEncryptor.TransformFinalBlock(b, 0, b.Length))
    End Function

    Public Function Decrypt(ByVal chuoi As String) As String
        ' Empty input gives empty output without decrypting. Text that is not valid Base64 makes
        ' FromBase64String throw.
        If chuoi = "" Then Return ""
        Dim b() As Byte = Convert.FromBase64String(chuoi)
        Return Text.Encoding.UTF8.GetString(MaHoa.CreateDecryptor.TransformFinalBlock(b, 0, b.Length))
    End Function

    'Màu dạng "A,R,G,B"
    Public Function GetColor(ByVal argb As String) As Color
        ' Four comma-separated parts are required, e.g. "255,173,216,230". Fewer parts throw
        ' IndexOutOfRangeException, and a part outside 0 to 255 makes FromArgb throw.
        Dim s() As String = argb.Split(","c)
        Return Color.FromArgb(Val(s(0)), Val(s(1)), Val(s(2)), Val(s(3)))
    End Function

    'Tên nhân viên theo mã
    Public Function Laytendangnhap(ByVal manv As String) As String
        Using dr As SqlClient.SqlDataReader = ExeCuteReader("select hoten from tbl_nhanvien where manv=@manv", "@manv", If(manv, ""))
            ' An empty string is returned when no employee has that code.
            Return If(dr.Read, dr.GetString(0), "")
        End Using
    End Function
End Class
