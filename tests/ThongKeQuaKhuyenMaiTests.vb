''' <summary>
''' Thống kê hàng khuyến mãi and Thống kê khách hàng nhận quà: view and print.
''' </summary>
Public Class ThongKeQuaKhuyenMaiTests

    ''' <summary>
    ''' March 2024 has slip 1 (customer 1, gift, 2 promotion units) and slip 2 (customer 2, 3
    ''' promotion units). Slip 3 is in April 2024 (customer 2, gift, 5 units) and slip 4 in May 2023
    ''' (customer 2, gift, no lines). Dates are written month first.
    ''' </summary>
    Private Shared Sub TaoPhieu()
        CoSoDuLieu.TaoMoi()
        ChaySql("insert into tbl_khachhang values(N'1',N'Quán Một',N'Huế',N'090','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_khachhang values(N'2',N'Quán Hai',N'Huế',N'091','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_mathang values(N'01',N'Bia Huda',N'Thùng',1,2,N'L1')")
        ChaySql("insert into tbl_phieuxuat values(1,N'1','03/05/2024',N'1',N'Tiền mặt',0,3,2024,0,N'Áo mưa',N'X1',1,N'',N'',N'')")
        ChaySql("insert into tbl_phieuxuat values(2,N'2','03/20/2024',N'2',N'Tiền mặt',0,3,2024,0,N'',N'X1',1,N'',N'',N'')")
        ChaySql("insert into tbl_phieuxuat values(3,N'3','04/02/2024',N'2',N'Tiền mặt',0,4,2024,0,N'Mũ',N'X1',1,N'',N'',N'')")
        ChaySql("insert into tbl_phieuxuat values(4,N'4','05/02/2023',N'2',N'Tiền mặt',0,5,2023,0,N'Ô',N'X1',1,N'',N'',N'')")
        ChaySql("insert into tbl_ctpxuat values(1,N'01',N'Thùng',0,2,0,1,1)")
        ChaySql("insert into tbl_ctpxuat values(1,N'01',N'Thùng',200,10,2000,2,0)")
        ChaySql("insert into tbl_ctpxuat values(2,N'01',N'Thùng',0,3,0,1,1)")
        ChaySql("insert into tbl_ctpxuat values(3,N'01',N'Thùng',0,5,0,1,1)")
    End Sub

    <Fact>
    Public Sub KhuyenMaiSumsTheRangeForAllAndForOneCustomerAndPrints()
        GiaoDien.Chay(Sub()
                          TaoPhieu()
                          Dim f As New frmThongKeKhuyenMai
                          f.Show()
                          f.dTuNgay.EditValue = New Date(2024, 3, 1)
                          f.dDenngay.EditValue = New Date(2024, 3, 31)
                          f.cmdXem.PerformClick()
                          ' In March the promotion lines sum to 2 + 3 = 5 in one row for product
                          ' 01. Slip 1's paid line of 10 units has flag 0 and is not counted.
                          Assert.Equal(1, f.GridView1.RowCount)
                          Assert.Equal(5.0, CDbl(f.GridView1.GetRowCellValue(0, "SLKM")))
                          f.txtMaKH.Text = "2"
                          Assert.Equal("Quán Hai", f.txtTenKH.Text)
                          ' Filtered to customer 2, only slip 2 falls in March, giving 3 units.
                          f.cmdXem.PerformClick()
                          Assert.Equal(3.0, CDbl(f.GridView1.GetRowCellValue(0, "SLKM")))
                          f.cmdIn.PerformClick()
                          Dim rp = XemIn.BaoCaoDangXem()
                          Assert.IsType(Of rpKhuyenMai)(rp)
                          Dim chu As String = XemIn.ChuTrenTrang(rp)
                          Assert.Contains("Bia Huda", chu)
                          Assert.Contains("Khách hàng: Quán Hai", chu)
                          Using hop As New HopThoai()
                              ' A start date after the end date is refused with exactly one
                              ' message.
                              f.dTuNgay.EditValue = New Date(2024, 4, 1)
                              f.cmdXem.PerformClick()
                              Assert.Equal("Ngày thống kê không hợp lệ", hop.DaHien.Single)
                          End Using
                          ' The previews opened by cmdIn are closed by their title, since
                          ' BaoCaoDangXem in later tests takes the newest open preview.
                          For Each o In Application.OpenForms.Cast(Of Form).ToList
                              If o IsNot f AndAlso o.Text = "Xem trước khi in" Then o.Close()
                          Next
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub KhachNhanQuaListsTheYearsGiftsAndPrints()
        GiaoDien.Chay(Sub()
                          TaoPhieu()
                          Dim f As New frmThongKeKhachNhanQua
                          f.Show()
                          ' Only the year of the chosen date counts. In 2024 slip 1 (Áo mưa) and
                          ' slip 3 (Mũ) carry gifts. Slip 2 has none, and slip 4 is in 2023.
                          f.dChonNam.EditValue = New Date(2024, 6, 1)
                          f.cmdXem.PerformClick()
                          Dim qua = Enumerable.Range(0, f.GridView1.RowCount).Select(Function(i) CStr(f.GridView1.GetRowCellValue(i, "Quà tặng"))).OrderBy(Function(x) x).ToList
                          Assert.Equal({"Áo mưa", "Mũ"}, qua)
                          f.cmdIn.PerformClick()
                          Dim rp = XemIn.BaoCaoDangXem()
                          Assert.IsType(Of rpBangLai)(rp)
                          Dim chu As String = XemIn.ChuTrenTrang(rp)
                          Assert.Contains("Quán Một", chu)
                          Assert.Contains("Mũ", chu)
                          ' The page text is split into items, so "Ô" is checked as a whole text
                          ' and not as a letter inside another.
                          Assert.DoesNotContain("Ô", chu.Split("|"c))
                          Assert.Contains("Năm 2024", chu)
                          For Each o In Application.OpenForms.Cast(Of Form).ToList
                              If o IsNot f AndAlso o.Text = "Xem trước khi in" Then o.Close()
                          Next
                          f.Close()
                      End Sub)
    End Sub
End Class
