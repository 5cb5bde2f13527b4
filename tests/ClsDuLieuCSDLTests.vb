''' <summary>
''' Exercises ClsDuLieu against a real database that the constructor rebuilds through
''' CoSoDuLieu.TaoMoi before every test, so rows inserted by one test never reach the next. The
''' tests cover next-code generation, reading and checking the connection file, loading the saved
''' settings or their defaults, matching dates by calendar day, and a failing statement surfacing as
''' SqlException.
''' </summary>
Public Class ClsDuLieuCSDLTests
    Private ReadOnly dl As New ClsDuLieu

    Public Sub New()
        CoSoDuLieu.TaoMoi()
    End Sub

    <Fact>
    Public Sub NextIdsFollowTheLargestNumericCode()
        ChaySql("insert into tbl_khachhang values(N'7',N'A',N'',N'','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_khachhang values(N'12',N'B',N'',N'','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_khachhang values(N'KL',N'C',N'',N'','',N'',N'','',N'',N'',0)")
        ' The codes 7, 12 and KL give 13, so the largest numeric value (12) is used, not the text
        ' maximum, and the non-numeric KL does not stop the count.
        Assert.Equal("13", dl.NextId2("tbl_khachhang", "makh"))
        ChaySql("insert into tbl_phieuxuat values(41,N'0000041','03/05/2024',N'7',N'Tiền mặt',0,3,2024,0,N'',N'X1',1,N'',N'',N'')")
        Assert.Equal(42, dl.NextIdNum("tbl_phieuxuat", "id"))
        ' With width 7, the next number 42 is left-padded with zeros to 0000042.
        Assert.Equal("0000042", dl.NextId("tbl_phieuxuat", "sophieu", 7))
        ChaySql("insert into tbl_mathang values(N'009',N'Bia',N'Thùng',1,2,N'L1')")
        ' The code width is a global that must be set before NextIdAuto; with 3, the code after
        ' 009 is 010.
        ts_lenmamh = 3
        Assert.Equal("010", dl.NextIdAuto("tbl_mathang", "mamh"))
        ' An empty table yields 1.
        Assert.Equal("1", dl.NextId2("tbl_nhanvien", "manv"))
    End Sub

    <Fact>
    Public Sub ShippedConnectFileIsReadAndItsLoginAccepted()
        ' The program reads connect.txt beside its own exe; under the test host that is the host's folder.
        Dim tep As String = IO.Path.Combine(Application.StartupPath, "connect.txt")
        ' The copy lives only for ReadConnect; the Finally removes it so later tests start without
        ' one.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "connect.txt"), tep, True)
        Try
            Assert.True(dl.ReadConnect())
        Finally
            IO.File.Delete(tep)
        End Try
        Assert.Equal("BeerAgent", databasename)
        Assert.True(dl.CheckConnect(CoSoDuLieu.DiaChi, databasename, taikhoankn, matkhaukn))
        ' Same server, database and user with a wrong password must be refused.
        Assert.False(dl.CheckConnect(CoSoDuLieu.DiaChi, databasename, taikhoankn, "sai"))
        Assert.Equal("Server=" & servername & ";Database=BeerAgent;User Id=" & taikhoankn & ";Password=" & matkhaukn, connectstring)
    End Sub

    <Fact>
    Public Sub LoadConfigReadsTheSavedRowAndDefaultsWithoutOne()
        ' No parameter row exists yet, so the loaded values are the defaults, such as ascending
        ' sort.
        dl.LoadConfig()
        Assert.Equal("Tăng dần", ts_kieusort)
        CoSoDuLieu.ThemThamSo("Đơn vị A", "/tmp")
        dl.LoadConfig()
        Assert.Equal("Đơn vị A", ts_tendonvi)
        Assert.Equal("mk1", dl.Decrypt(ts_matkhauhd))
        Assert.Equal(9.5F, ts_fontsize)
        Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb, ts_colorText.ToArgb)
        Assert.Equal(Color.FromArgb(255, 4, 5, 6).ToArgb, ts_colorGrid.ToArgb)
        Assert.Equal(4, ts_lenmamh)
        Assert.Equal("Giảm dần", ts_kieusort)
        Assert.Equal(1, ts_hienmasothue)
        Assert.Equal(0, ts_hienstk)
        Assert.Equal(1, ts_sdhddt)
    End Sub

    <Fact>
    Public Sub DateQueriesMatchTheDayAndNoOther()
        ChaySql("insert into tbl_phieuxuat values(1,N'1','03/05/2024',N'7',N'',0,3,2024,0,N'',N'X1',1,N'',N'',N'')")
        ChaySql("insert into tbl_phieuxuat values(2,N'2','03/05/2023',N'7',N'',0,3,2023,0,N'',N'X1',1,N'',N'',N'')")
        ' Row 2 is the same day a year earlier and row 3 is the next day, so only row 1 matches
        ' the style-101 text 03/05/2024.
        ChaySql("insert into tbl_phieuxuat values(3,N'3','03/06/2024 02:15:00',N'7',N'',0,3,2024,0,N'',N'X1',1,N'',N'',N'')")
        Dim dt As DataTable = Bang("select id, ngaylap from tbl_phieuxuat where CONVERT (VARCHAR(10), ngaylap, 101) = '03/05/2024'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(New Date(2024, 3, 5), dt.Rows(0)("ngaylap"))
    End Sub

    <Fact>
    Public Sub BadStatementThrowsSqlException()
        Assert.Throws(Of SqlClient.SqlException)(Sub() dl.ExeCuteNonquery("insert into tbl_khongco values(1)"))
    End Sub
End Class
