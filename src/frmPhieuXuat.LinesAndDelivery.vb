' Edits and deletes the detail lines of the export slip grid, and prints the delivery slip for one
' truck trip. A row click in GridView2 copies a line into the editors and keeps its handle and old
' values in form fields. cmdUpdate then changes cmdDelete's caption to "Lưu", so the same button
' saves instead of deleting; other handlers check that caption as the mode flag. Saving logs to
' tbl_nhatky, writes the editors back into the kept row and refreshes the totals. Changing the
' truck or trip calls LoadPhieuGiaoHang and refreshes txtGomNo from GomNo, and the print button
' builds an rpPhieuGiaoHang report from a grouped query for the same truck, trip and day.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    ' SUA CHI TIET
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' cmdDelete's caption is the mode flag: it reads "Lưu" only after cmdUpdate switched to
        ' edit mode; otherwise the button deletes the row picked by the last row click.
        If cmdDelete.Text = "Lưu" Then ' dang sua
            'Kiem tra lai truoc khi luu
            If txtMaMH.Text = "" Then
                MsgBox("Chưa có hàng hóa cần lưu")
                txtMaMH.Focus()
                Exit Sub
            End If
            If txtDVT.Text = "" Then
                MsgBox("Chưa chọn đơn vị tính")
                txtDVT.Focus()
                Exit Sub
            End If
            ' Val turns an empty or non-numeric value into 0, so a blank quantity fails this check
            ' as well as a negative one.
            If Val(txtSL.EditValue) <= 0 Then
                MsgBox("Số lượng không hợp lệ")
                txtSL.Focus()
                Exit Sub
            End If
            ' A promotional line may carry a zero price, so only paid lines need a positive one.
            If chkKhuyenMai.Checked = False Then
                If Val(txtDonGia.EditValue) <= 0 Then
                    MsgBox("Đơn giá không hợp lệ")
                    txtDonGia.Focus()
                    Exit Sub
                End If
            End If
            ' luu du lieu vao TBL_nhatky
            Dim clsdl As New ClsDuLieu
            ' The log row is written before the grid changes. It pairs the old code, quantity and
            ' ID captured by GridView2_RowClick with the new code and quantity, and it doubles
            ' single quotes so they stay inside the SQL literals.
            Dim strsqlnhatky As String = "insert into tbl_nhatky values('" & _
                                                Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & _
                                                Replace(taikhoan, "'", "''") & "',N'Cập nhật phiếu xuất, sửa chi tiết hàng đổi thành hàng khác',N'Mã hàng sửa: " & Replace(mamhs, "'", "''") & _
                                                "; Số lượng sửa: " & sls & _
                                                "; ID sửa: " & idsuact & _
                                                "',N'Mã hàng mới: " & Replace(txtMaMH.Text, "'", "''") & _
                                                "; Số lượng mới: " & Replace(txtSL.Text, "'", "''") & "')"
            clsdl.ExeCuteNonquery(strsqlnhatky)
            ' Columns are addressed by position 0 to 6, so these writes depend on the grid's
            ' column order matching the names read in GridView2_RowClick; indextct is the handle
            ' saved there.
            GridView2.SetRowCellValue(indextct, GridView2.Columns(0), txtMaMH.Text)
            GridView2.SetRowCellValue(indextct, GridView2.Columns(1), txtTenMH.Text)
            GridView2.SetRowCellValue(indextct, GridView2.Columns(2), txtDVT.Text)
            GridView2.SetRowCellValue(indextct, GridView2.Columns(3), Val(txtSL.EditValue))
            GridView2.SetRowCellValue(indextct, GridView2.Columns(4), Val(txtDonGia.EditValue))
            If chkKhuyenMai.Checked = True Then
                ' A promotional line is stored with a zero amount whatever txtTT shows.
                GridView2.SetRowCellValue(indextct, GridView2.Columns(5), 0)
            Else
                GridView2.SetRowCellValue(indextct, GridView2.Columns(5), Val(txtTT.EditValue))
            End If
            GridView2.SetRowCellValue(indextct, GridView2.Columns(6), chkKhuyenMai.CheckState)
            ' Committing the row edit first lets UpdateSummary recompute the footer totals from
            ' the new values.
            GridView2.UpdateCurrentRow()
            'thay doi tong tien
            GridView2.UpdateSummary()


            'Chuyen trang thai cac button ve ban dau
            cmdAdd.Enabled = True
            ' The add state comes back, and cmdDelete and cmdUpdate stay disabled until another
            ' row click.
            cmdDelete.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Text = "Xóa"
            cmdUpdate.Text = "Sửa"
            txtMaMH.Enabled = True
            txtMaMH.Text = ""
            txtMaMH.Focus()

        Else ' chuc nang xoa
            ' indextct is reset to -1 after a delete, so a second delete without clicking a new
            ' row is refused here.
            If indextct < 0 Or txtSoPhieu.Text = "" Then
                MsgBox("Chưa chọn hóa đơn để xóa")
                Exit Sub
            End If
            If MsgBoxResult.Yes = MsgBox("Bạn muốn xóa hàng hóa này không", MsgBoxStyle.YesNo) Then
                GridView2.DeleteRow(indextct)
                GridView2.UpdateCurrentRow()
                'thay doi tong tien
                GridView2.UpdateSummary()
                cmdDelete.Enabled = False
                cmdUpdate.Enabled = False
                txtMaMH.Text = ""
                'GAN LAI BIEN TAM!
                indextct = -1

                txtMaMH.Focus()
            End If
        End If
        ' This runs after a save and after the delete prompt, whatever the answer, but not after a
        ' validation exit. Unchecking fires chkKhuyenMai_CheckStateChanged, which recomputes txtTT
        ' from quantity and price.
        chkKhuyenMai.Checked = False ' XOA XONG LAM GI CO KHUYEN MAI
    End Sub

    Private Sub GridView2_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView2.RowClick
        ' Rows load into the editors only outside edit mode (caption "Xóa") and while cmdLuu is
        ' enabled, so a click during an edit cannot swap the row being saved.
        If GridView2.FocusedRowHandle >= 0 And cmdDelete.Text = "Xóa" And cmdLuu.Enabled = True Then
            indextct = GridView2.FocusedRowHandle
            ' mamhs and sls keep the original code and quantity for the log in cmdDelete_Click,
            ' even after the editors change.
            txtMaMH.Text = GridView2.GetRowCellValue(indextct, "Mã MH")
            mamhs = GridView2.GetRowCellValue(indextct, "Mã MH")
            txtTenMH.Text = GridView2.GetRowCellValue(indextct, "Tên mặt hàng")
            txtDVT.Text = GridView2.GetRowCellValue(indextct, "ĐVT")
            txtSL.EditValue = GridView2.GetRowCellValue(indextct, "SL")
            sls = GridView2.GetRowCellValue(indextct, "SL")
            txtDonGia.EditValue = GridView2.GetRowCellValue(indextct, "Đơn giá")
            txtTT.EditValue = GridView2.GetRowCellValue(indextct, "Thành tiền")
            idsuact = GridView2.GetRowCellValue(indextct, "ID")
            idchon = GridView2.GetRowCellValue(indextct, "ID")
            ' This is set after quantity and price are loaded because a change of check state
            ' fires chkKhuyenMai_CheckStateChanged, which overwrites txtTT: 0 when checked,
            ' otherwise SL times price.
            chkKhuyenMai.Checked = GridView2.GetRowCellValue(indextct, "KM")
            If cmdDelete.Text = "Xóa" Then
                cmdUpdate.Enabled = True
                cmdDelete.Enabled = True
            End If
        End If
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If txtMaMH.Text = "" Then
            MsgBox("Chưa chọn hàng hóa cần sửa")
            gv1.Select()
            Exit Sub
        End If
        ' "Sửa" enters edit mode by relabelling both buttons and blocking adds. The other caption,
        ' "Hủy", cancels and restores the add state without touching the grid row.
        If cmdUpdate.Text = "Sửa" Then
            cmdDelete.Text = "Lưu"
            cmdUpdate.Text = "Hủy"
            cmdAdd.Enabled = False
            txtSL.Focus()
        Else
            cmdDelete.Text = "Xóa"
            cmdUpdate.Text = "Sửa"
            cmdAdd.Enabled = True
            cmdDelete.Enabled = False
            cmdUpdate.Enabled = False
            txtMaMH.Text = ""
            txtMaMH.Focus()
        End If
    End Sub

    Private Sub cmdDong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDong.Click
        Me.Close()
    End Sub

    Private Sub dChonNgay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dChonNgay.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub

    Private Sub chkKhuyenMai_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKhuyenMai.CheckStateChanged
        ' For example, 4 units at 25000 give 100000 in txtTT, and checking the box makes it 0.
        If chkKhuyenMai.Checked = True Then
            txtTT.EditValue = 0
        Else
            txtTT.EditValue = Val(txtSL.EditValue) * Val(txtDonGia.EditValue)
        End If
    End Sub

    Private Sub chkKhuyenMai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkKhuyenMai.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter adds a new line when adding is allowed. Otherwise it goes to cmdDelete_Click,
            ' which saves while in edit mode.
            If cmdAdd.Enabled = True Then
                cmdAdd_Click(sender, e)
            Else
                If cmdDelete.Enabled = True Then
                    cmdDelete_Click(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the gomno column of the first tbl_phieuxuat row for the selected truck code, trip
    ''' number and creation day, and returns an empty string when no row matches.
    ''' </summary>
    Private Function GomNo() As String
        ' doc du lieu tu database
        Dim cls As New ClsDuLieu

        Dim sqlstr, ngaylap, ngay, thang As String
        Dim dr As SqlDataReader
        ' Dig khi ngay < 10 them 0 phia truoc
        If dNgayLap.DateTime.Day < 10 Then
            ngay = "0" & dNgayLap.DateTime.Day
        Else
            ngay = dNgayLap.DateTime.Day
        End If

        If dNgayLap.DateTime.Month < 10 Then
            thang = "0" & dNgayLap.DateTime.Month
        Else
            thang = dNgayLap.DateTime.Month
        End If

        ' Day and month are zero-padded to match SQL Server style 101 (mm/dd/yyyy) in the query:
        ' month 3 and day 9 give "03/09/" followed by the year.
        ngaylap = thang & "/" & ngay & "/" & dNgayLap.DateTime.Year
        ' Doc du lieu lay gom no
        sqlstr = "SELECT gomno FROM tbl_phieuxuat where (maxe = N'" & Replace(cobMaXe.Text, "'", "''") & "') AND (sochuyen=" & Val(cobSoChuyen.Text) & ") AND (CONVERT (VARCHAR(10), ngaylap, 101) = '" & ngaylap & "')"
        ' ngaylap is converted to date-only text, so any time of day is ignored. Val turns a blank
        ' trip number into 0.
        dr = cls.ExeCuteReader(sqlstr)
        ' Only the first row is read, and the reader is closed before returning.
        If dr.Read = True Then
            GomNo = dr.GetString(0)
        Else
            GomNo = ""
        End If
        dr.Close()
    End Function

    Private Sub frmPhieuXuat_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A form 1000 pixels wide puts the splitter at 600.
        SplitContainerControl1.SplitterPosition = Me.Width * 0.6
    End Sub

    Private Sub cobTenXe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobTenXe.SelectedIndexChanged
        If cobTenXe.Text = "" Then
            cobMaXe.Text = ""
        Else
            If cobTenXe.SelectedIndex >= 0 Then
                ' The name and code combos are used as parallel lists: the code at the same index
                ' as the chosen name is copied in.
                cobMaXe.Text = cobMaXe.Properties.Items(cobTenXe.SelectedIndex)
            End If
        End If
        ' GomNo runs after cobMaXe is updated, so it reads with the new truck code.
        selectcombo = True
        LoadPhieuGiaoHang()
        ' The debt collected shown is the one of the chosen truck's trip.
        txtGomNo.Text = GomNo()
    End Sub

    Private Sub cobSoChuyen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cobSoChuyen.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTaiXe.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cobMaXe.Focus()
        End If
    End Sub

    Private Sub cobSoChuyen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobSoChuyen.SelectedIndexChanged
        ' This is the same refresh as a truck change, here for a new trip number.
        selectcombo = True
        LoadPhieuGiaoHang()
        txtGomNo.Text = GomNo()
    End Sub

    ' IN PHIEU GIAO
    Private Sub cmdInPhieuGiaoHang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInPhieuGiaoHang.Click
        ' GridView3 only decides whether there is anything to print; the report's rows come from
        ' the database query below.
        If GridView3.RowCount <= 0 Then
            MsgBox("Không có dữ liệu in")
        Else
            nhanflash = "Đang nạp dữ liệu..."
            ' DoEvents lets the splash form paint before the report work blocks the UI thread.
            frmFlash.Show()
            Application.DoEvents()
            ' define report
            Dim rp As New rpPhieuGiaoHang, cls As New ClsDuLieu

            rp.lblTuaDe.Text = "PHIẾU GIAO HÀNG"
            rp.lblTaikhoan.Text = "Người lập: " & cls.Laytendangnhap(manvdn)
            rp.lblDonVi.Text = ts_tendonvi
            rp.lblDiaChi.Text = "Địa chỉ: " & ts_diachidonvi
            rp.lblDienThoai.Text = "Điện thoại: " & ts_dienthoaidv
            rp.lblNgaylap.Text = "Ngày: " & dNgayLap.Text
            rp.lblTenxe.Text = "Xe tải: " & cobTenXe.Text
            rp.lblTaixe.Text = "Tài xế: " & txtTaiXe.Text
            rp.lblNhanvien.Text = "Nhân viên: " & txtNhanVien.Text
            ' The total is the footer summary of GridView3's seventh column, formatted with no
            ' decimals.
            rp.lblTongTien.Text = "Tổng tiền: " & FormatNumber(GridView3.Columns(6).SummaryItem.SummaryValue, 0)
            rp.lblKH1.Text = txtKH.Text
            If txtGomNo.Text = "" Then
                rp.lblGomNo.Text = ""
            Else
                rp.lblGomNo.Text = "Gôm nợ: " & txtGomNo.Text
            End If


            Dim strngay, ngay, thang As String
            ' The report opens its own SQL Server connection with SQL authentication from the
            ' global server settings rather than going through ClsDuLieu.
            Dim connectionParameters As New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.SqlServer)
            Dim sqlDs As New DevExpress.DataAccess.Sql.SqlDataSource(connectionParameters)

            Dim sqlQuery1 As New DevExpress.DataAccess.Sql.CustomSqlQuery
            sqlQuery1.Name = "CustomSqlQuery"
            ' Dig khi ngay < 10 them 0 phia truoc
            If dNgayLap.DateTime.Day < 10 Then
                ngay = "0" & dNgayLap.DateTime.Day
            Else
                ngay = dNgayLap.DateTime.Day
            End If

            If dNgayLap.DateTime.Month < 10 Then
                thang = "0" & dNgayLap.DateTime.Month
            Else
                thang = dNgayLap.DateTime.Month
            End If

            ' This uses the same zero-padded mm/dd/yyyy form as GomNo, for the style 101
            ' comparison.
            strngay = thang & "/" & ngay & "/" & dNgayLap.DateTime.Year

            ' Ket noi
            sqlQuery1.Sql = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], ct.dvt AS ĐVT, SUM(CASE WHEN p.banle = 0 AND ct.km = 0 THEN ct.sl ELSE 0 END) AS SL, SUM(CASE WHEN p.banle = 1 AND ct.km = 0 THEN ct.sl ELSE 0 END) AS [Bán lẻ], SUM(CASE WHEN p.banle = 0 AND ct.km = 1 THEN ct.sl ELSE 0 END) AS KM, SUM(ct.tt) AS [Thành tiền] FROM dbo.tbl_phieuxuat AS p INNER JOIN dbo.tbl_khachhang AS kh ON p.makh = kh.makh INNER JOIN dbo.tbl_ctpxuat AS ct ON p.id = ct.id INNER JOIN dbo.tbl_mathang AS mh ON ct.mamh = mh.mamh " & _
            "WHERE (p.maxe = N'" & Replace(cobMaXe.Text, "'", "''") & "') AND (p.sochuyen=" & Val(cobSoChuyen.Text) & ") AND (CONVERT (VARCHAR(10), p.ngaylap, 101) = '" & strngay & "' ) GROUP BY mh.mamh, mh.tenmh, ct.dvt"

            ' The query groups by item and unit and splits quantity by the banle and km flags.
            ' Lines of 10 with both flags 0, 2 with banle 1 and 3 with km 1 give SL 10, Bán lẻ 2
            ' and KM 3, while Thành tiền sums tt over all lines.
            sqlDs.Queries.Add(sqlQuery1)
            rp.DataSource = sqlDs
            ' DataMember must equal the query's Name for the report to bind to its rows.
            rp.DataMember = "CustomSqlQuery"


            ' The document is generated before it is handed to the viewer.
            rp.CreateDocument()
            ' show report
            Dim newfr As New frmIn()
            newfr.Text = "In phiếu giao hàng"
            newfr.DocumentViewer1.DocumentSource = rp
            ' The viewer opens as an MDI child of frmMain, and the splash closes only after it is
            ' shown.
            newfr.MdiParent = frmMain
            newfr.Show()
            newfr.Focus()
            frmFlash.Close()
            Application.DoEvents()
        End If
    End Sub

    Private Sub cobMaXe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cobMaXe.KeyDown
        If e.KeyCode = Keys.Enter Then
            cobSoChuyen.Focus()
        End If
    End Sub

    Private Sub txtTaiXe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaiXe.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNhanVien.Focus()
        ElseIf e.KeyCode = Keys.Left And txtTaiXe.SelectionStart <= 0 Then
            cobSoChuyen.Focus()
        End If
    End Sub

    Private Sub txtNhanVien_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNhanVien.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGomNo.Focus()
        ElseIf e.KeyCode = Keys.Left And txtNhanVien.SelectionStart <= 0 Then
            txtTaiXe.Focus()
        End If
    End Sub

    Private Sub txtGomNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGomNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the last header field prints the delivery slip directly.
            cmdInPhieuGiaoHang_Click(sender, e)
        ElseIf e.KeyCode = Keys.Left And txtGomNo.SelectionStart <= 0 Then
            txtNhanVien.Focus()
        End If
    End Sub
End Class
