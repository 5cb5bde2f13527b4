''' <summary>
''' The added catalogue, information and system forms: categories, trucks, the log, the about
''' box, the connection dialog, activation, backup and restore.
''' </summary>
Public Class HeThongTests

    ''' <summary>
    ''' Fresh database and ascending sort before the form is built, so its list starts empty in a
    ''' known order.
    ''' </summary>
    Private Shared Function MoForm(Of T As {Form, New})() As T
        CoSoDuLieu.TaoMoi()
        ts_kieusort = "Tăng dần"
        Dim f As New T
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub LoaiHangOneDefaultPickerAndNoDeleteWhenUsed()
        GiaoDien.Chay(Sub()
                          Dim f = MoForm(Of frmLoaiHang)()
                          Using hop As New HopThoai()
                              For Each ten In {"Bia chai", "Bia lon"}
                                  f.cmdMoi.PerformClick()
                                  f.txtTenLoai.Text = ten
                                  f.chkMacDinh.Checked = True
                                  f.cmdLuu.PerformClick()
                              Next
                              ' A second category saved as default is refused; only one default is
                              ' allowed.
                              Assert.Contains("không thể mặc định cùng lúc 2", hop.DaHien.Last)
                              f.chkMacDinh.Checked = False
                              ' Saving again without default stores the second category.
                              f.cmdLuu.PerformClick()
                              f.cmdSua.PerformClick()
                              f.txtTenLoai.Text = "Bia lon 330"
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Sửa thành công", hop.DaHien.Last)
                              ' The renamed category is the non-default one, showing that the edit
                              ' touched the second row and not the first.
                              Assert.Equal("Bia lon 330", Bang("select tenloai from tbl_loaihang where macdinh=0").Rows(0)(0))
                              ' This product refers to the category code shown on the form, so
                              ' deleting that category must be refused and both rows stay.
                              ChaySql("insert into tbl_mathang values(N'01',N'Bia',N'Thùng',1,2,N'" & f.txtMaLoai.Text & "')")
                              f.cmdXoa.PerformClick()
                              Assert.Equal("Loại hàng hóa đã sử dụng trong danh mục hàng hóa không thể xóa", hop.DaHien.Last)
                              Assert.Equal(2, Bang("select * from tbl_loaihang").Rows.Count)
                          End Using
                          f.Close()
                          ' With bienchonloai set to mathang the form opens as a picker; after
                          ' choosing, tenloaichon holds the name, cochon is true and bienchonloai
                          ' is emptied.
                          bienchonloai = "mathang"
                          Dim chon As New frmLoaiHang
                          chon.Show()
                          ' In ascending order the second row is the renamed category.
                          chon.GridView1.FocusedRowHandle = 1
                          chon.cmdChon.PerformClick()
                          Assert.True(cochon)
                          Assert.Equal("Bia lon 330", tenloaichon)
                          Assert.Equal("", bienchonloai)
                      End Sub)
    End Sub

    <Fact>
    Public Sub XeTaiSavedEditedDeletedAndLogListed()
        GiaoDien.Chay(Sub()
                          Dim f = MoForm(Of frmXeTai)()
                          ' OK for the save and edit messages, Yes to confirm the delete.
                          Using hop As New HopThoai(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
                              f.cmdMoi.PerformClick()
                              f.txtTenXe.Text = "Hyundai"
                              f.txtBienSo.Text = "43C-123.45"
                              f.cmdLuu.PerformClick()
                              f.cmdSua.PerformClick()
                              f.txtBienSo.Text = "43C-999.99"
                              f.cmdLuu.PerformClick()
                              Assert.Equal("43C-999.99", Bang("select bienso from tbl_xetai").Rows(0)(0))
                              f.cmdXoa.PerformClick()
                              Assert.Equal(0, Bang("select * from tbl_xetai").Rows.Count)
                          End Using
                          f.Close()
                          ' The log form lists earlier entries; the deleted truck's plate, last
                          ' edited to 43C-999.99, must appear in the old-content column.
                          Dim nk As New frmNhatKy
                          nk.Show()
                          Assert.True(nk.GridView1.RowCount >= 1)
                          ' All cells of the column are joined into one string so a single
                          ' Contains covers every row.
                          Assert.Contains("43C-999.99", String.Join("|", Enumerable.Range(0, nk.GridView1.RowCount).Select(Function(i) nk.GridView1.GetRowCellValue(i, "Nội dung cũ"))))
                          nk.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub GioiThieuShowsNameAndVersion()
        GiaoDien.Chay(Sub()
                          tenphanmem = "Beer agent obtavio"
                          Dim f As New frmGioiThieu
                          f.Show()
                          Assert.Equal("Beer agent obtavio", f.txtTenPhanMem.Text)
                          ' The version shown is the assembly version of the program.
                          Assert.Equal(GetType(frmGioiThieu).Assembly.GetName.Version.ToString, f.txtPhienBan.Text)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub CauHinhKetNoiRefusesWrongPasswordAndSavesWhatReadConnectReads()
        GiaoDien.Chay(Sub()
                          Dim f = MoForm(Of frmCauHinhKetNoi)()
                          ' connect.txt is written beside the startup path; the Finally deletes it
                          ' so no later test reads it.
                          Dim tep As String = IO.Path.Combine(Application.StartupPath, "connect.txt")
                          Try
                              Using hop As New HopThoai()
                                  f.txtMatKhau.Text = "sai"
                                  ' A wrong server password must leave no file behind.
                                  f.cmdLuu.PerformClick()
                                  Assert.False(IO.File.Exists(tep))
                                  ' With the server password from CoSoDuLieu the test fixture, the
                                  ' save succeeds and writes the file.
                                  f.txtMatKhau.Text = CoSoDuLieu.MatKhauMayChu
                                  f.txtCSDL.Text = "BeerAgentKhac"
                                  f.cmdLuu.PerformClick()
                                  Assert.Equal("Lưu cấu hình kết nối thành công", hop.DaHien.Last)
                              End Using
                              ' Clearing databasename first proves ReadConnect fills it from the
                              ' file and not from a leftover value.
                              databasename = ""
                              Assert.True(New ClsDuLieu().ReadConnect())
                              Assert.Equal("BeerAgentKhac", databasename)
                              ' The server written is the one the dialog held, CoSoDuLieu.DiaChi.
                              Assert.Equal(CoSoDuLieu.DiaChi, servername)
                          Finally
                              IO.File.Delete(tep)
                          End Try
                      End Sub)
    End Sub

    <Fact>
    Public Sub KichHoatRefusesAKeyAndStoresNothing()
        GiaoDien.Chay(Sub()
                          ' A unique program name makes the registry path unique, so the check
                          ' cannot hit a key left by another run.
                          tenphanmem = "Beer agent test " & Guid.NewGuid.ToString("N")
                          unkey = DoiDonVi.GetCPUID()
                          Dim f As New frmKichHoat
                          f.Show()
                          Using hop As New HopThoai()
                              f.txtSoBanQuyen.Text = "ABCDE-12345-FGHIJ"
                              f.cmdDangKy.PerformClick()
                              Assert.Equal("Số bản quyền không hợp lệ", hop.DaHien.Last)
                          End Using
                          ' A refused key must leave no registry key under the path built from the
                          ' program name.
                          Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("System\CurrentControlSet\Control\Nettransfer\Session" & tenphanmem))
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub BackupThenRestoreBringsBackTheEarlierRows()
        GiaoDien.Chay(Sub()
                          CoSoDuLieu.TaoMoi()
                          ' A unique temp folder that does not exist yet, so the first backup
                          ' attempt has no destination.
                          Dim thuMuc As String = IO.Path.Combine(IO.Path.GetTempPath, "bak" & Guid.NewGuid.ToString("N"))
                          ChaySql("insert into tbl_khachhang values(N'1',N'Cũ',N'',N'','',N'',N'','',N'',N'',0)")
                          ts_pathsaoluu = thuMuc
                          Dim sl As New frmSaoLuu
                          sl.Show()
                          Using hop As New HopThoai()
                              sl.cmdSaoLuu.PerformClick()
                              ' Backup is refused while the folder is missing; creating it lets
                              ' the second attempt succeed.
                              Assert.Equal("Không tìm thấy đường dẫn sao lưu dữ liệu", hop.DaHien.Last)
                              IO.Directory.CreateDirectory(thuMuc)
                              sl.cmdSaoLuu.PerformClick()
                              Assert.StartsWith("Sao lưu dữ liệu thành công", hop.DaHien.Last)
                          End Using
                          sl.Close()
                          ' Exactly one .bak file must have been produced.
                          Dim tepBak As String = IO.Directory.GetFiles(thuMuc, "*.bak").Single
                          ' This row is added after the backup, so a working restore must remove
                          ' it.
                          ChaySql("insert into tbl_khachhang values(N'2',N'Mới',N'',N'','',N'',N'','',N'',N'',0)")
                          Dim ph As New frmPhucHoi
                          ph.Show()
                          ' Yes confirms the restore question.
                          Using hop As New HopThoai(DialogResult.Yes)
                              ph.txtTapTin.Text = tepBak
                              ph.cmdPhucHoi.PerformClick()
                              Assert.Equal("Phục hồi dữ liệu thành công", hop.DaHien.Last)
                          End Using
                          ph.Close()
                          Dim dt = Bang("select tenkh from tbl_khachhang")
                          ' Only the row that existed at backup time remains.
                          Assert.Equal(1, dt.Rows.Count)
                          Assert.Equal("Cũ", dt.Rows(0)(0))
                      End Sub)
    End Sub
End Class
