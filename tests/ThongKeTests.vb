''' <summary>
''' Thống kê bán ra (frmThongKeXuat) and Thống kê xe giao hàng (frmThongKeGiaoHang): the four tabs
''' filled by Xem for each kind of period and filter, and each tab printed into frmIn.
''' </summary>
Public Class ThongKeTests

    ''' <summary>Six slips: 05/03/2024 (×2), 20/03/2024, 02/06/2024, 10/11/2024 and 05/03/2023.</summary>
    Friend Shared Sub TaoPhieu()
        ' Runs before the inserts below; every row that the tests count comes from this method.
        CoSoDuLieu.TaoMoi()
        ts_kieusort = "Tăng dần"
        ' The unit name, address and phone set here are the first three texts InTab expects on
        ' every printed report, and ts_diadanh begins the closing date line, e.g. "Huế, ngày ...".
        ts_tendonvi = "Đại lý Bia Huế"
        ts_diachidonvi = "12 Lê Lợi"
        ts_dienthoaidv = "0234 123"
        ts_diadanh = "Huế"
        Global.Beer_agent.My.MyProject.Forms.frmMain.IsMdiContainer = True   ' frmIn opens as its MDI child; frmMain is never shown or loaded
        ' Two customers, code 1 in Huế and code 2 in Đà Nẵng; the customer-grouped tab labels its
        ' groups code-name-address-phone, e.g. 1-Quán Một-Huế-090.
        ChaySql("insert into tbl_khachhang values(N'1',N'Quán Một',N'Huế',N'090','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_khachhang values(N'2',N'Quán Hai',N'Đà Nẵng',N'091','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_loaihang values(N'L1',N'Bia',1)")
        ChaySql("insert into tbl_mathang values(N'01',N'Bia Huda',N'Thùng',1,2,N'L1')")
        ChaySql("insert into tbl_mathang values(N'02',N'Bia Sài Gòn',N'Thùng',1,2,N'L1')")
        ' Two trucks; the truck-grouped tabs label them name: plate, e.g. Xe Một: 75C-111, and
        ' choosing "Xe Hai" in cobXeTai puts X2 in cobMaXeTai.
        ChaySql("insert into tbl_xetai values(N'X1',N'Xe Một',N'75C-111')")
        ChaySql("insert into tbl_xetai values(N'X2',N'Xe Hai',N'75C-222')")
        ' Each value fills a slip row. The date literal is month/day/year, so '03/05/2024' is 5
        ' March 2024, which matches the month 3 and year 2024 after the amount. The amounts 2000,
        ' 1500, 3000, 1000, 500 and 700 make up every expected total. Slip 6 lies in 2023 so that
        ' the tests can show other years stay out.
        For Each p In {"1,N'0000001','03/05/2024',N'1',N'Tiền mặt',2000,3,2024,0,N'',N'X1',1",
                       "2,N'0000002','03/05/2024',N'2',N'Công nợ',1500,3,2024,0,N'',N'X2',1",
                       "3,N'0000003','03/20/2024',N'1',N'Tiền mặt',3000,3,2024,0,N'',N'X2',2",
                       "4,N'0000004','06/02/2024',N'2',N'Tiền mặt',1000,6,2024,0,N'',N'X1',1",
                       "5,N'0000005','11/10/2024',N'1',N'Tiền mặt',500,11,2024,0,N'',N'X1',1",
                       "6,N'0000006','03/05/2023',N'1',N'Tiền mặt',700,3,2023,0,N'',N'X1',1"}
            ' Every slip gets the same three trailing text values.
            ChaySql("insert into tbl_phieuxuat values(" & p & ",N'Tài',N'Nam',N'')")
        Next
        ' Each line is slip id, item code, unit, price, quantity and amount, then two more values.
        ' Each slip's amounts add up to its slip total, e.g. slip 3: 1000 + 2000 = 3000. The
        ' second line of slip 1 has price and amount 0 and a last value of 1. frmThongKeXuat
        ' counts its quantity 2 with the others (22 on 05/03/2024), while frmThongKeGiaoHang puts
        ' it in a separate sum column (20:2).
        For Each l In {"1,N'01',N'Thùng',200,10,2000,1,0", "1,N'01',N'Thùng',0,2,0,2,1", "2,N'02',N'Thùng',150,10,1500,1,0",
                       "3,N'01',N'Thùng',200,5,1000,1,0", "3,N'02',N'Thùng',200,10,2000,2,0", "4,N'02',N'Thùng',100,10,1000,1,0",
                       "5,N'01',N'Thùng',100,5,500,1,0", "6,N'01',N'Thùng',100,7,700,1,0"}
            ChaySql("insert into tbl_ctpxuat values(" & l & ")")
        Next
    End Sub

    ''' <summary>
    ''' What the four grids show, in tab order: "rows:footer sums" per grid, then for a grouped grid
    ''' each group's value=its sum of the group-summary field. E.g. "2:3500 | 3:3500 {0000001=2000,...}".
    ''' </summary>
    Private Shared Function Bang4(ParamArray gvs() As GridView) As String
        ' Joins each grid's Tong result with " | ", in the order the grids are passed.
        Return String.Join(" | ", gvs.Select(Function(gv) Tong(gv)))
    End Function

    Private Shared Function Tong(gv As GridView) As String
        ' Starts with RowCount, then lists each column whose footer summary is a Sum, in column
        ' order. In frmThongKeGiaoHang the last grid has two quantity sums before the amount, e.g.
        ' 3:20:2:3500.
        Dim s = gv.RowCount & ":" & String.Join(":", gv.Columns.Where(Function(c) c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum).Select(Function(c) So(c.SummaryItem.SummaryValue)))
        ' A column with GroupIndex 0 marks a grouped grid; for an ungrouped grid the result stops
        ' at the footer sums.
        Dim nhom = gv.Columns.FirstOrDefault(Function(c) c.GroupIndex = 0)
        If nhom Is Nothing Then Return s
        ' The group totals are recomputed from the cells of the field named by the last
        ' group-summary item, not read from the grid's group footers.
        Dim f = gv.GroupSummary.Last.FieldName
        ' GroupBy keeps groups in order of first appearance, so the listed groups follow the
        ' grid's row order, e.g. Xe Hai before Xe Một on 05/03/2024.
        Dim cong = Enumerable.Range(0, gv.RowCount).GroupBy(Function(i) CStr(gv.GetRowCellValue(i, nhom.FieldName))) _
            .Select(Function(g) g.Key & "=" & So(g.Sum(Function(i) CDec(gv.GetRowCellValue(i, f)))))
        Return s & " {" & String.Join(",", cong) & "}"
    End Function

    Private Shared Function So(v As Object) As String
        ' The invariant "0.##" format prints amounts with no group separator under any thread
        ' culture, e.g. 3500 gives 3500 and 1500.5 gives 1500.5.
        Return CDec(v).ToString("0.##", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Xem(f As frmThongKeXuat) As String
        f.cmdXem.PerformClick()
        ' The grids are read as GridView1, 2, 4, 3 because that is the tab order; the third tab's
        ' grid is GridView4.
        Return Bang4(f.GridView1, f.GridView2, f.GridView4, f.GridView3)
    End Function

    Private Shared Function Xem(f As frmThongKeGiaoHang) As String
        f.cmdXem.PerformClick()
        ' Works like the frmThongKeXuat overload; both forms use the same grid names in the same
        ' tab order.
        Return Bang4(f.GridView1, f.GridView2, f.GridView4, f.GridView3)
    End Function

    ''' <summary>
    ''' Prints a tab and checks the frmIn it opens (MDI child of frmMain) and the report's type, unit,
    ''' title, period and date labels; returns the report's texts joined by "|" (frmIn is closed).
    ''' </summary>
    Private Shared Function InTab(tabs As DevExpress.XtraTab.XtraTabControl, nutIn As Button, tab As Integer, kieu As Type, tuaDe As String, giaiDoan As String) As String
        Dim main = Global.Beer_agent.My.MyProject.Forms.frmMain
        ' The MDI children open before the click are kept so the Except below leaves only the
        ' frmIn this click opened; Single fails the test if the click opens none or several.
        Dim truoc = main.MdiChildren
        tabs.SelectedTabPageIndex = tab
        nutIn.PerformClick()
        Dim fIn = main.MdiChildren.Except(truoc).OfType(Of frmIn).Single
        Dim rp As DevExpress.XtraReports.UI.XtraReport = fIn.DocumentViewer1.DocumentSource
        ' Collects the texts of every page in page order before fIn is closed; the asserts after
        ' the close check the report and form objects already held.
        Dim chu = String.Join("|", rp.Pages.SelectMany(Function(p) p.Texts))
        fIn.Close()
        Assert.IsType(kieu, rp)
        ' The HoaDon control of the print form must be enabled for the detail tab (index 3) and
        ' disabled for the others.
        Assert.Equal(tab = 3, fIn.HoaDon.Enabled)
        ' The header is the three unit values from TaoPhieu, then the title and the period text,
        ' e.g. Tháng 03/2024 for March 2024.
        Assert.StartsWith("Đại lý Bia Huế|12 Lê Lợi|0234 123|" & tuaDe & "|" & giaiDoan & "|", chu)
        ' The footer is the place, then today's day, month and year without leading zeros, then
        ' the signature caption.
        Assert.EndsWith("|Huế, ngày " & Now.Day & " tháng " & Now.Month & " năm " & Now.Year & "|Người lập bảng", chu)
        Return chu
    End Function

    Private Shared Function N0(v As Double) As String
        ' Uses the current culture's group separator, which is how the printed amounts are
        ' expected to look, e.g. 6500 gives 6,500 under en-US; So never groups.
        Return String.Format("{0:n0}", v)
    End Function

    <Fact>
    Public Sub XuatXemEachPeriodAndCustomer()
        GiaoDien.Chay(Sub()
                          TaoPhieu()
                          Dim f As New frmThongKeXuat
                          f.Show()
                          ' The period type starts as Ngày, so only dNgay needs setting before the
                          ' first Xem.
                          Assert.Equal("Ngày", f.cobLoai.Text)
                          f.dNgay.EditValue = New Date(2024, 3, 5)
                          ' 05/03/2024 holds slips 1 and 2 (2000 + 1500 = 3500) with three lines,
                          ' and the detail tab's quantity is 10 + 2 + 10 = 22.
                          Assert.Equal("2:3500 | 3:3500 {0000001=2000,0000002=1500} | 3:3500 {1-Quán Một-Huế-090=2000,2-Quán Hai-Đà Nẵng-091=1500} | 3:22:3500", Xem(f))
                          ' The slips are listed in ascending number order, so row 1 is the second
                          ' slip.
                          Assert.Equal("0000002", f.GridView1.GetRowCellValue(1, "Số phiếu"))
                          ' Typing a known code fills in the customer name.
                          f.txtMaKH.Text = "2"
                          Assert.Equal("Quán Hai", f.txtTenKH.Text)
                          ' Customer 2 leaves only slip 2: one line with quantity 10.
                          Assert.Equal("1:1500 | 1:1500 {0000002=1500} | 1:1500 {2-Quán Hai-Đà Nẵng-091=1500} | 1:10:1500", Xem(f))
                          ' the customer picker: Enter on an empty code opens frmKhachHang, where the first customer is chosen
                          f.txtMaKH.Text = ""
                          ' Polls every 50 ms for an open frmKhachHang, stops itself before
                          ' choosing so it acts only once, and picks the first row. It is started
                          ' before Enter is sent so that it can act while the picker is open.
                          Dim chon As New Timer With {.Interval = 50}
                          AddHandler chon.Tick, Sub()
                                                    For Each k In Application.OpenForms.OfType(Of frmKhachHang).ToList
                                                        chon.Stop()
                                                        k.GridView1.FocusedRowHandle = 0
                                                        k.cmdChon.PerformClick()
                                                    Next
                                                End Sub
                          chon.Start()
                          SuKien.Phim(f.txtMaKH, Keys.Enter)
                          Assert.Equal("Quán Một", f.txtTenKH.Text)
                          ' Customer 1 on 05/03/2024 has only slip 1, with two lines and a
                          ' quantity of 10 + 2 = 12.
                          Assert.Equal("1:2000 | 2:2000 {0000001=2000} | 2:2000 {1-Quán Một-Huế-090=2000} | 2:12:2000", Xem(f))
                          ' Clearing the code lets the month and the later periods cover both
                          ' customers.
                          f.txtMaKH.Text = ""
                          f.cobLoai.Text = "Tháng"
                          f.dThang.EditValue = New Date(2024, 3, 1)
                          ' March 2024 adds slip 3: 6500 in all over five lines. Customer 1 gets
                          ' 2000 + 3000 = 5000, and the quantity is 22 + 5 + 10 = 37.
                          Assert.Equal("3:6500 | 5:6500 {0000001=2000,0000002=1500,0000003=3000} | 5:6500 {1-Quán Một-Huế-090=5000,2-Quán Hai-Đà Nẵng-091=1500} | 5:37:6500", Xem(f))
                          f.cobLoai.Text = "Giai đoạn"
                          f.dTuThang.EditValue = New Date(2024, 3, 10)
                          f.dDenThang.EditValue = New Date(2024, 6, 2)
                          ' 10/03 to 02/06/2024 leaves out the two 05/03 slips and keeps slip 4,
                          ' which falls on the end day: 3000 + 1000 = 4000, quantity 15 + 10 = 25.
                          Assert.Equal("2:4000 | 3:4000 {0000003=3000,0000004=1000} | 3:4000 {1-Quán Một-Huế-090=3000,2-Quán Hai-Đà Nẵng-091=1000} | 3:25:4000", Xem(f))
                          ' a period across a year end holds the days between, and no other year's
                          f.dTuThang.EditValue = New Date(2023, 6, 1)
                          f.dDenThang.EditValue = New Date(2024, 3, 31)
                          ' The result matches March 2024 because slip 6 (05/03/2023) falls before
                          ' the start date.
                          Assert.Equal("3:6500 | 5:6500 {0000001=2000,0000002=1500,0000003=3000} | 5:6500 {1-Quán Một-Huế-090=5000,2-Quán Hai-Đà Nẵng-091=1500} | 5:37:6500", Xem(f))
                          f.cobLoai.Text = "Quý"
                          f.cobQuy.Text = "2"
                          ' The quarter's year comes from dNam; quarter 2 of 2024 holds only slip
                          ' 4 (02/06).
                          f.dNam.EditValue = New Date(2024, 1, 1)
                          Assert.Equal("1:1000 | 1:1000 {0000004=1000} | 1:1000 {2-Quán Hai-Đà Nẵng-091=1000} | 1:10:1000", Xem(f))
                          f.cobQuy.Text = "4"
                          ' Quarter 4 holds only slip 5 (10/11/2024, 500).
                          Assert.StartsWith("1:500 |", Xem(f))
                          f.cobLoai.Text = "Năm"
                          f.dNam.EditValue = New Date(2023, 1, 1)
                          ' Year 2023 holds only slip 6.
                          Assert.Equal("1:700 | 1:700 {0000006=700} | 1:700 {1-Quán Một-Huế-090=700} | 1:7:700", Xem(f))
                          f.dNam.EditValue = New Date(2024, 1, 1)
                          ' Year 2024 has every slip except slip 6: 8000 in all. Customer 1 has
                          ' 2000 + 3000 + 500 = 5500, customer 2 has 1500 + 1000 = 2500, and the
                          ' quantity is 12 + 10 + 15 + 10 + 5 = 52.
                          Assert.Equal("5:8000 | 7:8000 {0000001=2000,0000002=1500,0000003=3000,0000004=1000,0000005=500} | 7:8000 {1-Quán Một-Huế-090=5500,2-Quán Hai-Đà Nẵng-091=2500} | 7:52:8000", Xem(f))
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub XuatInEachTab()
        GiaoDien.Chay(Sub()
                          TaoPhieu()
                          Dim f As New frmThongKeXuat
                          f.Show()
                          f.cobLoai.Text = "Tháng"
                          f.dThang.EditValue = New Date(2024, 3, 1)
                          ' The grids are filled once here; each InTab call then only switches the
                          ' tab and prints.
                          f.cmdXem.PerformClick()
                          Dim chu = InTab(f.XtraTabControl1, f.cmdIn, 0, GetType(rpThongKePhieuXuat), "THỐNG KÊ PHIẾU XUẤT", "Tháng 03/2024")
                          ' The plain list prints dates as dd/MM/yyyy and amounts in N0 form.
                          Assert.Contains("|Tổng tiền|0000001|05/03/2024|1|Quán Một|Huế|Tiền mặt|" & N0(2000) & "|0000002|", chu)
                          Assert.Contains("|0000003|20/03/2024|1|Quán Một|Huế|Tiền mặt|" & N0(3000) & "|Tổng cộng|" & N0(6500) & "|", chu)
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 1, GetType(rpThongKePhieuXuatGroup), "THỐNG KÊ PHIẾU XUẤT CÓ NHÓM", "Tháng 03/2024")
                          ' The slip-grouped report ends each slip with a Cộng line and ends the
                          ' whole report with the grand total.
                          Assert.Contains("|Số phiếu: 0000002|02|Bia Sài Gòn|Thùng|10|150|" & N0(1500) & "|Cộng|" & N0(1500) & "|Số phiếu: 0000003|01|Bia Huda|Thùng|5|200|" & N0(1000) &
                                          "|02|Bia Sài Gòn|Thùng|10|200|" & N0(2000) & "|Cộng|" & N0(3000) & "|Tổng cộng|" & N0(6500) & "|", chu)
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 2, GetType(rpThongKePhieuXuatGroupKhachHang), "THỐNG KÊ PHIẾU XUẤT THEO KHÁCH HÀNG", "Tháng 03/2024")
                          ' Customer 1's group closes at 5000, followed by customer 2's header
                          ' with code, name, address and phone.
                          Assert.Contains("|Cộng|" & N0(5000) & "|Khách hàng: 2|Quán Hai|Đà Nẵng|091|02|Bia Sài Gòn|Thùng|10|150|" & N0(1500) & "|Cộng|" & N0(1500) & "|Tổng cộng|" & N0(6500) & "|", chu)
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 3, GetType(rpThongKeXuatCT), "THỐNG KÊ CHI TIẾT PHIẾU XUẤT", "Tháng 03/2024")
                          ' The detail report's total line carries the quantity 37 next to 6500.
                          Assert.Contains("|02|Bia Sài Gòn|Thùng|10|200|" & N0(2000) & "|Tổng cộng|37|" & N0(6500) & "|", chu)
                          ' a customer narrows the printout too
                          f.txtMaKH.Text = "2"
                          ' cmdXem is not clicked after the code is set, yet the printout holds
                          ' only slip 2.
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 0, GetType(rpThongKePhieuXuat), "THỐNG KÊ PHIẾU XUẤT", "Tháng 03/2024")
                          Assert.Contains("|Tổng tiền|0000002|05/03/2024|2|Quán Hai|Đà Nẵng|Công nợ|" & N0(1500) & "|Tổng cộng|" & N0(1500) & "|", chu)
                          f.cobLoai.Text = "Giai đoạn"
                          f.dTuThang.EditValue = New Date(2023, 6, 1)
                          f.dDenThang.EditValue = New Date(2024, 3, 31)
                          ' This form prints the period as Từ ngày ... đến ngày ... with full
                          ' dates; slip 2 is the only customer-2 slip in this span.
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 0, GetType(rpThongKePhieuXuat), "THỐNG KÊ PHIẾU XUẤT", "Từ ngày 01/06/2023 đến ngày 31/03/2024")
                          Assert.Contains("|Tổng tiền|0000002|05/03/2024|2|Quán Hai|Đà Nẵng|Công nợ|" & N0(1500) & "|Tổng cộng|" & N0(1500) & "|", chu)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub GiaoHangXemEachPeriodAndTruck()
        GiaoDien.Chay(Sub()
                          TaoPhieu()
                          Dim f As New frmThongKeGiaoHang
                          f.Show()
                          f.dNgay.EditValue = New Date(2024, 3, 5)
                          ' The truck tab groups by name: plate, and its footer has two quantity
                          ' sums: 20 and the 2 of the zero-price line.
                          Assert.Equal("2:3500 | 3:3500 {0000001=2000,0000002=1500} | 3:3500 {Xe Hai: 75C-222=1500,Xe Một: 75C-111=2000} | 3:20:2:3500", Xem(f))
                          f.cobXeTai.Text = "Xe Hai"
                          ' Choosing a truck by name fills in its code.
                          Assert.Equal("X2", f.cobMaXeTai.Text)
                          ' Truck X2 on 05/03/2024 has only slip 2, so the second quantity sum is
                          ' 0.
                          Assert.Equal("1:1500 | 1:1500 {0000002=1500} | 1:1500 {Xe Hai: 75C-222=1500} | 1:10:0:1500", Xem(f))
                          f.cobLoai.Text = "Tháng"
                          f.dThang.EditValue = New Date(2024, 3, 1)
                          ' X2 in March has slips 2 and 3: 1500 + 3000 = 4500, quantity 10 + 5 +
                          ' 10 = 25.
                          Assert.Equal("2:4500 | 3:4500 {0000002=1500,0000003=3000} | 3:4500 {Xe Hai: 75C-222=4500} | 3:25:0:4500", Xem(f))
                          f.cobXeTai.Text = ""
                          ' An empty truck name removes the filter; 35 + 2 equals the 37 shown by
                          ' frmThongKeXuat.
                          Assert.Equal("3:6500 | 5:6500 {0000001=2000,0000002=1500,0000003=3000} | 5:6500 {Xe Hai: 75C-222=4500,Xe Một: 75C-111=2000} | 5:35:2:6500", Xem(f))
                          f.cobLoai.Text = "Giai đoạn"
                          f.dTuThang.EditValue = New Date(2024, 3, 10)
                          f.dDenThang.EditValue = New Date(2024, 6, 2)
                          ' Slip 3 is on X2 and slip 4 is on X1.
                          Assert.Equal("2:4000 | 3:4000 {0000003=3000,0000004=1000} | 3:4000 {Xe Hai: 75C-222=3000,Xe Một: 75C-111=1000} | 3:25:0:4000", Xem(f))
                          f.dTuThang.EditValue = New Date(2023, 6, 1)
                          f.dDenThang.EditValue = New Date(2024, 3, 31)
                          Assert.Equal("3:6500 | 5:6500 {0000001=2000,0000002=1500,0000003=3000} | 5:6500 {Xe Hai: 75C-222=4500,Xe Một: 75C-111=2000} | 5:35:2:6500", Xem(f))
                          f.cobLoai.Text = "Quý"
                          f.cobQuy.Text = "2"
                          f.dNam.EditValue = New Date(2024, 1, 1)
                          ' Quarter 2 of 2024 has only slip 4, on X1.
                          Assert.Equal("1:1000 | 1:1000 {0000004=1000} | 1:1000 {Xe Một: 75C-111=1000} | 1:10:0:1000", Xem(f))
                          f.cobQuy.Text = "4"
                          Assert.StartsWith("1:500 |", Xem(f))
                          f.cobLoai.Text = "Năm"
                          f.dNam.EditValue = New Date(2023, 1, 1)
                          Assert.Equal("1:700 | 1:700 {0000006=700} | 1:700 {Xe Một: 75C-111=700} | 1:7:0:700", Xem(f))
                          f.dNam.EditValue = New Date(2024, 1, 1)
                          ' For 2024, X2 has 1500 + 3000 = 4500 and X1 has 2000 + 1000 + 500 =
                          ' 3500; the quantities are 50 plus 2.
                          Assert.Equal("5:8000 | 7:8000 {0000001=2000,0000002=1500,0000003=3000,0000004=1000,0000005=500} | 7:8000 {Xe Hai: 75C-222=4500,Xe Một: 75C-111=3500} | 7:50:2:8000", Xem(f))
                          ' each Xem shows one total a group, not one more
                          Assert.Single(f.GridView2.GroupSummary)
                          Assert.Single(f.GridView4.GroupSummary)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub GiaoHangInEachTab()
        GiaoDien.Chay(Sub()
                          TaoPhieu()
                          Dim f As New frmThongKeGiaoHang
                          f.Show()
                          f.cobLoai.Text = "Tháng"
                          f.dThang.EditValue = New Date(2024, 3, 1)
                          ' March 2024 is shown once, before all four tabs are printed.
                          f.cmdXem.PerformClick()
                          Dim chu = InTab(f.XtraTabControl1, f.cmdIn, 0, GetType(rpThongKePhieuGiaoHang), "THỐNG KÊ XE GIAO HÀNG", "Tháng 03/2024")
                          ' The delivery list prints the truck as name: plate between the date and
                          ' the customer.
                          Assert.Contains("|Tổng tiền|0000001|05/03/2024|Xe Một: 75C-111|1|Quán Một|" & N0(2000) & "|0000002|", chu)
                          Assert.Contains("|0000003|20/03/2024|Xe Hai: 75C-222|2|Quán Một|" & N0(3000) & "|Tổng cộng|" & N0(6500) & "|", chu)
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 1, GetType(rpThongKePhieuGiaoHangGroup), "THỐNG KÊ XE GIAO HÀNG CÓ NHÓM", "Tháng 03/2024")
                          ' The slip-grouped delivery report also puts each slip's date and truck
                          ' in its group header.
                          Assert.Contains("|Số phiếu: 0000002|05/03/2024|Xe Hai: 75C-222|Bia Sài Gòn|Thùng|10|150|" & N0(1500) & "|Cộng|" & N0(1500) & "|Số phiếu: 0000003|", chu)
                          Assert.Contains("|Bia Sài Gòn|Thùng|10|200|" & N0(2000) & "|Cộng|" & N0(3000) & "|Tổng cộng|" & N0(6500) & "|", chu)
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 2, GetType(rpThongKePhieuGiaoHangGroupXe), "THỐNG KÊ XE GIAO HÀNG THEO XE", "Tháng 03/2024")
                          ' Xe Hai's group closes at 4500. Xe Một's group holds slip 1's two
                          ' lines, the zero-price one printed as quantity 2, price 0, amount 0.
                          Assert.Contains("|Cộng|" & N0(4500) & "|Xe tải: Xe Một: 75C-111|01|Bia Huda|Thùng|10|200|" & N0(2000) & "|01|Bia Huda|Thùng|2|0|0|Cộng|" & N0(2000) & "|Tổng cộng|" & N0(6500) & "|", chu)
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 3, GetType(rpThongKeGiaoHangCT), "THỐNG KÊ CHI TIẾT XE GIAO HÀNG", "Tháng 03/2024")
                          ' In the detail report the zero-price line shows 0 in the first quantity
                          ' column and 2 in the second, and the total line keeps them apart as 35
                          ' and 2.
                          Assert.Contains("|01|Bia Huda|Thùng|0|2|0|", chu)
                          Assert.Contains("|Tổng cộng|35|2|" & N0(6500) & "|", chu)
                          ' a truck narrows the printout too
                          f.cobXeTai.Text = "Xe Một"
                          ' The truck filter applies without another cmdXem click; in March only
                          ' slip 1 is on X1.
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 0, GetType(rpThongKePhieuGiaoHang), "THỐNG KÊ XE GIAO HÀNG", "Tháng 03/2024")
                          Assert.Contains("|Tổng tiền|0000001|05/03/2024|Xe Một: 75C-111|1|Quán Một|" & N0(2000) & "|Tổng cộng|" & N0(2000) & "|", chu)
                          f.cobLoai.Text = "Giai đoạn"
                          f.dTuThang.EditValue = New Date(2023, 6, 1)
                          f.dDenThang.EditValue = New Date(2024, 3, 31)
                          ' This form prints the period as Từ tháng ... đến tháng ... with full
                          ' dates; slip 6, on X1, stays out because it falls before 01/06/2023.
                          chu = InTab(f.XtraTabControl1, f.cmdIn, 0, GetType(rpThongKePhieuGiaoHang), "THỐNG KÊ XE GIAO HÀNG", "Từ tháng 01/06/2023 đến tháng 31/03/2024")
                          Assert.Contains("|Tổng tiền|0000001|05/03/2024|Xe Một: 75C-111|1|Quán Một|" & N0(2000) & "|Tổng cộng|" & N0(2000) & "|", chu)
                          f.Close()
                      End Sub)
    End Sub
End Class
