''' <summary>
''' The catalogues (Danh mục) driven through their forms as a user would, checked in the database.
''' </summary>
Public Class DanhMucTests

    ''' <summary>
    ''' Each test gets a fresh database and ascending sort before the form is built; showing it runs
    ''' its load handlers, so its list starts from empty tables.
    ''' </summary>
    Private Shared Function MoForm(Of T As {Form, New})() As T
        CoSoDuLieu.TaoMoi()
        ts_kieusort = "Tăng dần"
        Dim f As New T
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub NhanVienNewSaveEditDeleteWithLog()
        GiaoDien.Chay(Sub()
                          Dim f = MoForm(Of frmNhanVien)()
                          ' Queued answers are used in the order dialogs appear: OK for the
                          ' missing-name warning, the save and the edit messages, then Yes to
                          ' confirm the delete.
                          Using hop As New HopThoai(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes)
                              f.cmdMoi.PerformClick()
                              ' On an empty table the new staff code is 1.
                              Assert.Equal("1", f.txtMaNV.Text)
                              f.txtHoTen.Text = ""
                              ' An empty name must be refused before anything is written.
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Chưa có họ tên nhân viên", hop.DaHien.Last)
                              f.txtHoTen.Text = "Nguyễn Văn An"
                              f.txtNS.Text = "1990"
                              f.cobGT.Text = "Nam"
                              f.txtDiaChi.Text = "Huế"
                              f.txtDienThoai.Text = "0905"
                              f.txtLuong.Text = "5000000"
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Lưu thành công", hop.DaHien.Last)
                              Dim dt = Bang("select hoten, ns, luong from tbl_nhanvien where manv=N'1'")
                              Assert.Equal("Nguyễn Văn An", dt.Rows(0)(0))
                              Assert.Equal(5000000.0, CDbl(dt.Rows(0)(2)))
                              f.cmdSua.PerformClick()
                              f.txtHoTen.Text = "Nguyễn Văn Ba"
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Sửa thành công", hop.DaHien.Last)
                              Assert.Equal("Nguyễn Văn Ba", Bang("select hoten from tbl_nhanvien").Rows(0)(0))
                              f.cmdXoa.PerformClick()
                              Assert.Equal(0, Bang("select * from tbl_nhanvien").Rows.Count)
                              ' After the save, edit and delete only two log rows exist, one of
                              ' them the delete entry, so a plain save adding a log row would
                              ' break this count.
                              Assert.Equal(2, Bang("select * from tbl_nhatky").Rows.Count)
                              Assert.Equal(1, Bang("select * from tbl_nhatky where thaotac=N'Xoá nhân viên'").Rows.Count)
                          End Using
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub KhachHangOneDefaultNoDeleteWhenUsedAndPicker()
        GiaoDien.Chay(Sub()
                          Dim f = MoForm(Of frmKhachHang)()
                          ' No answers are queued; the shown messages are only recorded for the
                          ' assertions.
                          Using hop As New HopThoai()
                              For Each ten In {"Quán Một", "Quán Hai"}
                                  f.cmdMoi.PerformClick()
                                  f.txtTenKH.Text = ten
                                  f.txtDiaChi.Text = "Đà Nẵng"
                                  f.chkMacDinh.Checked = True
                                  f.cmdLuu.PerformClick()
                              Next
                              ' Saving the second customer as default too is refused, because only
                              ' one default is allowed.
                              Assert.Contains("không thể mặc định cùng lúc 2", hop.DaHien.Last)
                              f.chkMacDinh.Checked = False
                              ' Unchecking default and saving again stores the second customer
                              ' with code 2.
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Lưu thành công", hop.DaHien.Last)
                              Assert.Equal(1, Bang("select * from tbl_khachhang where macdinh=1").Rows.Count)
                              ' This slip refers to customer 2, the one just saved, so its delete
                              ' must be refused and both rows stay.
                              ChaySql("insert into tbl_phieuxuat values(1,N'1','03/05/2024',N'2',N'',0,3,2024,0,N'',N'X1',1,N'',N'',N'')")
                              f.cmdXoa.PerformClick()
                              Assert.Equal("Khách hàng cấp đã sử dụng trong hóa đơn xuất không thể xóa", hop.DaHien.Last)
                              Assert.Equal(2, Bang("select * from tbl_khachhang").Rows.Count)
                          End Using
                          f.Close()
                          ' Setting bienchonloai opens the form as a picker: the chosen row's code
                          ' and name go to maloaichon and tenloaichon, cochon turns true and
                          ' bienchonloai is emptied.
                          bienchonloai = "phieuxuat"
                          Dim chon As New frmKhachHang
                          chon.Show()
                          ' ts_kieusort is still ascending from MoForm, so row handle 1 is the
                          ' second customer.
                          chon.GridView1.FocusedRowHandle = 1
                          chon.cmdChon.PerformClick()
                          Assert.True(cochon)
                          Assert.Equal("2", maloaichon)
                          Assert.Equal("Quán Hai", tenloaichon)
                          Assert.Equal("", bienchonloai)
                      End Sub)
    End Sub
End Class
