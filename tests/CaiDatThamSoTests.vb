''' <summary>
''' Cài đặt tham số: the settings form shows, checks and saves the settings row.
''' </summary>
Public Class CaiDatThamSoTests

    ''' <summary>
    ''' Builds the database, adds a settings row with only a unit name and a path, and then loads
    ''' it. Every test except the last starts here.
    ''' </summary>
    Private Shared Function MoForm() As frmCaiDatThamSo
        CoSoDuLieu.TaoMoi()
        CoSoDuLieu.ThemThamSo("Đại lý bia Sao Mai", "/tmp")
        ' LoadConfig fills the ts_ globals that the tests compare against later. It is called
        ' before the form is created.
        Call New ClsDuLieu().LoadConfig()
        Dim f As New frmCaiDatThamSo
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub OpensWithTheSavedSettingsAndSavesChangesEverywhere()
        ' The sort order, password and code length asserted below are not passed to ThemThamSo, so
        ' they come from values that ThemThamSo writes by itself.
        GiaoDien.Chay(Sub()
                          Dim f = MoForm()
                          Assert.Equal("Đại lý bia Sao Mai", f.txtTenDV.Text)
                          Assert.Equal("Giảm dần", f.cobKieusort.Text)
                          Assert.Equal("mk1", f.txtMKHD.Text)
                          Assert.Equal("4", f.txtLenMaMH.Text)
                          f.txtTenDV.Text = "Đại lý Sao Mai 2"
                          f.cobKieusort.Text = "Tăng dần"
                          ' Message boxes shown while hop is alive are collected in hop.DaHien,
                          ' and the asserts read them back from there.
                          Using hop As New HopThoai()
                              f.cmdCapnhat.PerformClick()
                              Assert.Equal("Tham số đã được cập nhật xong", hop.DaHien.Last)
                          End Using
                          Dim dt = Bang("select tendv, kieusort, matkhauhd from tbl_confighethong")
                          Assert.Equal(1, dt.Rows.Count)
                          Assert.Equal("Đại lý Sao Mai 2", dt.Rows(0)("tendv"))
                          Assert.Equal("Tăng dần", dt.Rows(0)("kieusort"))
                          ' The password column holds the Decrypt input, not the plain text. "mk1"
                          ' was never edited, so a save must keep it readable.
                          Assert.Equal("mk1", New ClsDuLieu().Decrypt(dt.Rows(0)("matkhauhd")))
                          ' A save also updates the ts_ globals and the main form's unit label,
                          ' which gets the "Cấp cho: " prefix, without a new LoadConfig.
                          Assert.Equal("Đại lý Sao Mai 2", ts_tendonvi)
                          Assert.Equal("Tăng dần", ts_kieusort)
                          Assert.Equal("Cấp cho: Đại lý Sao Mai 2", Beer_agent.My.MyProject.Forms.frmMain.lblDonVi.Caption)
                          ' The log row keeps the old and new settings as text. The unit name
                          ' appears there as a "Tên đơn vị: ...;" segment.
                          Dim nk = Bang("select noidungcu, noidungmoi from tbl_nhatky where thaotac=N'Cập nhật tham số hệ thống'")
                          Assert.Contains("Tên đơn vị: Đại lý bia Sao Mai;", nk.Rows(0)(0))
                          Assert.Contains("Tên đơn vị: Đại lý Sao Mai 2;", nk.Rows(0)(1))
                      End Sub)
    End Sub

    <Fact>
    Public Sub ItemCodeOverFiveIsRefusedAndLettersAreDroppedFromNumbers()
        GiaoDien.Chay(Sub()
                          Dim f = MoForm()
                          f.txtTenDV.Text = "Không lưu"
                          f.txtLenMaMH.Text = "6"
                          Using hop As New HopThoai()
                              f.cmdCapnhat.PerformClick()
                              ' Single means the refusal is the only message shown. The checks
                              ' below then prove that neither the settings row nor the log was
                              ' touched.
                              Assert.Equal("Độ dài mã mặt hàng không thể >5", hop.DaHien.Single)
                          End Using
                          Assert.Equal("Đại lý bia Sao Mai", Bang("select tendv from tbl_confighethong").Rows(0)(0))
                          Assert.Equal(0, Bang("select * from tbl_nhatky").Rows.Count)
                          Dim chu As New KeyPressEventArgs("a"c)
                          ' Phim is sent before each KeyPress, matching the order a real key
                          ' produces in WinForms (KeyDown, then KeyPress). A Handled letter is
                          ' dropped from txtSole, while a digit is kept.
                          SuKien.Phim(f.txtSole, Keys.A)
                          SuKien.GoiSuKien(f.txtSole, "OnKeyPress", chu)
                          Assert.True(chu.Handled)
                          Dim so As New KeyPressEventArgs("7"c)
                          SuKien.Phim(f.txtSole, Keys.D7)
                          SuKien.GoiSuKien(f.txtSole, "OnKeyPress", so)
                          Assert.False(so.Handled)
                          f.Close()
                      End Sub)
    End Sub
    <Fact>
    Public Sub AFontWithoutASizeAboveZeroIsRefusedAndNothingChanges()
        GiaoDien.Chay(Sub()
                          Dim f = MoForm()
                          f.txtTenDV.Text = "Không lưu"
                          f.btFontHT.Text = "Arial"
                          f.txtCochuHT.Text = "0"
                          Using hop As New HopThoai()
                              f.cmdCapnhat.PerformClick()
                              ' The second click follows the first refusal. An empty size is
                              ' refused with the same message as size 0.
                              f.txtCochuHT.Text = "10"
                              f.btFontRP.Text = "Arial"
                              f.txtCochuRP.Text = ""
                              f.cmdCapnhat.PerformClick()
                              Assert.Equal({"Cỡ chữ không hợp lệ", "Cỡ chữ không hợp lệ"}, hop.DaHien)
                          End Using
                          ' ts_fontName is still "Tahoma" and the unit name is still the loaded
                          ' one, so a refused save changes neither the globals nor the database.
                          Assert.Equal("Đại lý bia Sao Mai", ts_tendonvi)
                          Assert.Equal("Tahoma", ts_fontName)
                          Assert.Equal("Đại lý bia Sao Mai", Bang("select tendv from tbl_confighethong").Rows(0)(0))
                          Assert.Equal(0, Bang("select * from tbl_nhatky").Rows.Count)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub FirstSaveInsertsTheRowThatLoadConfigReadsBack()
        GiaoDien.Chay(Sub()
                          ' There is no ThemThamSo here, so the first click must insert the
                          ' settings row rather than update one.
                          CoSoDuLieu.TaoMoi()
                          Dim dl As New ClsDuLieu
                          dl.LoadConfig()
                          Dim f As New frmCaiDatThamSo
                          f.Show()
                          f.txtTenDV.Text = "Đại lý mới"
                          f.txtMKHD.Text = "bí mật"
                          f.cobKieusort.Text = "Giảm dần"
                          f.chkNhapgia.Checked = True
                          f.pMauGrid.Color = Color.FromArgb(255, 10, 20, 30)
                          Using hop As New HopThoai()
                              f.cmdCapnhat.PerformClick()
                          End Using
                          ' The globals are cleared so that the values checked after the second
                          ' LoadConfig can only come from the saved row, not from what the save
                          ' itself set.
                          ts_tendonvi = ""
                          ts_matkhauhd = ""
                          ts_kieusort = ""
                          ts_nhapgia = 0
                          dl.LoadConfig()
                          Assert.Equal("Đại lý mới", ts_tendonvi)
                          Assert.Equal("bí mật", dl.Decrypt(ts_matkhauhd))
                          Assert.Equal("Giảm dần", ts_kieusort)
                          Assert.Equal(1, ts_nhapgia)
                          ' ToArgb is compared because Color equality also compares the name and
                          ' known-color state, not just the four channels.
                          Assert.Equal(Color.FromArgb(255, 10, 20, 30).ToArgb, ts_colorGrid.ToArgb)
                      End Sub)
    End Sub
End Class
