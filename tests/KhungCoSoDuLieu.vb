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

    Public Function Bang(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Call New SqlClient.SqlDataAdapter(sql, connectstring).Fill(dt)
        Return dt
    End Function
End Module
