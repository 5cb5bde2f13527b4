''' <summary>
''' Starts the SQL Server stand-in in this process on a free port, and gives each test a new
''' database made from the program's schema, with the connection globals pointing at it.
''' </summary>
Public Module CoSoDuLieu
    Public MayChu As SqlServerStandIn.TdsServer
    Public Const TaiKhoanMayChu As String = "sa"
    Public Const MatKhauMayChu As String = "BeerAgent@2024"
    Private soCSDL As Integer

    Public ReadOnly Property DiaChi As String
        Get
            Return "127.0.0.1," & MayChu.Port
        End Get
    End Property

    Public Sub TaoMoi()
        If MayChu Is Nothing Then
            Dim thuMuc As String = IO.Path.Combine(IO.Path.GetTempPath, "beeragent-tests-" & Process.GetCurrentProcess.Id)
            IO.Directory.CreateDirectory(thuMuc)
            MayChu = New SqlServerStandIn.TdsServer(0, TaiKhoanMayChu, MatKhauMayChu, thuMuc, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BeerAgent.sql"))
            MayChu.Start()
        End If
        soCSDL += 1
        servername = DiaChi
        databasename = "BeerAgentTest" & soCSDL
        taikhoankn = TaiKhoanMayChu
        matkhaukn = MatKhauMayChu
        connectstring = "Server=" & servername & ";Database=" & databasename & ";User Id=" & taikhoankn & ";Password=" & matkhaukn
        taikhoan = "Mặc định"
    End Sub

    Public Sub ChaySql(ByVal sql As String)
        Call New ClsDuLieu().ExeCuteNonquery(sql)
    End Sub

    ''' <summary>The settings row, as the settings form's insert writes it.</summary>
    Public Sub ThemThamSo(ByVal tenDonVi As String, ByVal thuMucSaoLuu As String)
        Dim dl As New ClsDuLieu
        Dim cot As String = "N'" & tenDonVi & "',N'Số 1',N'090',N'Huế',N'MST',N'STK',N'BH',N'TT',N'tk',N'" & dl.Encrypt("mk1") & "',N'tk2',N'" & dl.Encrypt("mk2") & "',N'p',N'q',N'r',N'ck',N'01GTKT',N'AA/24',N'',N'Tahoma',9.5,N'Arial',11,N'',N'255,1,2,3',N'255,4,5,6',90,2,4,N'Chữ hoa',N'Giảm dần',N'" & thuMucSaoLuu & "'"
        For i As Integer = 33 To 47
            cot &= "," & (i Mod 2)
        Next
        ChaySql("insert into tbl_confighethong values(" & cot & ")")
    End Sub

    Public Function Bang(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Call New SqlClient.SqlDataAdapter(sql, connectstring).Fill(dt)
        Return dt
    End Function
End Module
