''' <summary>
''' Bán hàng (frmPhieuXuat): the sales slip with its lines, the delivery panel of a truck's trip,
''' the invoice and the delivery slip, driven through the form as a user would.
''' </summary>
Public Class PhieuXuatTests

    ''' <summary>A new database with customers, products, a truck and staff, the settings as
    ''' LoadConfig gives them, and frmPhieuXuat (its default instance) shown.</summary>
    Private Shared Function MoPhieuXuat(ParamArray sqlThem() As String) As frmPhieuXuat
        ' frmPhieuXuat is taken from My.Forms below, and closing a shown form disposes it. Closing
        ' any copy a failed test left open therefore makes the default instance a new form, not
        ' one still showing the previous test's database.
        For Each o In Application.OpenForms.OfType(Of frmPhieuXuat).ToList   ' left open by a failed test
            o.Close()
        Next
        ' Each call gives a new numbered database, so the ids, slip numbers and row counts
        ' asserted below start from the empty schema plus the rows inserted here.
        CoSoDuLieu.TaoMoi()
        ' LoadConfig runs only after TaoMoi has pointed connectstring at the new database, so what
        ' it loads comes from this test's database and not an earlier one.
        Call New ClsDuLieu().LoadConfig()
        ' Customer codes are 1 and 2. The tests pick customers by these codes, or by grid row,
        ' where row 1 is code 2.
        ChaySql("insert into tbl_khachhang values(N'1',N'Quán Một',N'Huế',N'090','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_khachhang values(N'2',N'Quán Hai',N'Đà Nẵng',N'091','',N'',N'','',N'',N'',0)")
        ChaySql("insert into tbl_loaihang values(N'L1',N'Bia chai',1)")
        ' The fifth value is the price a slip line takes. For example, 10.5 units of product 01
        ' give 10.5 × 200000 = 2100000 in the first test.
        ChaySql("insert into tbl_mathang values(N'01',N'Bia Huda',N'Thùng',150000,200000,N'L1')")
        ChaySql("insert into tbl_mathang values(N'02',N'Bia Festival',N'Thùng',200000,250000,N'L1')")
        ' The truck combo shows each truck as name and plate. Choosing that text fills cobMaXe
        ' with the code, X2 for the second truck.
        ChaySql("insert into tbl_xetai values(N'X1',N'Hyundai',N'43C-123')")
        ChaySql("insert into tbl_xetai values(N'X2',N'Kia',N'43C-456')")
        ChaySql("insert into tbl_nhanvien values(N'1',N'Lê Tài',1990,N'Nam',N'Huế',N'090',1)")
        ChaySql("insert into tbl_nhanvien values(N'2',N'Trần Nhân',1991,N'Nam',N'Huế',N'091',1)")
        ' Caller rows, such as PhieuMau's, go in before the form is shown, so its load already
        ' lists them.
        For Each s In sqlThem
            ChaySql(s)
        Next
        ' Reaching frmMain through My.Forms creates its default instance. BanIn later looks among
        ' that instance's MDI children for the print preview.
        Global.Beer_agent.My.MyProject.Forms.frmMain.setFont()
        ' The default instance is used rather than New, so program code that names frmPhieuXuat
        ' reaches this same form.
        Dim f = Global.Beer_agent.My.MyProject.Forms.frmPhieuXuat
        f.Show()
        Return f
    End Function

    ''' <summary>Types text into an editor and leaves it, so its Enter and Leave handlers run.</summary>
    Private Shared Sub Go(ByVal c As Control, ByVal text As String)
        ' Enter, then the text, then Leave mirrors a user tabbing in, typing and tabbing out. The
        ' lookup that fills the name field runs in these handlers: Go(txtMaMH, "01") makes
        ' txtTenMH show the product's name.
        GoiSuKien(c, "OnEnter", EventArgs.Empty)
        c.Text = text
        GoiSuKien(c, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>Clicks a row of a grid: it is focused and RowClick is raised, as the grid does.</summary>
    Private Shared Sub BamDong(ByVal v As DevExpress.XtraGrid.Views.Grid.GridView, ByVal h As Integer)
        ' The row is focused before RowClick is raised, so handlers that read FocusedRowHandle see
        ' the clicked row.
        v.FocusedRowHandle = h
        ' The event's delegate is read from the grid's private RowClickEvent field, so the grid
        ' must already have a RowClick handler attached.
        Dim su = CType(GetType(DevExpress.XtraGrid.Views.Grid.GridView).GetField("RowClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(v), [Delegate])
        su.DynamicInvoke(v, New DevExpress.XtraGrid.Views.Grid.RowClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), h))
    End Sub

    ''' <summary>Runs lam on the next form of type T that opens (a modal picker).</summary>
    Private Shared Sub KhiMo(Of T As Form)(ByVal lam As Action(Of T))
        ' A Windows Forms timer ticks on the UI thread, and its ticks run inside a modal dialog's
        ' message loop. KhiMo must therefore be called before the action that calls ShowDialog,
        ' because that call blocks the test body until the picker closes.
        Dim dh As New Timer With {.Interval = 50}
        AddHandler dh.Tick, Sub()
                                ' Only a visible form counts, so a picker still being built is not
                                ' acted on.
                                Dim f = Application.OpenForms.Cast(Of Form).OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                ' The timer is stopped and disposed before lam runs, so lam acts
                                ' once even if the picker stays open through later ticks.
                                dh.Stop()
                                dh.Dispose()
                                lam(f)
                            End Sub
        dh.Start()
    End Sub

    ''' <summary>The report of the print preview (frmIn) just opened in frmMain, closed.</summary>
    Private Shared Function BanIn() As DevExpress.XtraReports.UI.XtraReport
        ' The last frmIn child is the preview just opened by the print button. It is closed here,
        ' so a second print in the same test opens a new preview and Last finds that one.
        Dim frm = Global.Beer_agent.My.MyProject.Forms.frmMain.MdiChildren.OfType(Of frmIn).Last
        frm.Close()
        Return frm.DocumentViewer1.DocumentSource
    End Function

    ''' <summary>Today's slips 1 to 3 (1 and 2 on truck X1 trip 1, 3 on trip 2) and yesterday's slip 4.</summary>
    Private Shared Function PhieuMau() As String()
        ' Dates are written month first with the invariant culture, so the SQL text does not
        ' change with the machine's culture. Slips 1 to 3 fall on today and slip 4 on yesterday.
        Dim hom = Now.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
        Dim qua = Now.AddDays(-1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
        ' The placeholders are {0} id, which also makes the slip number ("000000" & 1 =
        ' "0000001"), {1} date, {2} customer, {3} total, {4} retail flag, {5} gift, {6} trip and
        ' {7} the debt-collection note shown in txtGomNo. Month and year come from today.
        Dim px = "insert into tbl_phieuxuat values({0},N'000000{0}','{1}',N'{2}',N'Tiền mặt',{3}," & Now.Month & "," & Now.Year & ",{4},N'{5}',N'X1',{6},N'Lê Tài',N'Trần Nhân',N'{7}')"
        ' A line row holds slip id, product, unit, price, quantity, amount, line number and
        ' promotion flag, and a promotion line has amount 0. Slip 1 totals 2000000 + 1000000 =
        ' 3000000. Trip 1 of today holds slips 1 and 2, for 3000000 + 1500000 = 4500000.
        Return {"insert into tbl_mathang values(N'03',N'Bia Sài Gòn',N'Thùng',250000,300000,N'L1')",
                String.Format(px, 1, hom, "1", 3000000, 0, "", 1, "Thu nợ Quán Một"),
                "insert into tbl_ctpxuat values(1,N'01',N'Thùng',200000,10,2000000,1,0)",
                "insert into tbl_ctpxuat values(1,N'02',N'Thùng',250000,4,1000000,2,0)",
                "insert into tbl_ctpxuat values(1,N'02',N'Thùng',250000,1,0,3,1)",
                String.Format(px, 2, hom, "2", 1500000, 1, "Mũ", 1, "Thu nợ Quán Một"),
                "insert into tbl_ctpxuat values(2,N'03',N'Thùng',300000,5,1500000,1,0)",
                String.Format(px, 3, hom, "1", 400000, 0, "", 2, ""),
                "insert into tbl_ctpxuat values(3,N'01',N'Thùng',200000,2,400000,1,0)",
                String.Format(px, 4, qua, "2", 1400000, 0, "", 1, ""),
                "insert into tbl_ctpxuat values(4,N'01',N'Thùng',200000,7,1400000,1,0)"}
    End Function

    <Fact>
    Public Sub NewSlipWithPickedCustomerLinesPromotionAndTripIsSavedWithTotal()
        ' The body runs on the shared UI thread that GiaoDien keeps, so modal pickers, timers and
        ' message boxes behave as in the running program.
        GiaoDien.Chay(Sub()
                          Dim f = MoPhieuXuat()
                          Using hop As New HopThoai()
                              ' On an empty slip table, Mới proposes id 1 and slip number 0000001.
                              f.cmdMoi.PerformClick()
                              Assert.Equal("1", f.txtID.Text)
                              Assert.Equal("0000001", f.txtSoPhieu.Text)
                              ' The handler is set up before Enter is pressed in txtMaKH, which
                              ' opens frmKhachHang modally. Focused row 1 is customer code 2.
                              KhiMo(Of frmKhachHang)(Sub(k)
                                                         k.GridView1.FocusedRowHandle = 1
                                                         k.cmdChon.PerformClick()
                                                     End Sub)
                              f.txtMaKH.Focus()
                              Phim(f.txtMaKH, Keys.Enter)
                              Assert.Equal("2", f.txtMaKH.Text)
                              Assert.Equal("Quán Hai", f.txtTenKH.Text)
                              f.txtTangQua.Text = "Áo mưa"
                              f.cobHTTT.Text = "Chuyển khoản"
                              f.chkBL.Checked = True
                              ' Choosing the truck by its display text fills cobMaXe with the
                              ' matching code.
                              f.cobTenXe.Text = "Kia: 43C-456"
                              Assert.Equal("X2", f.cobMaXe.Text)
                              f.cobSoChuyen.Text = "2"
                              f.txtTaiXe.Text = "Lê Tài"
                              f.txtNhanVien.Text = "Trần Nhân"
                              Go(f.txtMaMH, "01")
                              Assert.Equal("Bia Huda", f.txtTenMH.Text)
                              ' CStr(10.5) uses the current culture's decimal separator, so the
                              ' parse works in any culture. The amount is 10.5 × 200000 = 2100000.
                              f.txtSL.Text = CStr(10.5)
                              Assert.Equal(2100000.0, CDbl(f.txtTT.EditValue))
                              f.cmdAdd.PerformClick()
                              ' This time the row is chosen by a simulated click: BamDong raises
                              ' RowClick on row 1 of the product list, which is product 02.
                              KhiMo(Of frmMatHang)(Sub(m)
                                                       BamDong(m.GridView1, 1)
                                                       m.cmdChon.PerformClick()
                                                   End Sub)
                              f.txtMaMH.Focus()
                              Phim(f.txtMaMH, Keys.Enter)
                              Assert.Equal("Bia Festival", f.txtTenMH.Text)
                              f.txtSL.Text = "2"
                              ' The line is flagged as a promotion, so it is saved with km 1 and
                              ' amount 0, and the slip total stays 2100000.
                              f.chkKhuyenMai.Checked = True
                              f.cmdAdd.PerformClick()
                              Assert.Equal(2, f.GridView2.RowCount)
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Lưu thành công", hop.DaHien.Last)
                          End Using
                          Dim px = Bang("select sophieu, makh, httt, tongtien, banle, tangqua, maxe, sochuyen, taixe, nhanvien from tbl_phieuxuat where id=1").Rows(0)
                          ' The expected values follow the selected columns in order. The retail
                          ' check box is saved as 1.
                          Assert.Equal({"0000001", "2", "Chuyển khoản", "2100000", "1", "Áo mưa", "X2", "2", "Lê Tài", "Trần Nhân"}, px.ItemArray.Select(Function(o) CStr(o)))
                          Dim ct = Bang("select mamh, sl, dg, tt, km from tbl_ctpxuat where id=1 order by stt")
                          ' The quantity is compared as CStr(10.5) so both sides use the same
                          ' culture's separator.
                          Assert.Equal({"01", CStr(10.5), "200000", "2100000", "0"}, ct.Rows(0).ItemArray.Select(Function(o) CStr(o)))
                          Assert.Equal({"02", "2", "250000", "0", "1"}, ct.Rows(1).ItemArray.Select(Function(o) CStr(o)))
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub ExistingSlipLineChangedAndDeletedHeaderEditedCancelledAndDeletedWithLogs()
        GiaoDien.Chay(Sub()
                          ' The form opens on today's slips 1 to 3 with slip 1 selected, and slip
                          ' 1 has three lines.
                          Dim f = MoPhieuXuat(PhieuMau())
                          Assert.Equal(3, f.GridView1.RowCount)
                          Assert.Equal("0000001", f.txtSoPhieu.Text)
                          Assert.Equal(3, f.GridView2.RowCount)
                          ' Answers are used in the order the boxes open, so a new step that shows
                          ' a box shifts every later answer.
                          Using hop As New HopThoai(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
                              f.cmdSua.PerformClick()
                              f.cobHTTT.Text = "Công nợ"
                              BamDong(f.GridView2, 0)
                              Assert.Equal("Bia Huda", f.txtTenMH.Text)
                              f.cmdUpdate.PerformClick()
                              f.txtSL.Text = "12"
                              f.cmdDelete.PerformClick()
                              ' The edited line is 12 × 200000 = 2400000 in the grid before
                              ' anything is saved.
                              Assert.Equal(2400000.0, CDbl(f.GridView2.GetRowCellValue(0, "Thành tiền")))
                              ' Row 1 is slip 1's paid line of product 02. Deleting it leaves the
                              ' line for product 01 and the promotion line, which becomes second.
                              BamDong(f.GridView2, 1)
                              f.cmdDelete.PerformClick()
                              Assert.Equal("Bạn muốn xóa hàng hóa này không", hop.DaHien.Last)
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Sửa thành công", hop.DaHien.Last)
                              Dim ct = Bang("select mamh, sl, tt, km from tbl_ctpxuat where id=1 order by stt")
                              Assert.Equal({"01", "12", "2400000", "0"}, ct.Rows(0).ItemArray.Select(Function(o) CStr(o)))
                              Assert.Equal({"02", "1", "0", "1"}, ct.Rows(1).ItemArray.Select(Function(o) CStr(o)))
                              Assert.Equal(2, ct.Rows.Count)
                              Dim px = Bang("select httt, tongtien from tbl_phieuxuat where id=1").Rows(0)
                              Assert.Equal({"Công nợ", "2400000"}, px.ItemArray.Select(Function(o) CStr(o)))
                              Assert.Equal(2, Bang("select * from tbl_nhatky").Rows.Count)
                              ' The old content logged for the update keeps the total from before
                              ' the edit, 3000000.
                              Assert.Contains("Tổng tiền: 3000000;", CStr(Bang("select noidungcu from tbl_nhatky where thaotac=N'Cập nhật phiếu xuất'").Rows(0)(0)))

                              ' This edit is cancelled: Bỏ qua restores the saved values (Công nợ
                              ' and an empty gift), keeps the two saved lines and re-enables Sửa.
                              f.cmdSua.PerformClick()
                              f.cobHTTT.Text = "Tiền mặt"
                              f.txtTangQua.Text = "Ô"
                              f.cmdBoQua.PerformClick()
                              Assert.Equal("Công nợ", f.cobHTTT.Text)
                              Assert.Equal("", f.txtTangQua.Text)
                              Assert.Equal(2, f.GridView2.RowCount)
                              Assert.True(f.cmdSua.Enabled)

                              ' The delete log records the total as saved after the edit, 2400000.
                              ' The form then lists the two remaining slips and moves to 0000002.
                              f.cmdXoa.PerformClick()
                              Assert.Equal("Bạn có chắc xóa hóa đơn này không?", hop.DaHien.Last)
                          End Using
                          Assert.Equal(0, Bang("select * from tbl_phieuxuat where id=1").Rows.Count)
                          Assert.Equal(0, Bang("select * from tbl_ctpxuat where id=1").Rows.Count)
                          Assert.Contains("Tổng tiền: 2400000;", CStr(Bang("select noidungcu from tbl_nhatky where thaotac=N'Xoá phiếu xuất'").Rows.Cast(Of DataRow).Single()(0)))
                          Assert.Equal(2, f.GridView1.RowCount)
                          Assert.Equal("0000002", f.txtSoPhieu.Text)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub DeliveryPanelShowsTheTripsItemsCustomersTotalsAndDebtOfTheChosenDay()
        GiaoDien.Chay(Sub()
                          Dim f = MoPhieuXuat(PhieuMau())
                          ' The helper finds the delivery row for a product code and reads one
                          ' column. Single throws unless the code appears exactly once, so each
                          ' product must be merged into one row per trip.
                          Dim sl = Function(mamh As String, cot As String) CDbl(f.GridView3.GetRowCellValue(Enumerable.Range(0, f.GridView3.RowCount).Single(Function(r) CStr(f.GridView3.GetRowCellValue(r, "Mã MH")) = mamh), cot))
                          ' Slip 1 is selected, so the panel shows trip 1 of X1 today. Slips 1 and
                          ' 2 merge into 10 units of 01, 4 of 02 plus 1 promotion, and 5 of 03
                          ' under Bán lẻ, since slip 2 is flagged retail.
                          Assert.Equal("X1", f.cobMaXe.Text)
                          Assert.Equal(3, f.GridView3.RowCount)
                          Assert.Equal(10.0, sl("01", "SL"))
                          Assert.Equal(4.0, sl("02", "SL"))
                          Assert.Equal(1.0, sl("02", "KM"))
                          Assert.Equal(5.0, sl("03", "Bán lẻ"))
                          ' Column 6's summary is 3000000 + 1500000 = 4500000.
                          Assert.Equal(4500000D, CDec(f.GridView3.Columns(6).SummaryItem.SummaryValue))
                          ' There is one line per slip of the trip, split on CrLf. Slip 2's line
                          ' ends with its gift.
                          Dim kh = f.txtKH.Text.Split({vbCrLf}, StringSplitOptions.None)
                          Assert.Equal(2, kh.Length)
                          Assert.StartsWith("- Quán Một; Huế", kh(0))
                          Assert.EndsWith("Tổng: " & FormatNumber(3000000, 0), kh(0))
                          Assert.EndsWith("Tổng: " & FormatNumber(1500000, 0) & "; Mũ", kh(1))
                          Assert.Equal("Thu nợ Quán Một", f.txtGomNo.Text)
                          ' Grid row 2 is slip 3 on trip 2: one line of 2 units and no debt note.
                          BamDong(f.GridView1, 2)
                          Assert.Equal(1, f.GridView3.RowCount)
                          Assert.Equal(2.0, sl("01", "SL"))
                          Assert.Equal("", f.txtGomNo.Text)
                          ' On a new slip, typing trip 1 brings back that trip's items and note,
                          ' so the panel follows the trip on the form, not a saved slip.
                          f.cmdMoi.PerformClick()
                          f.cobSoChuyen.Text = "1"
                          Assert.Equal(3, f.GridView3.RowCount)
                          Assert.Equal("Thu nợ Quán Một", f.txtGomNo.Text)
                          f.cmdBoQua.PerformClick()
                          Assert.Equal("0000003", f.txtSoPhieu.Text)
                          ' Yesterday holds only slip 4, so the list, the selected slip and the
                          ' panel all switch to it.
                          f.dChonNgay.EditValue = Now.Date.AddDays(-1)
                          f.cmdXem.PerformClick()
                          Assert.Equal(1, f.GridView1.RowCount)
                          Assert.Equal("0000004", f.txtSoPhieu.Text)
                          Assert.Equal(1, f.GridView3.RowCount)
                          Assert.Equal(7.0, sl("01", "SL"))
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceOfASlipHoldsTheBuyerItsLinesAndTotalOnly()
        GiaoDien.Chay(Sub()
                          Dim f = MoPhieuXuat(PhieuMau())
                          ' Slip 1 is selected when the form opens, so its invoice is printed.
                          f.cmdIn.PerformClick()
                          Dim rp = BanIn()
                          Assert.IsType(Of rpPhieuXuatA5TL)(rp)
                          Dim chu = XemIn.ChuTrenTrang(rp).Split("|"c)
                          Assert.Contains("Đơn vị mua hàng: Quán Một", chu)
                          Assert.Contains("Bia Huda", chu)
                          Assert.Contains("Bia Festival", chu)
                          Assert.Contains(FormatNumber(2000000, 0), chu)
                          Assert.Contains(FormatNumber(1000000, 0), chu)
                          Assert.Contains(FormatNumber(3000000, 0), chu)
                          ' Product 03 belongs only to slip 2, so it must not appear on slip 1's
                          ' invoice.
                          Assert.DoesNotContain("Bia Sài Gòn", chu)
                          ' over two pages the total under Cộng is the slip's, not the last page's
                          For i = 4 To 43
                              ' Forty lines of 200000 are added with line numbers 4 to 43, giving
                              ' 3000000 + 40 × 200000 = 11000000. The header's tongtien stays
                              ' 3000000, so the expected figure can only come from the lines.
                              ChaySql("insert into tbl_ctpxuat values(1,N'01',N'Thùng',200000,1,200000," & i & ",0)")
                          Next
                          f.cmdIn.PerformClick()
                          rp = BanIn()
                          Assert.True(rp.Pages.Count > 1)
                          Assert.Equal(FormatNumber(11000000, 0), rp.Pages.Last.Items.Single(Function(t) t.ControlName = "txtTongCong").Text)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub DeliverySlipOfATripSumsItsItemsWithTotalAndDebt()
        GiaoDien.Chay(Sub()
                          Dim f = MoPhieuXuat(PhieuMau())
                          ' The delivery slip covers the trip of the selected slip 1, so it
                          ' includes slip 2's product 03, the trip total of 4500000 and the trip's
                          ' debt note.
                          f.cmdInPhieuGiaoHang.PerformClick()
                          Dim rp = BanIn()
                          Assert.IsType(Of rpPhieuGiaoHang)(rp)
                          Dim chu = XemIn.ChuTrenTrang(rp).Split("|"c)
                          Assert.Contains("Bia Sài Gòn", chu)
                          Assert.Contains("Tổng tiền: " & FormatNumber(4500000, 0), chu)
                          Assert.Contains("Gôm nợ: Thu nợ Quán Một", chu)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub SavingWithoutCustomerOrLinesIsRefused()
        GiaoDien.Chay(Sub()
                          Dim f = MoPhieuXuat()
                          Using hop As New HopThoai()
                              ' A truck, trip and driver are set but no customer, so the first
                              ' save is refused for the missing customer code.
                              f.cmdMoi.PerformClick()
                              f.cobTenXe.Text = "Kia: 43C-456"
                              f.cobSoChuyen.Text = "1"
                              f.txtTaiXe.Text = "Lê Tài"
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Chưa có mã khách hàng", hop.DaHien.Last)
                              Go(f.txtMaKH, "1")
                              Assert.Equal("Quán Một", f.txtTenKH.Text)
                              ' With a customer but no lines, the save is refused again.
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Không có dữ liệu để lưu", hop.DaHien.Last)
                              Go(f.txtMaMH, "01")
                              ' Enter in txtSL with no quantity typed is refused as an invalid
                              ' quantity.
                              Phim(f.txtSL, Keys.Enter)
                              Assert.Equal("Số lượng không hợp lệ", hop.DaHien.Last)
                          End Using
                          ' No refused save writes a row.
                          Assert.Equal(0, Bang("select * from tbl_phieuxuat").Rows.Count)
                          f.Close()
                      End Sub)
    End Sub

    <Fact>
    Public Sub NewSlipAsksAboutTheCustomersSlipTodayAndGiftThisYearAndTakesTheNextFreeId()
        GiaoDien.Chay(Sub()
                          Dim f = MoPhieuXuat(PhieuMau())
                          ' ts_kieusort is a global setting and is restored at the end, so later
                          ' tests see the ascending order.
                          ts_kieusort = "Giảm dần"
                          ' The answers are OK for the duplicate-id message, then No to Trong
                          ' ngày, then Yes and No to Trong ngày and Trong năm, then Yes, Yes. The
                          ' final success box takes the default OK.
                          Using hop As New HopThoai(DialogResult.OK, DialogResult.No, DialogResult.Yes, DialogResult.No, DialogResult.Yes, DialogResult.Yes)
                              f.cmdMoi.PerformClick()
                              ' Ids 1 to 4 exist, so Mới proposes 5.
                              Assert.Equal("5", f.txtID.Text)
                              Assert.Equal("0000005", f.txtSoPhieu.Text)
                              Go(f.txtMaKH, "2")
                              f.txtTangQua.Text = "Áo"
                              f.txtTaiXe.Text = "Lê Tài"
                              Go(f.txtMaMH, "03")
                              f.txtSL.Text = "1"
                              f.cmdAdd.PerformClick()
                              ' Id 5 is taken after the form proposed it, so saving hits the
                              ' duplicate and the form moves to the next free id, 6.
                              ChaySql("insert into tbl_phieuxuat values(5,N'X','01/01/2000',N'1',N'',0,1,2000,0,N'',N'X2',9,N'',N'',N'')")
                              f.cmdLuu.PerformClick()
                              Assert.Equal("ID phiếu xuất bị trùng", hop.DaHien.Last)
                              Assert.Equal("6", f.txtID.Text)
                              f.cmdLuu.PerformClick()
                              ' Customer 2 already has slip 2 today, so the save asks first;
                              ' answering No stops it.
                              Assert.StartsWith("Trong ngày: ", hop.DaHien.Last)
                              f.cmdLuu.PerformClick()
                              ' Slip 2 also carries a gift this year, so after Yes to the daily
                              ' question a second question follows. No stops the save, and nothing
                              ' is written.
                              Assert.StartsWith("Trong năm: ", hop.DaHien.Last)
                              Assert.Equal(0, Bang("select * from tbl_phieuxuat where id=6").Rows.Count)
                              f.cmdLuu.PerformClick()
                              Assert.Equal("Lưu thành công", hop.DaHien.Last)
                          End Using
                          ' The saved total is 1 × 300000 = 300000.
                          Assert.Equal(1, Bang("select * from tbl_phieuxuat where id=6 and tangqua=N'Áo' and tongtien=300000").Rows.Count)
                          Assert.Equal("0000005", f.txtSoPhieu.Text)
                          ' The slip number stays 0000005 although the id moved to 6. With
                          ' descending order it is the first row.
                          Assert.Equal("0000005", f.GridView1.GetRowCellValue(0, "Số phiếu"))
                          f.Close()
                          ts_kieusort = "Tăng dần"
                      End Sub)
    End Sub
End Class
