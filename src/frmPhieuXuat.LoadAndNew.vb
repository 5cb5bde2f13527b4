' Loads and displays a form's dispatch slips. LoadPhieu fills the slip grid, optionally filtered
' to one day, and copies the focused slip into the editors before calling LoadCTP for that slip's
' lines. LoadPhieuGiaoHang builds a per-item total grid and a per-customer delivery text for the
' truck, trip and date in the editors. LoadPhieuGiaoHang, LoadPhieu and LoadCTP each replace the
' shared dt_adapter, dt_table and dt_view fields, so those fields always hold whichever query ran
' last. The Load handler and the cmdMoi handler chain these loaders with the button and editor
' helpers.
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports DevExpress.Data

Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Summarises every slip for the truck in cobMaXe, the trip number in cobSoChuyen and the day
    ''' in dNgayLap, once as item totals in gv3 and once as delivery text in txtKH.
    ''' </summary>
    Private Sub LoadPhieuGiaoHang()
        Dim dl As New ClsDuLieu
        Dim i As Integer
        Dim sql As String
        Dim dNgay As String
        Dim Ngay, Thang As String
        Dim dReader As SqlDataReader
        Dim KhachHang As String
        Dim TongTien As Double
        Dim quatang As String

        ' Day and month are zero-padded so dNgay matches CONVERT style 101 (mm/dd/yyyy); for 5
        ' March 2024 this gives "03/05/2024".
        If (dNgayLap.DateTime.Day < 10) Then
            Ngay = "0" & dNgayLap.DateTime.Day
        Else
            Ngay = dNgayLap.DateTime.Day
        End If

        If (dNgayLap.DateTime.Month < 10) Then
            Thang = "0" & dNgayLap.DateTime.Month
        Else
            Thang = dNgayLap.DateTime.Month
        End If

        dNgay = Thang & "/" & Ngay & "/" & dNgayLap.DateTime.Year

        ' Each item's quantity is split three ways: SL counts rows with banle=0 and km=0, "Bán lẻ"
        ' counts banle=1 and km=0, and KM counts banle=0 and km=1. A row with banle=1 and km=1
        ' adds to none of these but still adds to "Thành tiền".
        sql = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], ct.dvt AS ĐVT, " _
        & "SUM(CASE WHEN p.banle = 0 AND ct.km = 0 THEN ct.sl ELSE 0 END) AS SL, " _
        & "SUM(CASE WHEN p.banle = 1 AND ct.km = 0 THEN ct.sl ELSE 0 END) AS [Bán lẻ], " _
        & "SUM(CASE WHEN p.banle = 0 AND ct.km = 1 THEN ct.sl ELSE 0 END) AS KM, " _
        & "SUM(ct.tt) AS [Thành tiền] " _
        & "FROM dbo.tbl_phieuxuat AS p INNER JOIN dbo.tbl_khachhang AS kh ON p.makh = kh.makh " _
        & "INNER JOIN dbo.tbl_ctpxuat AS ct ON p.id = ct.id INNER JOIN dbo.tbl_mathang AS mh ON ct.mamh = mh.mamh " _
        & "WHERE (p.maxe = @maxe) AND " _
        & "(p.sochuyen=" & Val(cobSoChuyen.Text) & ") AND (CONVERT (VARCHAR(10), p.ngaylap, 101) = '" & dNgay & "') " _
        & "GROUP BY mh.mamh, mh.tenmh, ct.dvt"

        dt_adapter = New SqlClient.SqlDataAdapter(sql, connectstring)
        dt_adapter.SelectCommand.Parameters.AddWithValue("@maxe", cobMaXe.Text)
        dt_table = New DataTable("tbl_phieugiaohang")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv3.DataSource = dt_view

        ' Columns 3 to 6 are SL, Bán lẻ, KM and Thành tiền in SELECT order, so these indexes
        ' depend on the query's column order.
        GridView3.Columns(3).DisplayFormat.FormatString = "n0"
        GridView3.Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(4).DisplayFormat.FormatString = "n0"
        GridView3.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(5).DisplayFormat.FormatString = "n2"
        GridView3.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(6).DisplayFormat.FormatString = "n0"
        GridView3.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        GridView3.Columns(6).SummaryItem.SummaryType = SummaryItemType.Sum
        GridView3.Columns(6).SummaryItem.DisplayFormat = "{0:n0}"

        GridView3.BestFitColumns()

        For i = 0 To 6
            GridView3.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next

        ' Returns one row per customer and item, ordered by makh read as an integer. The loop
        ' below depends on all of a customer's rows arriving together, so that column 0 only
        ' changes when a new customer starts.
        sql = "SELECT kh.makh, kh.tenkh AS [Khách hàng], px.taixe, px.nhanvien, px.gomno, dbo.tbl_mathang.tenmh AS [Tên HH], " _
                & "SUM(dbo.tbl_ctpxuat.sl) AS SL, px.tangqua, px.tongtien, kh.diachi FROM dbo.tbl_phieuxuat AS px " _
                & "INNER JOIN dbo.tbl_khachhang AS kh ON px.makh = kh.makh INNER JOIN dbo.tbl_xetai AS xt ON px.maxe = xt.maxe INNER JOIN " _
                & "dbo.tbl_ctpxuat ON px.id = dbo.tbl_ctpxuat.id INNER JOIN " _
                & "dbo.tbl_mathang ON dbo.tbl_ctpxuat.mamh = dbo.tbl_mathang.mamh " _
                & "WHERE (px.maxe = N'" & cobMaXe.Text.Replace("'", "''") & "') AND (px.sochuyen = " & Val(cobSoChuyen.Text) & ") AND " _
                & "(CONVERT(VARCHAR(10), px.ngaylap, 101) = '" & dNgay & "') " _
                & "GROUP BY kh.tenkh, px.taixe, px.nhanvien, px.gomno, dbo.tbl_mathang.tenmh, " _
                & "kh.makh, px.tangqua, px.tongtien, kh.diachi ORDER BY CONVERT(int, kh.makh)"

        dReader = dl.ExeCuteReader(sql)
        i = 0

        txtKH.Text = ""

        KhachHang = ""
        quatang = ""
        TongTien = 0
        ' Builds one line per customer: "- name; address: item: qty", then "; item: qty" for each
        ' further item of that customer. When the customer code changes, the previous line is
        ' closed with its total and, if present, its gift.
        While dReader.Read()
            If Not KhachHang = dReader.GetString(0) Then
                ' The first customer starts the text without a leading total, because no previous
                ' line exists yet.
                If txtKH.Text = "" Then
                    txtKH.Text = "- " & dReader.GetString(1) & "; " & dReader.GetString(9) & ": " & dReader.GetString(5) & ": " & dReader.GetValue(6)
                Else
                    txtKH.Text = txtKH.Text & "; Tổng: " & FormatNumber(TongTien, 0)
                    If Not quatang = "" Then
                        txtKH.Text = txtKH.Text & "; " & quatang
                    End If
                    txtKH.Text = txtKH.Text & vbCrLf & "- " & dReader.GetString(1) & "; " & dReader.GetString(9) & ": " & dReader.GetString(5) & ": " & dReader.GetValue(6)
                End If
            Else
                txtKH.Text = txtKH.Text & "; " & dReader.GetString(5) & ": " & dReader.GetValue(6)
            End If
            ' Gift and total are kept from the latest row, which belongs to the customer whose
            ' line is still open when the next change or the loop end closes it.
            quatang = dReader.GetString(7)
            TongTien = dReader.GetValue(8)
            KhachHang = dReader.GetString(0)
        End While
        ' Closes the last customer's line. With no rows at all, the text becomes just "; Tổng: 0".
        txtKH.Text = txtKH.Text & "; Tổng: " & FormatNumber(TongTien, 0)
        If Not quatang = "" Then
            txtKH.Text = txtKH.Text & "; " & quatang
        End If
        dReader.Close()
        ' Resets the shared selectcombo flag after loading.
        selectcombo = False
    End Sub

    ''' <summary>
    ''' Fills the slip grid, then selects a row and pushes its values into the editors and the
    ''' detail grid. A splash form stays up for the whole load.
    ''' </summary>
    Private Sub LoadPhieu()
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        ' DoEvents lets the splash form paint before the blocking queries run.
        Application.DoEvents()
        Dim i As Integer
        Dim sql As String
        Dim kieusort As String
        Dim dNgay As String
        Dim Ngay, Thang As String

        ' An unrecognised ts_kieusort leaves the ORDER BY with no direction, so SQL Server sorts
        ' ascending.
        Select Case ts_kieusort
            Case "Tăng dần"
                kieusort = "ASC"
            Case "Giảm dần"
                kieusort = "DESC"
            Case Else
                kieusort = ""
        End Select

        ' An empty date picker lists every slip. Otherwise only slips from that day are shown,
        ' matched as mm/dd/yyyy text.
        If dChonNgay.Text = "" Then
            sql = "SELECT px.sophieu AS [Số phiếu], px.ngaylap AS [Ngày lập], kh.tenkh AS [Khách hàng], kh.diachi as [Địa chỉ], px.httt AS [Hình thức TT], px.tongtien AS [Tổng tiền], px.tangqua as [Tặng quà], xt.tenxe + ': ' + xt.bienso as [Xe tải], px.sochuyen as [Chuyến], px.taixe as [Tài xế], px.nhanvien as [Nhân viên], px.gomno as [Gom nợ], px.thang AS Tháng, px.nam AS Năm, px.makh, px.id AS ID, px.banle AS BL " _
                  & "FROM dbo.tbl_phieuxuat AS px INNER JOIN dbo.tbl_khachhang AS kh ON px.makh = kh.makh INNER JOIN dbo.tbl_xetai AS xt ON px.maxe = xt.maxe order by px.id " & kieusort
        Else
            If (dChonNgay.DateTime.Day < 10) Then
                Ngay = "0" & dChonNgay.DateTime.Day
            Else
                Ngay = dChonNgay.DateTime.Day
            End If

            If (dChonNgay.DateTime.Month < 10) Then
                Thang = "0" & dChonNgay.DateTime.Month
            Else
                Thang = dChonNgay.DateTime.Month
            End If

            dNgay = Thang & "/" & Ngay & "/" & dChonNgay.DateTime.Year

            ' The date test sits in the INNER JOIN condition, which filters rows the same way a
            ' WHERE clause would.
            sql = "SELECT px.sophieu AS [Số phiếu], px.ngaylap AS [Ngày lập], kh.tenkh AS [Khách hàng], kh.diachi as [Địa chỉ], px.httt AS [Hình thức TT], px.tongtien AS [Tổng tiền], px.tangqua as [Tặng quà], xt.tenxe + ': ' + xt.bienso as [Xe tải], px.sochuyen as [Chuyến], px.taixe as [Tài xế], px.nhanvien as [Nhân viên], px.gomno as [Gom nợ], px.thang AS Tháng, px.nam AS Năm, px.makh, px.id AS ID, px.banle AS BL " _
                  & "FROM dbo.tbl_phieuxuat AS px INNER JOIN dbo.tbl_khachhang AS kh ON px.makh = kh.makh INNER JOIN dbo.tbl_xetai AS xt ON px.maxe = xt.maxe " _
                  & "and CONVERT (VARCHAR(10), px.ngaylap, 101) = N'" & dNgay & "' order by px.id " & kieusort
        End If

        dt_adapter = New SqlClient.SqlDataAdapter(sql, connectstring)
        dt_table = New DataTable("tbl_phieuxuat")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view

        ' The query returns 17 columns. Columns from index 9 ("Tài xế") onward are hidden, but
        ' they stay readable through GetRowCellValue below.
        For i = 0 To 16 Step 1
            GridView1.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
            If i >= 9 Then
                GridView1.Columns(i).Visible = False
            End If
        Next

        ' Column 4 is "Hình thức TT". It is hidden but still copied into cobHTTT.
        GridView1.Columns(4).Visible = False

        GridView1.Columns(1).DisplayFormat.FormatString = "dd/MM/yyyy"
        GridView1.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.Columns(5).DisplayFormat.FormatString = "n0"
        GridView1.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.Columns(5).SummaryItem.SummaryType = SummaryItemType.Sum
        GridView1.Columns(5).SummaryItem.DisplayFormat = "{0:n0}"
        GridView1.BestFitColumns()

        ' indext keeps the previously focused row across reloads. If it is out of range for the
        ' new row count, focus falls back to row 0 and indext is reset to match.
        If GridView1.RowCount > 0 Then
            If indext >= 0 And indext <= GridView1.RowCount - 1 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = indext
            Else
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
            End If
            txtSoPhieu.Text = GridView1.GetRowCellValue(indext, "Số phiếu")
            txtID.Text = Val(GridView1.GetRowCellValue(indext, "ID"))
            ' idsua, makhs, tenxe and sochuyen keep copies of the loaded slip's key values in
            ' shared form fields, separate from the editors.
            idsua = txtID.Text
            dNgayLap.EditValue = GridView1.GetRowCellValue(indext, "Ngày lập")
            txtMaKH.Text = GridView1.GetRowCellValue(indext, "makh")
            makhs = txtMaKH.Text
            cobHTTT.Text = GridView1.GetRowCellValue(indext, "Hình thức TT")
            chkBL.Checked = GridView1.GetRowCellValue(indext, "BL")
            txtTangQua.Text = GridView1.GetRowCellValue(indext, "Tặng quà")
            cobTenXe.Text = GridView1.GetRowCellValue(indext, "Xe tải")
            tenxe = GridView1.GetRowCellValue(indext, "Xe tải")
            cobSoChuyen.Text = GridView1.GetRowCellValue(indext, "Chuyến")
            sochuyen = GridView1.GetRowCellValue(indext, "Chuyến")
            txtTaiXe.Text = GridView1.GetRowCellValue(indext, "Tài xế")
            txtNhanVien.Text = GridView1.GetRowCellValue(indext, "Nhân viên")
            txtGomNo.Text = GridView1.GetRowCellValue(indext, "Gom nợ")
            ' A slip is available, so the last four MoButtonP flags are enabled. With no rows they
            ' all stay off.
            MoButtonP(True, False, False, True, True, True)
            LoadCTP(Val(txtID.EditValue))
        Else
            XoaTextP()
            MoButtonP(True, False, False, False, False, False)
            ' Passing 0 rebinds the detail grid through the usual query. The grid keeps its
            ' columns, so the formatting in LoadCTP can still find indexes 0 to 6.
            LoadCTP(0)
        End If
        GridView1.BestFitColumns()

        frmFlash.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the detail lines of slip id in gv2 in their stt order. Price decimals follow ts_sole,
    ''' the same setting used for the txtDonGia mask.
    ''' </summary>
    Private Sub LoadCTP(ByVal id As Integer)
        Dim i As Integer
        Dim sql As String

        sql = "select mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], ct.dvt AS [ĐVT], ct.sl AS [SL], ct.dg AS [Đơn giá], ct.tt AS [Thành tiền], km as [KM] " _
                & "FROM dbo.tbl_ctpXuat AS ct INNER JOIN dbo.tbl_mathang AS mh ON ct.mamh = mh.mamh " _
                & "WHERE ct.id = " & id & " ORDER BY ct.stt"

        dt_adapter = New SqlClient.SqlDataAdapter(sql, connectstring)
        dt_table = New DataTable("tbl_ctpXuat")
        dt_adapter.Fill(dt_table)

        dt_view = New DataView(dt_table)
        gv2.DataSource = dt_view

        For i = 0 To 6 Step 1
            GridView2.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next

        ' SL is shown with one decimal, Đơn giá with ts_sole decimals, and Thành tiền as a whole
        ' number with a footer sum.
        GridView2.Columns(3).DisplayFormat.FormatString = "n1"
        GridView2.Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(4).DisplayFormat.FormatString = "n" & ts_sole
        GridView2.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(5).DisplayFormat.FormatString = "n0"
        GridView2.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(5).SummaryItem.SummaryType = SummaryItemType.Sum
        GridView2.Columns(5).SummaryItem.DisplayFormat = "{0:n0}"
        GridView2.BestFitColumns()
    End Sub

    Private Sub frmPhieuXuat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the shared xuathdtudong flag whenever the form closes.
        xuathdtudong = False
    End Sub

    Private Sub frmPhieuXuat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            ' Escape first runs the cancel handler if an edit can be cancelled, then closes the
            ' form either way.
            If cmdBoQua.Enabled Then
                cmdBoQua_Click(sender, e)
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Both date pickers start at today, so the first LoadPhieu lists only today's slips.
    ''' </summary>
    Private Sub frmPhieuXuat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dChonNgay.EditValue = System.DateTime.Now
        dNgayLap.EditValue = System.DateTime.Now
        SetFont()

        ' Price input uses the same ts_sole decimal count that LoadCTP uses to display Đơn giá.
        txtDonGia.Properties.Mask.EditMask = "n" & ts_sole
        txtDonGia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txtDonGia.Properties.Mask.UseMaskAsDisplayFormat = True

        MoButtonP(True, False, False, False, False, False)
        MoButtonCT(False, False, False)

        ' Truck and staff lists load before LoadPhieu, which writes the focused slip's values into
        ' those controls.
        LoadXeTai()
        LoadNhanVien()
        LoadPhieu()
        moi = False
        sua = False
        selectcombo = False
        MoTextP(False)
        MoTextGH(False)
        MoTextCT(False)
        ' XoaTextP and XoaTextCT clear the editors that the first LoadPhieu filled. The second
        ' LoadPhieu then fills them again from the focused slip.
        XoaTextP()
        XoaTextCT()
        LoadPhieu()
        cmdMoi.Select()
        cochon = False
    End Sub

    ''' <summary>
    ''' Fills the customer editors from the first customer flagged macdinh=1, or blanks them if none
    ''' exists. Either way, the payment method is set to the first list entry, so cobHTTT needs at
    ''' least one item.
    ''' </summary>
    Private Sub LoadMacDinh()
        Dim dl As New ClsDuLieu
        Dim dReader As SqlDataReader
        Dim sql As String

        sql = "select makh,tenkh from tbl_khachhang where macdinh=1"

        dReader = dl.ExeCuteReader(sql)
        If dReader.Read() Then
            txtMaKH.Text = dReader.GetString(0)
            txtTenKH.Text = dReader.GetString(1)
        Else
            txtMaKH.Text = ""
            txtTenKH.Text = ""
        End If
        dReader.Close()

        cobHTTT.Text = cobHTTT.Properties.Items(0)
    End Sub

    ''' <summary>
    ''' Switches the form into new-slip mode. Editors are unlocked and cleared, the detail grid is
    ''' emptied, and the next id and slip number are fetched.
    ''' </summary>
    Private Sub cmdMoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoi.Click
        moi = True
        sua = False
        MoTextP(True)
        MoTextGH(True)
        XoaTextP()
        MoButtonP(False, True, True, False, False, False)
        MoTextCT(True)
        MoButtonCT(True, False, False)
        XoaTextCT()
        LoadCTP(0)

        Dim dl As New ClsDuLieu
        ' NextIdNum supplies the numeric id. NextId supplies the slip number, called with the
        ' argument 7.
        txtID.Text = dl.NextIdNum("tbl_phieuxuat", "id")
        txtSoPhieu.Text = dl.NextId("tbl_phieuxuat", "sophieu", 7)
        LoadMacDinh()
        ' Refreshes the delivery summary for whatever truck, trip and date the editors hold after
        ' clearing, so the new slip is entered with that trip's other deliveries in view.
        LoadPhieuGiaoHang()
        txtSoPhieu.Focus()
    End Sub

End Class
