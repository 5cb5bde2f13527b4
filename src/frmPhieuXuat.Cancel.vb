' Cancels an in-progress add or edit of a slip and puts the form back into browse mode. When an
' add is cancelled (moi set), it reloads the header fields from the grid row at indext, or from
' the first row if indext is negative, or clears them if the grid is empty. When an edit is
' cancelled, it reloads the row at indext. Values from the row are also copied into the shared
' fields idsua, makhs, tenxe and sochuyen, and LoadCTP then reloads the detail lines for the
' restored ID.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    Private Sub cmdBoQua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoQua.Click
        ' Every branch starts from the same point: the three action buttons are disabled and their
        ' captions reset before the branch's own MoButtonP call.
        cmdAdd.Enabled = False
        cmdDelete.Enabled = False
        cmdUpdate.Enabled = False
        cmdAdd.Text = "Thêm"
        cmdDelete.Text = "Xóa"
        cmdUpdate.Text = "Sửa"
        ' moi marks a cancelled add. Any other case is handled as a cancelled edit, which clears
        ' sua.
        If moi Then
            'Kiếm tra con nút thì mới làm được
            moi = False
            ' The add branch has three cases: a valid remembered row, a negative indext, or an
            ' empty grid.
            If GridView1.RowCount > 0 Then
                ' A negative indext means no row is remembered. For example, indext = -1 takes the
                ' Else path and shows row 0.
                If indext >= 0 Then
                    txtSoPhieu.Text = GridView1.GetRowCellValue(indext, "Số phiếu")
                    ' Val turns the ID cell into a number before it goes into the text box. idsua
                    ' keeps that same text.
                    txtID.Text = Val(GridView1.GetRowCellValue(indext, "ID"))
                    idsua = txtID.Text
                    dNgayLap.EditValue = GridView1.GetRowCellValue(indext, "Ngày lập")
                    txtMaKH.Text = GridView1.GetRowCellValue(indext, "makh")
                    makhs = txtMaKH.Text
                    cobHTTT.Text = GridView1.GetRowCellValue(indext, "Hình thức TT")
                    ' The BL cell is assigned straight to Checked, so it relies on implicit
                    ' conversion to Boolean.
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
                    ' The ID is read back from txtID, so the detail lines always match the header
                    ' just restored.
                    LoadCTP(Val(txtID.EditValue))
                Else
                    GridView1.Focus()
                    ' The first row gets focus and indext is set to match, so the reads below and
                    ' later handlers use row 0.
                    GridView1.FocusedRowHandle = 0
                    indext = 0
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
                End If
            Else
                'Con nut ddang trong
                XoaTextP()
                ' With an empty grid the header is cleared and LoadCTP gets 0 instead of a slip
                ' ID.
                MoButtonP(True, False, False, False, False, False)
                LoadCTP(0)
            End If
        Else
            'trường hợp sửa
            sua = False
            ' Overwrites whatever was typed during the edit with the stored values of the row at
            ' indext.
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
            cmdDelete.Text = "Xóa"
            cmdUpdate.Text = "Sửa"
        End If
        ' All paths end by locking the header, GH and detail inputs and clearing the detail entry
        ' fields.
        MoTextP(False)
        MoTextGH(False)
        MoTextCT(False)
        XoaTextCT()
        MoButtonCT(False, False, False)
    End Sub
End Class
