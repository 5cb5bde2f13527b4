' Handles the edit and delete buttons of the export-slip form, and numbers the rows of its three
' grids. When txtSoPhieu is empty, both buttons act the same way: they show a message and copy the
' GridView1 row at indext, or row 0 if indext is negative, into the header controls and into the
' shared fields idsua, makhs, tenxe and sochuyen, then call LoadCTP so GridView2 holds that slip's
' lines. A second click then does the real work. Edit builds a text snapshot of the header and
' lines in strcapnhatcu, sets moi/sua and unlocks the inputs. Delete, after a Yes, writes that
' snapshot to tbl_nhatky, deletes the slip row, then loads a neighbouring slip the same way.
Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler has two modes keyed on txtSoPhieu. When no slip is shown, a click only loads a
    ''' row and does not unlock editing, so the user has to click again to edit.
    ''' </summary>
    Private Sub cmdSua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua.Click
        If txtSoPhieu.Text = "" Then
            MsgBox("Chưa chọn hóa đơn cần sửa")
            ' If GridView1 has no rows, only the message appears and every control keeps its
            ' current value.
            If GridView1.RowCount > 0 Then
                If indext >= 0 Then
                    txtSoPhieu.Text = GridView1.GetRowCellValue(indext, "Số phiếu")
                    ' Val turns a blank or non-numeric ID into 0, so the next line always gets a
                    ' number.
                    txtID.Text = Val(GridView1.GetRowCellValue(indext, "ID"))
                    ' idsua is copied from the text box after Val has turned the cell into a
                    ' number, so a blank ID is stored as "0".
                    idsua = txtID.Text
                    dNgayLap.EditValue = GridView1.GetRowCellValue(indext, "Ngày lập")
                    txtMaKH.Text = GridView1.GetRowCellValue(indext, "makh")
                    makhs = txtMaKH.Text
                    cobHTTT.Text = GridView1.GetRowCellValue(indext, "Hình thức TT")
                    chkBL.Checked = GridView1.GetRowCellValue(indext, "BL")
                    txtTangQua.Text = GridView1.GetRowCellValue(indext, "Tặng quà")
                    cobTenXe.Text = GridView1.GetRowCellValue(indext, "Xe tải")
                    ' tenxe and sochuyen are read straight from the grid cell, not from the combo
                    ' box text set just above.
                    tenxe = GridView1.GetRowCellValue(indext, "Xe tải")
                    cobSoChuyen.Text = GridView1.GetRowCellValue(indext, "Chuyến")
                    sochuyen = GridView1.GetRowCellValue(indext, "Chuyến")
                    txtTaiXe.Text = GridView1.GetRowCellValue(indext, "Tài xế")
                    txtNhanVien.Text = GridView1.GetRowCellValue(indext, "Nhân viên")
                    txtGomNo.Text = GridView1.GetRowCellValue(indext, "Gom nợ")
                    MoButtonP(True, False, False, True, True, True)
                    ' The slip's lines are loaded by its numeric ID, so GridView2 matches the
                    ' header that was just filled in.
                    LoadCTP(Val(txtID.EditValue))
                Else
                    ' A negative indext means no row is tracked. The grid's focus moves to row 0,
                    ' so the highlighted row is the one loaded below.
                    GridView1.Focus()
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
            End If
        Else
            Dim TT, sol, dg As Double
            Dim mamh As String
            Dim i As Integer

            ' The snapshot reads the total from the summary of GridView2 column index 5, so
            ' reordering the columns changes what is logged. Commas become dots, so a summary text
            ' of "1,250" is recorded as "1.250". Month and year are appended from the date
            ' control.
            strcapnhatcu = "Số phiếu: " & txtSoPhieu.Text & "; ngày lập: " & dNgayLap.Text & "; Mã KH: " & txtMaKH.Text & "; HTTT: " & cobHTTT.Text & "; Tổng tiền: " & Replace(GridView2.Columns(5).SummaryItem.SummaryValue, ",", ".") & "; Tháng: " & dNgayLap.DateTime.Month & "; Năm: " & dNgayLap.DateTime.Year & " ["

            ' Each line adds one " Mã MH: …; SL: …; giá: …; thành tiền: …" segment inside the
            ' brackets. With no lines the loop does not run and the snapshot ends in " []".
            For i = 0 To GridView2.RowCount - 1
                mamh = GridView2.GetRowCellValue(i, "Mã MH")
                dg = GridView2.GetRowCellValue(i, "Đơn giá")
                sol = GridView2.GetRowCellValue(i, "SL")
                TT = GridView2.GetRowCellValue(i, "Thành tiền")
                strcapnhatcu = strcapnhatcu & " Mã MH: " & mamh & "; SL: " & sol & "; giá: " & dg & "; thành tiền: " & TT
            Next
            strcapnhatcu = strcapnhatcu & "]"
            ' The snapshot stays in the shared field strcapnhatcu, not in a local, and moi = False
            ' with sua = True marks the form as editing an existing slip rather than creating one.
            moi = False
            sua = True
            MoTextP(True)
            MoTextGH(True)
            MoTextCT(True)

            MoButtonP(False, True, True, False, False, False)
            MoButtonCT(True, False, False)
            ' The column filters on the detail grid are cleared, so all of the slip's lines are
            ' visible while editing.
            GridView2.Columns.View.ClearColumnsFilter()
            txtSoPhieu.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only handles of 0 or more get a number, shown from 1: handle 0 shows "1" and handle 9 shows
    ''' "10". Negative handles keep their default indicator text.
    ''' </summary>
    Private Sub GridView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim rowHandle As Integer = e.RowHandle
        If rowHandle >= 0 Then
            rowHandle += 1
            e.Info.DisplayText = rowHandle.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Same 1-based numbering as GridView1, applied to the detail grid.
    ''' </summary>
    Private Sub GridView2_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView2.CustomDrawRowIndicator
        Dim rowHandle As Integer = e.RowHandle
        If rowHandle >= 0 Then
            rowHandle += 1
            e.Info.DisplayText = rowHandle.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Same 1-based numbering, applied to GridView3.
    ''' </summary>
    Private Sub GridView3_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView3.CustomDrawRowIndicator
        Dim rowHandle As Integer = e.RowHandle
        If rowHandle >= 0 Then
            rowHandle += 1
            e.Info.DisplayText = rowHandle.ToString()
        End If
    End Sub

    ''' <summary>
    ''' This follows the same two-mode pattern as cmdSua_Click. With no slip shown it only loads
    ''' one, and deleting takes a second click plus confirmation.
    ''' </summary>
    Private Sub cmdXoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXoa.Click
        If txtSoPhieu.Text = "" Then
            MsgBox("Chưa chọn phiếu xuất cần xóa")
            If GridView1.RowCount > 0 Then
                If indext >= 0 Then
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
                Else
                    GridView1.Focus()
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
            End If
        Else
            ' Only a Yes answer deletes anything.
            If MsgBoxResult.Yes = MsgBox("Bạn có chắc xóa hóa đơn này không?", MsgBoxStyle.YesNo) Then
                Dim db As New ClsDuLieu
                Dim TT, sol, dg As Double
                Dim mamh As String
                Dim i As Integer
                ' The deleted slip's header and lines become the "old" text of the log entry. The
                ' "new" text, strcapnhatmoi, is blank because nothing replaces the slip.
                strcapnhatcu = "Số phiếu: " & txtSoPhieu.Text & "; ngày lập: " & dNgayLap.Text & "; Mã KH: " & txtMaKH.Text & "; HTTT: " & cobHTTT.Text & "; Tổng tiền: " & Replace(GridView2.Columns(5).SummaryItem.SummaryValue, ",", ".") & "; Tháng: " & dNgayLap.DateTime.Month & "; Năm: " & dNgayLap.DateTime.Year & " ["

                For i = 0 To GridView2.RowCount - 1
                    mamh = GridView2.GetRowCellValue(i, "Mã MH")
                    dg = GridView2.GetRowCellValue(i, "Đơn giá")
                    sol = GridView2.GetRowCellValue(i, "SL")
                    TT = GridView2.GetRowCellValue(i, "Thành tiền")
                    strcapnhatcu = strcapnhatcu & " Mã MH: " & mamh & "; SL: " & sol & "; giá: " & dg & "; thành tiền: " & TT
                Next
                strcapnhatcu = strcapnhatcu & "]"
                strcapnhatmoi = ""
                ' The log row is written before the delete. It is a positional insert whose values
                ' are the timestamp (MM/dd/yyyy HH:mm:ss), the account, the action, the old text
                ' and the new text, so it depends on that column order in tbl_nhatky. Single
                ' quotes are doubled, so O'Neil is stored inside the literal as O''Neil.
                Dim sqlnhatky As String = "insert into tbl_nhatky values('" & DateAndTime.Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & Replace(taikhoan, "'", "''") & "',N'Xoá phiếu xuất',N'" & Replace(strcapnhatcu, "'", "''") & "',N'" & Replace(strcapnhatmoi, "'", "''") & "')"
                db.ExeCuteNonquery(sqlnhatky)

                ' Val makes the ID in the statement numeric, so a blank text box gives "id=0".
                Dim strSQLxoa As String = "delete tbl_phieuxuat where id=" & Val(txtID.Text)
                db.ExeCuteNonquery(strSQLxoa)
                MoButtonP(True, False, False, False, False, False)
                MoButtonCT(False, False, False)
                XoaTextP()
                XoaTextCT()
                ' The row at indext is removed from GridView1 before LoadPhieuGiaoHang is called.
                GridView1.DeleteRow(indext)
                GridView1.UpdateCurrentRow()
                LoadPhieuGiaoHang()

                If GridView1.RowCount > 0 Then
                    ' If the deleted row was the last one, the index steps back one. For example,
                    ' with 5 rows and indext 4, 4 rows remain and indext becomes 3.
                    If indext >= GridView1.RowCount Then indext = indext - 1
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
                    ' This rebuilds the snapshot for the slip now shown. Here the total is
                    ' labelled "Thành tiền" and rounded with Math.Round to 0 decimals instead of
                    ' replacing commas, so 1250.6 becomes 1251. Math.Round rounds halves to even,
                    ' so 2.5 becomes 2.
                    strcapnhatcu = "Số phiếu: " & txtSoPhieu.Text & "; ngày lập: " & dNgayLap.Text & "; Mã KH: " & txtMaKH.Text & "; HTTT: " & cobHTTT.Text & "; Thành tiền: " & Math.Round(GridView2.Columns(5).SummaryItem.SummaryValue, 0) & "; Tháng: " & dNgayLap.DateTime.Month & "; Năm: " & dNgayLap.DateTime.Year & " ["

                    For i = 0 To GridView2.RowCount - 1
                        mamh = GridView2.GetRowCellValue(i, "Mã MH")
                        dg = GridView2.GetRowCellValue(i, "Đơn giá")
                        sol = GridView2.GetRowCellValue(i, "SL")
                        TT = GridView2.GetRowCellValue(i, "Thành tiền")
                        strcapnhatcu = strcapnhatcu & " Mã MH: " & mamh & "; SL: " & sol & "; giá: " & dg & "; thành tiền: " & TT
                    Next

                    strcapnhatcu = strcapnhatcu & "]"
                Else
                    ' With no slips left, LoadCTP is called with ID 0 instead of a real slip ID.
                    LoadCTP(0)
                End If

                ' Focus goes to cmdMoi once the delete finishes, whether or not rows remain.
                cmdMoi.Focus()
            Else
                ' Answering No clears the header fields; the slip itself remains in GridView1.
                XoaTextP()
            End If
        End If
    End Sub

End Class
