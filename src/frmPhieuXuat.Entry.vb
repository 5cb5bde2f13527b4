' Handles data entry on the frmPhieuXuat form. Picking a row in GridView1 copies its cells into
' the header controls and into the variables idsua, makhs, tenxe and sochuyen, then reloads the
' lines through LoadCTP. Enter and Left keys move focus through the header and line fields in a
' fixed order, with some steps depending on ts_chopepnhapngay and ts_nhapgia. The customer and
' item code boxes open a picker dialog when Enter is pressed on an empty box, or look the code up
' in tbl_khachhang or tbl_mathang. Each Enter handler records the starting code and resets cochon,
' and the matching Leave handler uses both to decide whether to look the code up. cmdAdd_Click
' checks the line fields, appends a row to GridView2 and clears the line fields for the next item.
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient

Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        ' Runs only for a data row (handle 0 or more) and only while cmdMoi is enabled; every cell
        ' is read by its grid caption, so renaming a column caption silently breaks the copy.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled = True Then
            indext = GridView1.FocusedRowHandle
            txtSoPhieu.Text = GridView1.GetRowCellValue(indext, "Số phiếu")
            ' Val keeps only the leading numeric part of the ID cell, so txtID, idsua and the
            ' later LoadCTP call all work from that number.
            txtID.Text = Val(GridView1.GetRowCellValue(indext, "ID"))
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

            MoButtonP(True, False, False, True, True, True)
            ' LoadCTP takes the ID that was just written into txtID, so the cells must be copied
            ' before this call.
            LoadCTP(Val(txtID.EditValue))

            ' LoadPhieuGiaoHang is called again only while selectcombo is False.
            If selectcombo = False Then
                LoadPhieuGiaoHang()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats GridView1_KeyUp step for step, so a mouse click and a keyboard move fill the form
    ''' the same way; a change to one handler needs the same change in the other.
    ''' </summary>
    Private Sub GridView1_RowClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) _
            Handles GridView1.RowClick
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled = True Then
            indext = GridView1.FocusedRowHandle
            txtSoPhieu.Text = GridView1.GetRowCellValue(indext, "Số phiếu")
            txtID.Text = Val(GridView1.GetRowCellValue(indext, "ID"))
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

            MoButtonP(True, False, False, True, True, True)
            LoadCTP(Val(txtID.EditValue))

            If selectcombo = False Then
                LoadPhieuGiaoHang()
            End If
        End If
    End Sub

    Private Sub cmdXem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXem.Click
        ' LoadPhieu runs before LoadPhieuGiaoHang, in that order.
        LoadPhieu()
        LoadPhieuGiaoHang()
    End Sub

    Private Sub txtSoPhieu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSoPhieu.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The date field is part of the Enter chain only when ts_chopepnhapngay is 1;
            ' otherwise Enter goes straight from txtSoPhieu to cobHTTT.
            If ts_chopepnhapngay = 1 Then
                dNgayLap.Focus()
            Else
                cobHTTT.Focus()
            End If
        End If
    End Sub

    Private Sub dNgayLap_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dNgayLap.KeyDown
        If e.KeyCode = Keys.Enter Then
            cobHTTT.Focus()
        ElseIf e.KeyCode = Keys.Left And dNgayLap.SelectionStart <= 0 Then 'thao tác ở vị trí đầu tiên
            txtSoPhieu.Focus()
        End If
    End Sub

    Private Sub cobHTTT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cobHTTT.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMaKH.Focus()
        ElseIf e.KeyCode = Keys.Left Then 'thao tác ở vị trí đầu tiên
            If ts_chopepnhapngay = 1 Then
                dNgayLap.Focus()
            Else
                txtSoPhieu.Focus()
            End If
        End If
    End Sub

    Private Sub txtMaKH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaKH.Enter
        ' Resetting cochon and saving the starting code here lets txtMaKH_Leave tell whether the
        ' code changed during this visit; Leave skips its lookup whenever cochon is True.
        cochon = False
        makhcu = txtMaKH.Text
        ToolTip.Show("Nhấn phím Enter để chọn đơn vị mua hàng", txtMaKH)
    End Sub

    Private Sub txtMaKH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaKH.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter opens frmKhachHang only when the box is empty, with bienchonloai set to
            ' "phieuxuat" first; after the modal dialog closes, maloaichon and tenloaichon are
            ' copied in, and a typed code is left for Leave to check.
            If txtMaKH.Text = "" Then
                ToolTip.RemoveAll()
                bienchonloai = "phieuxuat"
                Dim f As New frmKhachHang
                f.StartPosition = FormStartPosition.CenterScreen
                f.ShowDialog()

                txtMaKH.Text = maloaichon
                txtTenKH.Text = tenloaichon
            End If
            txtMaMH.Focus()

        ElseIf e.KeyCode = Keys.Left And txtMaKH.SelectionStart <= 0 Then 'thao tác ở vị trí đầu tiên
            cobHTTT.Focus()
        End If
    End Sub

    Private Sub txtMaKH_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaKH.Leave
        ToolTip.RemoveAll()
        ' A lookup runs when the code differs from makhcu, or when it is unchanged but txtTenKH is
        ' still empty; an empty code skips checking entirely.
        If txtMaKH.Text <> "" Then
            If txtMaKH.Text <> makhcu Then 'thay doi khach hang
                If cochon = False Then
                    Dim dulieu As New ClsDuLieu
                    Dim doct As SqlDataReader
                    Dim sql As String

                    ' Doubling apostrophes keeps a code such as A'B inside the N'...' literal,
                    ' giving makh=N'A''B'.
                    sql = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
                    doct = dulieu.ExeCuteReader(sql)

                    ' The reader is closed on both branches before any message box is shown.
                    If doct.Read = True Then
                        txtMaKH.Text = doct.GetString(0)
                        txtTenKH.Text = doct.GetString(1)
                        doct.Close()
                    Else
                        doct.Close()
                        MsgBox("Không tìm thấy khách hàng có mã số: " & txtMaKH.Text)
                        ' Clearing the code raises txtMaKH_TextChanged, which also empties
                        ' txtTenKH.
                        txtMaKH.Text = ""
                    End If
                End If
            ElseIf txtTenKH.Text = "" Then
                If cochon = False Then
                    Dim dulieu As New ClsDuLieu
                    Dim doct As SqlDataReader
                    Dim sql As String

                    sql = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
                    doct = dulieu.ExeCuteReader(sql)
                    If doct.Read = True Then
                        txtMaKH.Text = doct.GetString(0)
                        txtTenKH.Text = doct.GetString(1)
                        doct.Close()
                    Else
                        doct.Close()
                        MsgBox("Không tìm thấy khách hàng có mã số: " & txtMaKH.Text)
                        txtMaKH.Text = ""
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtMaKH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaKH.TextChanged
        If txtMaKH.Text = "" Then
            txtTenKH.Text = ""
        Else
            ' Outside new or edit mode (moi and sua both False), each code change looks up the
            ' name at once; during new or edit the lookup waits for Leave. A code with no match
            ' leaves txtTenKH unchanged here.
            If moi = False And sua = False Then
                Dim dulieu As New ClsDuLieu
                Dim doct As SqlDataReader
                Dim sql As String

                sql = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
                doct = dulieu.ExeCuteReader(sql)
                If doct.Read = True Then
                    txtMaKH.Text = doct.GetString(0)
                    txtTenKH.Text = doct.GetString(1)
                    doct.Close()
                Else
                    doct.Close()
                End If
            End If
        End If
    End Sub

    Private Sub txtMaMH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaMH.Enter
        ' Same pattern as txtMaKH_Enter: txtMaMH_Leave compares against mamhcu and skips when
        ' cochon is True.
        cochon = False
        mamhcu = txtMaMH.Text
        ToolTip.Show("Nhấn phím Enter để chọn mặt hàng mới", txtMaMH)

    End Sub

    Private Sub txtMaMH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaMH.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Before frmMatHang opens, bienchon and the month and year of dNgayLap are stored for
            ' the dialog to read; unlike the customer picker, nothing is copied back into the line
            ' fields here.
            If txtMaMH.Text = "" Then
                ToolTip.RemoveAll()
                bienchon = "phieuxuat"
                thangchon = dNgayLap.DateTime.Month
                namchon = dNgayLap.DateTime.Year

                Dim f As New frmMatHang
                f.StartPosition = FormStartPosition.CenterScreen
                f.ShowDialog()
            End If
            txtSL.Focus()
        ElseIf e.KeyCode = Keys.Left And txtMaMH.SelectionStart <= 0 Then 'thao tác ở vị trí đầu tiên
            txtMaKH.Focus()
        End If

    End Sub

    Private Sub txtMaMH_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaMH.Leave
        ToolTip.RemoveAll()

        If txtMaMH.Text <> "" Then
            If txtMaMH.Text <> mamhcu Then 'thay doi mat hang
                If cochon = False Then
                    Dim dulieu As New ClsDuLieu
                    Dim doct As SqlDataReader
                    Dim sql As String

                    ' The join with tbl_loaihang means an item whose maloai has no row there is
                    ' reported as not found. Columns are read by position: code, name, unit, then
                    ' giabanra as the price.
                    sql = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], mh.dvt AS [ĐVT], mh.giabanra AS [Giá bán] FROM dbo.tbl_mathang AS mh, tbl_loaihang as l where mh.maloai=l.maloai and mh.mamh=N'" & Replace(txtMaMH.Text, "'", "''") & "'"
                    doct = dulieu.ExeCuteReader(sql)
                    If doct.Read = True Then
                        txtMaMH.Text = doct.GetString(0)
                        txtTenMH.Text = doct.GetString(1)
                        txtDVT.EditValue = doct.GetValue(2)
                        txtDonGia.EditValue = doct.GetValue(3)

                        doct.Close()
                    Else
                        doct.Close()
                        MsgBox("Không tìm thấy mặt hàng có mã số: " & txtMaMH.Text)
                        txtMaMH.Text = ""
                        ' Focus is pulled back to txtMaMH from inside its own Leave, so the user
                        ' must enter a valid code or clear the box.
                        txtMaMH.Focus()
                    End If
                End If
            ElseIf txtTenMH.Text = "" Then
                If cochon = False Then
                    Dim dulieu As New ClsDuLieu
                    Dim doct As SqlDataReader
                    Dim sql As String

                    sql = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], mh.dvt AS [ĐVT], mh.giabanra AS [Giá bán] FROM dbo.tbl_mathang AS mh, tbl_loaihang as l where mh.maloai=l.maloai and mh.mamh=N'" & Replace(txtMaMH.Text, "'", "''") & "'"
                    doct = dulieu.ExeCuteReader(sql)
                    If doct.Read = True Then
                        txtMaMH.Text = doct.GetString(0)
                        txtTenMH.Text = doct.GetString(1)
                        txtDVT.EditValue = doct.GetValue(2)
                        txtDonGia.EditValue = doct.GetValue(3)

                        doct.Close()
                    Else
                        doct.Close()
                        MsgBox("Không tìm thấy mặt hàng có mã số: " & txtMaMH.Text)
                        txtMaMH.Text = ""
                        txtMaMH.Focus()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtMaMH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaMH.TextChanged
        ' An empty item code clears every dependent line field, which cmdAdd_Click uses to reset
        ' the entry row after adding a line.
        If txtMaMH.Text = "" Then
            txtTenMH.Text = ""
            txtDVT.Text = ""
            txtDonGia.Text = ""
            txtSL.Text = ""
            txtTT.Text = ""
        End If
    End Sub

    Private Sub txtSL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSL.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With ts_nhapgia at 1, Enter goes on to the price field; otherwise the line is added
            ' at once, or deleted if only cmdDelete is enabled, using the price already filled in
            ' by the item lookup.
            If ts_nhapgia = 1 Then
                txtDonGia.Focus()
            ElseIf cmdAdd.Enabled = True Then
                cmdAdd_Click(sender, e)
            ElseIf cmdDelete.Enabled = True Then
                cmdDelete_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Left And txtSL.SelectionStart <= 0 Then 'thao tác ở vị trí đầu tiên
            If txtMaMH.Enabled = True Then
                txtMaMH.Focus()
            End If
        End If
    End Sub

    Private Sub txtDonGia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDonGia.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A price of 0 or less sends focus to chkKhuyenMai, since cmdAdd_Click accepts such a
            ' price only when that box is ticked.
            If txtDonGia.EditValue <= 0 Then
                chkKhuyenMai.Focus()
            ElseIf cmdAdd.Enabled = True Then
                cmdAdd_Click(sender, e)
            ElseIf cmdDelete.Enabled = True Then
                cmdDelete_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Left And txtDonGia.SelectionStart <= 0 Then 'thao tác ở vị trí đầu tiên
            txtSL.Focus()
        End If
    End Sub

    Private Sub txtDonGia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDonGia.TextChanged
        ' The line total is recomputed on every change of price or quantity: 3 at 12000 gives
        ' 36000, and a ticked chkKhuyenMai forces 0. Ticking the box alone does not recompute it.
        If chkKhuyenMai.Checked = True Then
            txtTT.EditValue = 0
        Else
            txtTT.EditValue = Val(txtSL.EditValue) * Val(txtDonGia.EditValue)
        End If
    End Sub

    Private Sub txtSL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSL.TextChanged
        If chkKhuyenMai.Checked = True Then
            txtTT.EditValue = 0
        Else
            txtTT.EditValue = Val(txtSL.EditValue) * Val(txtDonGia.EditValue)
        End If
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        ' Checks run in this order: item code, unit, quantity above 0, then price above 0 unless
        ' chkKhuyenMai is ticked. The first failure shows a message, focuses that field and adds
        ' nothing.
        If txtMaMH.Text = "" Then
            MsgBox("Chưa có hàng hóa cần thêm")
            txtMaMH.Focus()
        ElseIf txtDVT.Text = "" Then
            MsgBox("Chưa có đơn vị tính")
            txtDVT.Focus()

        ElseIf Val(txtSL.EditValue) <= 0 Then
            MsgBox("Số lượng không hợp lệ")
            txtSL.Focus()
        Else
            If chkKhuyenMai.Checked = False Then
                If Val(txtDonGia.EditValue) <= 0 Then
                    MsgBox("Đơn giá không hợp lệ")
                    txtDonGia.Focus()
                    Return
                End If
            End If

            Dim idx As Integer
            ' The quantity keeps its decimal, so 2.5 at a price of 10000 gives a total of 25000.
            Dim sl As Double = Val(txtSL.EditValue)
            Dim dg As Double = Val(txtDonGia.EditValue)

            Dim tt As Double

            ' The total is recomputed here from sl and dg instead of being read from txtTT.
            If chkKhuyenMai.Checked = True Then
                tt = 0
            Else
                tt = sl * dg
            End If

            GridView2.AddNewRow()
            ' The row handle is taken from list index DataRowCount after AddNewRow, and cells are
            ' filled by column position 0 to 6, so the column order of GridView2 must match this
            ' sequence.
            idx = GridView2.GetRowHandle(GridView2.DataRowCount)

            GridView2.SetRowCellValue(idx, GridView2.Columns(0), txtMaMH.Text)
            GridView2.SetRowCellValue(idx, GridView2.Columns(1), txtTenMH.Text)
            GridView2.SetRowCellValue(idx, GridView2.Columns(2), txtDVT.Text)
            GridView2.SetRowCellValue(idx, GridView2.Columns(3), Val(txtSL.EditValue))
            GridView2.SetRowCellValue(idx, GridView2.Columns(4), dg)
            GridView2.SetRowCellValue(idx, GridView2.Columns(5), tt)
            GridView2.SetRowCellValue(idx, GridView2.Columns(6), chkKhuyenMai.CheckState)

            ' UpdateCurrentRow commits the new row before UpdateSummary refreshes the grid's
            ' summary totals.
            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            ' Clearing the code empties the other line fields through txtMaMH_TextChanged; the
            ' promotion box is reset and focus returns to txtMaMH for the next line.
            txtMaMH.Text = ""
            chkKhuyenMai.Checked = False
            txtMaMH.Focus()
        End If
    End Sub

End Class
