''' <summary>
''' Start-up behind the licence check, exit with its backup question, the open forms as tabs of the
''' main window, and Hàng hóa.
''' </summary>
Public Class KhoiDongTests

    ' The program reads connect.txt beside its own exe; under the test host that is the host's folder.
    Private Shared Function GhiConnect() As String
        ' Writes the current connection globals one per line in the order server, database, user,
        ' password; the caller deletes the returned path when done.
        Dim tep As String = IO.Path.Combine(Application.StartupPath, "connect.txt")
        IO.File.WriteAllLines(tep, {servername, databasename, taikhoankn, matkhaukn})
        Return tep
    End Function

    <Fact>
    Public Sub StartWithoutLicenceEndsInTrialAndExitAsksAboutBackup()
        GiaoDien.Chay(Sub()
                          ' A fresh database, then a parameter row naming the unit and pointing
                          ' backups at a new empty folder, so the exit backup can be counted.
                          CoSoDuLieu.TaoMoi()
                          Dim thuMuc As String = IO.Path.Combine(IO.Path.GetTempPath, "bak" & Guid.NewGuid.ToString("N"))
                          IO.Directory.CreateDirectory(thuMuc)
                          CoSoDuLieu.ThemThamSo("Đại lý bia Sao Mai", thuMuc)
                          Dim tep As String = GhiConnect()
                          Try
                              ' No licence key may exist for the program name, so start-up must
                              ' take the unlicensed path.
                              Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("System\CurrentControlSet\Control\Nettransfer\Session" & "Beer agent obtavio"))
                              ' Yes answers the registration question, and KhiHien closes the
                              ' activation form once it appears so start-up can carry on into
                              ' trial mode.
                              Using hop As New HopThoai(DialogResult.Yes)
                                  hop.KhiHien("frmKichHoat", Sub(f) f.Close())
                                  Beer_agent.My.MyProject.Forms.frmMain.Show()
                                  ' DaHien must hold exactly the question text then the activation
                                  ' form's name, in that order, with no other dialog in between.
                                  Assert.Equal({"Phần mềm chưa được đăng ký. Bạn có muốn đăng ký bản quyền hoặc chạy thử không?", "frmKichHoat"}, hop.DaHien)
                              End Using
                              ' With no licence stored, the status bar shows trial mode, zero days
                              ' left in dark red, the unit name from the parameter row and the
                              ' default account.
                              Assert.Equal("Bản dùng thử", Beer_agent.My.MyProject.Forms.frmMain.lblLoaibq.Caption)
                              Assert.Equal("Hạn dùng: 0", Beer_agent.My.MyProject.Forms.frmMain.lblsongay.Caption)
                              Assert.Equal(Color.DarkRed, Beer_agent.My.MyProject.Forms.frmMain.lblsongay.ItemAppearance.Normal.BackColor)
                              Assert.Equal("Cấp cho: Đại lý bia Sao Mai", Beer_agent.My.MyProject.Forms.frmMain.lblDonVi.Caption)
                              Assert.Equal("Tài khoản: Mặc định", Beer_agent.My.MyProject.Forms.frmMain.lblUser.Caption)
                              ' Cancel on the first close keeps the window open, proven by Visible
                              ' staying true; Yes on the second close goes on to the backup.
                              Using hop As New HopThoai(DialogResult.Cancel, DialogResult.Yes)
                                  Beer_agent.My.MyProject.Forms.frmMain.Close()
                                  Assert.True(Beer_agent.My.MyProject.Forms.frmMain.Visible)
                                  Beer_agent.My.MyProject.Forms.frmMain.Close()
                              End Using
                              ' Exactly one backup file in the configured folder and one matching
                              ' log entry show the exit backup ran once.
                              Assert.Single(IO.Directory.GetFiles(thuMuc, "*.bak"))
                              Assert.Equal(1, Bang("select * from tbl_nhatky where thaotac=N'Sao lưu dữ liệu mặc định'").Rows.Count)
                          Finally
                              IO.File.Delete(tep)
                          End Try
                      End Sub)
    End Sub

    <Fact>
    Public Sub OpenFormsAreTabsOfTheMainWindowAndComeBackFillingIt()
        GiaoDien.Chay(Sub()
                          CoSoDuLieu.TaoMoi()
                          ' The temp folder as backup path; the exit question is answered No at
                          ' the end, so no backup is made there.
                          CoSoDuLieu.ThemThamSo("Đại lý bia Sao Mai", IO.Path.GetTempPath)
                          Dim tep As String = GhiConnect()
                          Dim main = Beer_agent.My.MyProject.Forms.frmMain
                          Try
                              Using hop As New HopThoai(DialogResult.Yes)
                                  hop.KhiHien("frmKichHoat", Sub(f) f.Close())
                                  main.Show()
                              End Using
                              ' The MDI client area is the rectangle every child must fill
                              ' exactly.
                              Dim vung As MdiClient = main.Controls.OfType(Of MdiClient).Single
                              ' Screen position of the main window's client origin, compared on
                              ' each check.
                              Dim goc As Point = main.PointToScreen(Point.Empty)
                              Dim the As TabControl = Nothing
                              ' After pumping pending messages, each check requires the form to be
                              ' the active child, to fill the client area, and its tab to be
                              ' selected under the form's own title.
                              Dim dayDu = Sub(f As Form)
                                              Application.DoEvents()
                                              Assert.Same(f, main.ActiveMdiChild)
                                              Assert.Equal(goc, main.PointToScreen(Point.Empty))   ' no maximised child's buttons above the bars
                                              Assert.Equal(vung.ClientRectangle, f.Bounds)
                                              Assert.Equal(f.Text, the.SelectedTab.Text)
                                          End Sub
                              ' The tab control exists only once a child is open, so it is looked
                              ' up after the first form is shown.
                              main.barBanRa.PerformClick()
                              the = main.Controls.OfType(Of TabControl).Single
                              main.mnNhanVien.PerformClick()
                              dayDu(Beer_agent.My.MyProject.Forms.frmNhanVien)
                              main.barBanRa.PerformClick()
                              Dim px = Beer_agent.My.MyProject.Forms.frmPhieuXuat
                              dayDu(px)
                              px.cmdMoi.PerformClick()
                              ' On an empty slip table the first slip number is 0000001.
                              Assert.Equal("0000001", px.txtSoPhieu.Text)
                              main.mnNhanVien.PerformClick()
                              dayDu(Beer_agent.My.MyProject.Forms.frmNhanVien)
                              ' Choosing the first tab must bring the sales form back active and
                              ' filling the area.
                              the.SelectedIndex = 0
                              dayDu(px)
                              ' Closing a child removes its tab, leaving only the sales form's
                              ' tab.
                              Beer_agent.My.MyProject.Forms.frmNhanVien.Close()
                              Application.DoEvents()
                              Assert.Equal({px.Text}, the.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                              px.Close()
                              Application.DoEvents()
                              ' When the last child closes, the tabbed manager is detached and the
                              ' tab control is gone.
                              Assert.Null(main.XtraTabbedMdiManager1.MdiParent)
                              Assert.Empty(main.Controls.OfType(Of TabControl))
                              ' No to the exit backup question.
                              Using hop As New HopThoai(DialogResult.No)
                                  main.Close()
                              End Using
                          Finally
                              IO.File.Delete(tep)
                          End Try
                      End Sub)
    End Sub

    <Fact>
    Public Sub HangHoaNewCodePaddedCategoryByCodeOrPickerEditDelete()
        GiaoDien.Chay(Sub()
                          CoSoDuLieu.TaoMoi()
                          ts_kieusort = "Tăng dần"
                          ' Code width 3, so the first product code is 001.
                          ts_lenmamh = 3
                          ChaySql("insert into tbl_loaihang values(N'L1',N'Bia chai',1)")
                          ChaySql("insert into tbl_loaihang values(N'L2',N'Bia lon',0)")
                          Dim f As New frmMatHang
                          f.Show()
                          Using hop As New HopThoai(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes)
                              f.cmdMoi.PerformClick()
                              Assert.Equal("001", f.txtMaMH.Text)
                              ' A new product starts with the default category, L1, whose macdinh
                              ' is 1.
                              Assert.Equal("Bia chai", f.txtTenLoai.Text)
                              f.txtTenMH.Text = "Bia Huda"
                              f.txtDVT.Text = "Thùng"
                              f.txtGiaMuaVao.Text = "180000"
                              f.txtGiaBanRa.Text = "200000"
                              f.txtMaLoai.Text = "L2"
                              ' Raising LostFocus on the code box looks up the typed code, so L2
                              ' fills its name.
                              SuKien.GoiSuKien(f.txtMaLoai, "OnLostFocus", EventArgs.Empty)
                              Assert.Equal("Bia lon", f.txtTenLoai.Text)
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Lưu thành công", hop.DaHien.Last)
                              Dim dt = Bang("select mamh, giabanra, maloai from tbl_mathang")
                              Assert.Equal({"001", "L2"}, {dt.Rows(0)("mamh"), dt.Rows(0)("maloai")})
                              Assert.Equal(200000.0, CDbl(dt.Rows(0)("giabanra")))
                              f.cmdSua.PerformClick()
                              ' With the code emptied, Enter opens the category picker; the
                              ' handler picks row 0, which is L1.
                              f.txtMaLoai.Text = ""
                              hop.KhiHien("frmLoaiHang", Sub(chon)
                                                              Dim lh = DirectCast(chon, frmLoaiHang)
                                                              lh.GridView1.FocusedRowHandle = 0
                                                              lh.cmdChon.PerformClick()
                                                          End Sub)
                              SuKien.Phim(f.txtMaLoai, Keys.Enter)
                              Assert.Equal("L1", f.txtMaLoai.Text)
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Sửa thành công", hop.DaHien.Last)
                              Assert.Equal("L1", Bang("select maloai from tbl_mathang").Rows(0)(0))
                              ' A slip line using product 001 makes its delete refused; once the
                              ' slip row is removed the delete goes through.
                              ChaySql("insert into tbl_phieuxuat values(1,N'1','03/05/2024',N'1',N'',0,3,2024,0,N'',N'X1',1,N'',N'',N'')")
                              ChaySql("insert into tbl_ctpxuat values(1,N'001',N'Thùng',200000,1,200000,1,0)")
                              f.cmdXoa.PerformClick()
                              Assert.Equal("Hàng hóa đã sử dụng trong phiếu xuất không thể xóa", hop.DaHien.Last)
                              ChaySql("delete tbl_phieuxuat where id=1")
                              f.cmdXoa.PerformClick()
                              Assert.Equal(0, Bang("select * from tbl_mathang").Rows.Count)
                              ' The delete is logged exactly once.
                              Assert.Equal(1, Bang("select * from tbl_nhatky where thaotac=N'Xoá mặt hàng'").Rows.Count)
                          End Using
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub HangHoaDeletedAfterASortLeavesTheOthersShown()
        GiaoDien.Chay(Sub()
                          CoSoDuLieu.TaoMoi()
                          ts_kieusort = "Tăng dần"
                          ChaySql("insert into tbl_loaihang values(N'L1',N'Bia chai',1)")
                          For Each mh In {"N'001',N'Bia A'", "N'002',N'Bia B'", "N'003',N'Bia C'"}
                              ChaySql("insert into tbl_mathang values(" & mh & ",N'Thùng',1,2,N'L1')")
                          Next
                          Dim f As New frmMatHang
                          f.Show()
                          Assert.Equal("001", f.txtMaMH.Text)
                          ' two clicks on the name header sort it descending: Bia C, Bia B, Bia A
                          Dim luoi = f.gv1.Controls.OfType(Of DataGridView).Single
                          For lan = 1 To 2
                              ' Column 1 is the name column and row -1 the header.
                              SuKien.GoiSuKien(luoi, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(1, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                          Next
                          ' The top row is now 003, while the edit fields still show 001 from
                          ' before the sort.
                          Assert.Equal("003", f.GridView1.GetRowCellValue(0, "Mã HH"))
                          Using hop As New HopThoai(DialogResult.Yes)
                              ' The delete removes 001, the record shown in the fields, not the
                              ' top row of the sorted grid.
                              f.cmdXoa.PerformClick()
                          End Using
                          Assert.Equal({"002", "003"}, Bang("select mamh from tbl_mathang order by mamh").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                          ' The grid keeps the descending order for the two remaining rows.
                          Assert.Equal({"003", "002"}, Enumerable.Range(0, f.GridView1.RowCount).Select(Function(i) f.GridView1.GetRowCellValue(i, "Mã HH")))
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub HangHoaPickerFillsTheSalesSlipLine()
        GiaoDien.Chay(Sub()
                          CoSoDuLieu.TaoMoi()
                          ChaySql("insert into tbl_loaihang values(N'L1',N'Bia chai',1)")
                          ChaySql("insert into tbl_mathang values(N'007',N'Bia Sài Gòn',N'Két',90000,110000,N'L1')")
                          ' Setting bienchon to phieuxuat makes cmdChon visible and sends the
                          ' chosen row to the sales slip form.
                          bienchon = "phieuxuat"
                          Dim f As New frmMatHang
                          f.Show()
                          Assert.True(f.cmdChon.Visible)
                          f.GridView1.FocusedRowHandle = 0
                          f.cmdChon.PerformClick()
                          Assert.Equal("007", Beer_agent.My.MyProject.Forms.frmPhieuXuat.txtMaMH.Text)
                          Assert.Equal("Bia Sài Gòn", Beer_agent.My.MyProject.Forms.frmPhieuXuat.txtTenMH.Text)
                          ' The unit price taken is the selling price 110000, not the buying price
                          ' 90000.
                          Assert.Equal(110000.0, CDbl(Beer_agent.My.MyProject.Forms.frmPhieuXuat.txtDonGia.EditValue))
                          Assert.True(cochon)
                          ' bienchon is emptied after the pick so the form no longer opens as a
                          ' picker.
                          Assert.Equal("", bienchon)
                      End Sub)
    End Sub

    <Fact>
    Public Sub HoTroTuXaStartsTheRemoteSupportProgramBesideIt()
        GiaoDien.Chay(Sub()
                          ' Beside the program means beside the running exe; under the test host that is the host's folder.
                          Dim tep As String = IO.Path.Combine(Application.StartupPath, "TeamViewerQS.exe")
                          ' The executable shipped with the tests is copied beside the startup
                          ' path; the Finally deletes it.
                          IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TeamViewerQS.exe"), tep, True)
                          Try
                              Beer_agent.My.MyProject.Forms.frmMain.barHoTroTuXa.PerformClick()
                              ' Reads each process's /proc cmdline, available only on Linux, and
                              ' keeps those naming the copied executable; exactly one must have
                              ' started, and it is killed so it does not outlive the test.
                              Dim chay = Process.GetProcesses.Where(Function(p) IO.File.Exists("/proc/" & p.Id & "/cmdline") AndAlso IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("TeamViewerQS.exe")).ToList
                              Assert.Single(chay)
                              chay(0).Kill()
                          Finally
                              IO.File.Delete(tep)
                          End Try
                      End Sub)
    End Sub
End Class
