' Saves the export slip shown on the form: one header row in tbl_phieuxuat plus one tbl_ctpXuat
' row per line in GridView2. The moi flag selects the insert path, and the sua flag selects the
' edit path, which deletes and rewrites the detail rows and then logs before-and-after text to
' tbl_nhatky. The insert path builds strcapnhatcu, and each edit copies strcapnhatmoi into it, so
' the next edit logs against the last saved state. Both paths refresh the lists with LoadPhieu and
' LoadPhieuGiaoHang, then lock the form back into browse mode.
Imports System.Data.SqlClient
Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    Private Sub cmdLuu_Click(sender As Object, e As EventArgs) Handles cmdLuu.Click
        ' Both validators return True when the input is unusable; they are expected to report the
        ' problem themselves, so the handler just stops.
        If TextPhieuGiaoHang() Then
            Exit Sub
        End If
        If TextRongP() Then
            Exit Sub
        End If
        If GridView2.RowCount <= 0 Then
            MsgBox("Không có dữ liệu để lưu")
            Exit Sub
        End If
        Dim cls As New ClsDuLieu
        Dim sql, strngaylap As String
        Dim i, id As Integer
        Dim masphamcu, dvtcu As String
        Dim dongiacu, slcu As Double
        Dim dr, dr_kh, dr_tangqua As SqlDataReader
        ' The day and month are zero-padded so the string matches SQL Server style 101
        ' (mm/dd/yyyy); day 5 of month 3 becomes "03/05/" followed by the year.
        If dNgayLap.DateTime.Day < 10 Then
            strngaylap = "0" & dNgayLap.DateTime.Day
        Else
            strngaylap = dNgayLap.DateTime.Day
        End If
        Dim strthang As String
        If dNgayLap.DateTime.Month < 10 Then
            strthang = "0" & dNgayLap.DateTime.Month
        Else
            strthang = dNgayLap.DateTime.Month
        End If
        ' This month-first text is inserted as ngaylap and compared against CONVERT(VARCHAR(10),
        ' ngaylap, 101), so those comparisons match a whole calendar day whatever time is stored.
        Dim strngaylapds As String = strthang & "/" & strngaylap & "/" & dNgayLap.DateTime.Year

        If moi = True Then
            'Kiem tra id trung
            sql = "select id from tbl_phieuxuat where id=" & Val(txtID.Text)
            ' A taken id aborts the save after filling in the next free id from NextIdNum, so the
            ' user only has to press save again.
            dr = cls.ExeCuteReader(sql)
            If dr.Read Then
                MsgBox("ID phiếu xuất bị trùng")
                txtID.Text = cls.NextIdNum("tbl_phieuxuat", "id")
                dr.Close()
                Exit Sub
            End If
            dr.Close()
            ' kiem tra khach hang da co hoa don trong ngay de thong bao
            sql = "select makh from tbl_phieuxuat where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "' and CONVERT (VARCHAR(10), ngaylap, 101)=N'" & strngaylapds & "'"
            ' A second slip for the same customer on the same day is allowed, but only after a
            ' Yes. Each branch closes the reader before leaving.
            dr_kh = cls.ExeCuteReader(sql)
            If dr_kh.Read Then
                If MsgBoxResult.Yes = MsgBox("Trong ngày: " & dNgayLap.Text & " khách hàng này đã có hóa đơn rồi. Bạn muốn xuất thêm hóa đơn này không (Y/N)?", MsgBoxStyle.YesNo) Then
                    dr_kh.Close()
                Else
                    dr_kh.Close()
                    Exit Sub
                End If
            Else
                dr_kh.Close()
            End If
            'Kiem tra tang qua
            If txtTangQua.Text <> "" Then
                'kiem tra tang qua
                sql = "select tangqua from tbl_phieuxuat where tangqua<>'' and makh=N'" & Replace(txtMaKH.Text, "'", "''") & "' and nam=" & dNgayLap.DateTime.Year
                ' A gift is flagged when any slip for this customer in the same year (column nam)
                ' already has a non-empty tangqua.
                dr_tangqua = cls.ExeCuteReader(sql)
                If dr_tangqua.Read Then
                    If MsgBoxResult.Yes = MsgBox("Trong năm: " & dNgayLap.DateTime.Year & " khách hàng này đã có tặng quà rồi, bạn muốn tiếp tục không?", MsgBoxStyle.YesNo) Then
                        dr_tangqua.Close()
                    Else
                        dr_tangqua.Close()
                        Exit Sub
                    End If

                Else
                    dr_tangqua.Close()
                End If
            End If
            'het khu van de kiem tra
            nhanflash = "Đang thực hiện..."
            frmFlash.Show()
            ' DoEvents lets the progress form paint before the blocking database calls start.
            Application.DoEvents()
            'tam tinh them 1 dong dau
            Dim ttpx As Double = GridView2.Columns(5).SummaryItem.SummaryValue
            ' The values are positional, so their order must match the column order of
            ' tbl_phieuxuat. The total is the summary of grid column 5, not rounded here.
            ' Replacing commas with dots keeps a decimal such as 12,5 written as 12.5 under a
            ' comma-decimal culture.
            sql = "insert into tbl_phieuxuat values(" & Val(txtID.Text) & ",N'" & Replace(txtSoPhieu.Text, "'", "''") & "','" & strngaylapds & "',N'" & Replace(txtMaKH.Text, "'", "''") & "',N'" & Replace(cobHTTT.Text, "'", "''") & "'," & Replace(ttpx, ",", ".") & "," & dNgayLap.DateTime.Month & "," & dNgayLap.DateTime.Year & "," & chkBL.CheckState & ",N'" & Replace(txtTangQua.Text, "'", "''") & "',N'" & Replace(cobMaXe.Text, "'", "''") & "'," & Val(cobSoChuyen.Text) & ",N'" & Replace(txtTaiXe.Text, "'", "''") & "',N'" & Replace(txtNhanVien.Text, "'", "''") & "',N'" & Replace(txtGomNo.Text, "'", "''") & "')"
            cls.ExeCuteNonquery(sql)
            ' Snapshot text of the saved slip, which later serves as the "before" side of the
            ' audit log.
            strcapnhatcu = "Số phiếu: " & txtSoPhieu.Text & "; ngày lập: " & strngaylapds & "; Mã KH: " & txtMaKH.Text & "; HTTT: " & cobHTTT.Text & "; Tổng tiền: " & Replace(ttpx, ",", ".") & "; Tháng: " & dNgayLap.DateTime.Month & "; Năm: " & dNgayLap.DateTime.Year & " ["
            For i = 0 To GridView2.RowCount - 1
                masphamcu = GridView2.GetRowCellValue(i, "Mã MH")
                dvtcu = GridView2.GetRowCellValue(i, "ĐVT")
                dongiacu = GridView2.GetRowCellValue(i, "Đơn giá")
                slcu = GridView2.GetRowCellValue(i, "SL")
                ttpx = GridView2.GetRowCellValue(i, "Thành tiền")
                ' Rows with KM = 1 have their line amount stored as 0, and the KM value itself is
                ' written as the last column.
                If GridView2.GetRowCellValue(i, "KM") = 1 Then ttpx = 0
                ' The seventh value, i + 1, is a 1-based line number that follows the current grid
                ' order.
                sql = "insert into tbl_ctpXuat values(" & Val(txtID.Text) & ",N'" & Replace(masphamcu, "'", "''") & "',N'" & Replace(dvtcu, "'", "''") & "'," & Replace(dongiacu, ",", ".") & "," & Replace(slcu, ",", ".") & "," & Replace(ttpx, ",", ".") & "," & (i + 1) & "," & GridView2.GetRowCellValue(i, "KM") & ")"
                cls.ExeCuteNonquery(sql)

                strcapnhatcu = strcapnhatcu & " Mã MH: " & masphamcu & "; SL: " & slcu & "; giá: " & dongiacu & "; thành tiền: " & ttpx

            Next

            ' Driver, employee and gomno are copied onto every slip with the same vehicle, trip
            ' number and day, so all slips of one trip share these details.
            sql = "update tbl_phieuxuat set taixe=N'" & Replace(txtTaiXe.Text, "'", "''") & "',nhanvien=N'" & Replace(txtNhanVien.Text, "'", "''") & "',gomno=N'" & Replace(txtGomNo.Text, "'", "''") & "' where maxe=N'" & Replace(cobMaXe.Text, "'", "''") & "' and sochuyen=" & Val(cobSoChuyen.Text) & " and CONVERT (VARCHAR(10), ngaylap, 101)=N'" & strngaylapds & "'"
            cls.ExeCuteNonquery(sql)
            strcapnhatcu = strcapnhatcu & "]"
            frmFlash.Close()
            Application.DoEvents()
            ' The customer and id are kept in makhs and idsua before the lists are reloaded.
            makhs = txtMaKH.Text
            idsua = txtID.Text
            ' indext is 0 under descending sort and the GridView1 row count otherwise.
            If ts_kieusort = "Giảm dần" Then
                indext = 0
            Else : indext = GridView1.RowCount
            End If
            LoadPhieu()
            LoadPhieuGiaoHang()
            MsgBox("Lưu thành công")
            ' Clearing moi and disabling inputs returns the form to browse mode.
            moi = False
            MoTextP(False)
            MoTextGH(False)
            MoTextCT(False)
            XoaTextCT()
            MoButtonP(True, False, False, True, True, True)
            MoButtonCT(False, False, False)
            cmdMoi.Focus()

        End If
        ' Edit path: the header is updated in place and the detail lines are rebuilt.
        If sua = True Then
            'kiem tra tang qua ko bi trung
            If txtTangQua.Text <> "" Then
                'kiem tra tang qua
                sql = "select tangqua from tbl_phieuxuat where tangqua<>''and sophieu<>N'" & Replace(txtSoPhieu.Text, "'", "''") & "' and makh=N'" & Replace(txtMaKH.Text, "'", "''") & "' and nam=" & dNgayLap.DateTime.Year
                ' Excludes this slip's own number so an existing gift on the slip being edited
                ' does not trigger the prompt.
                dr_tangqua = cls.ExeCuteReader(sql)
                If dr_tangqua.Read Then
                    If MsgBoxResult.Yes = MsgBox("Trong năm: " & dNgayLap.DateTime.Year & " khách hàng đã có tặng quà rồi, bạn muốn tiếp tục không?", MsgBoxStyle.YesNo) Then
                        dr_tangqua.Close()
                    Else
                        dr_tangqua.Close()
                        Exit Sub
                    End If

                Else
                    dr_tangqua.Close()
                End If
            End If
            'het kiem tra

            nhanflash = "Đang thực hiện..."
            frmFlash.Show()
            Application.DoEvents()
            ' All detail rows for the id are removed and then reinserted from the grid, so the
            ' grid becomes the complete new set and any line removed from it is gone.
            sql = "delete tbl_ctpxuat where id=" & Val(txtID.Text)
            cls.ExeCuteNonquery(sql)
            'tam them mot dong dau
            Dim ttpx As Double = Math.Round(GridView2.Columns(5).SummaryItem.SummaryValue, 0)
            ' Unlike the insert path, the total here is rounded to 0 decimals. The WHERE clause
            ' uses idsua, while the detail rows use txtID.
            sql = "update tbl_phieuxuat set ngaylap='" & strngaylapds & "',makh=N'" & Replace(txtMaKH.Text, "'", "''") & "',httt=N'" & Replace(cobHTTT.Text, "'", "''") & "',banle=" & chkBL.CheckState & ",tongtien=" & Replace(ttpx, ",", ".") & ", thang=" & dNgayLap.DateTime.Month & ",nam=" & dNgayLap.DateTime.Year & ", tangqua=N'" & Replace(txtTangQua.Text, "'", "''") & "',maxe=N'" & Replace(cobMaXe.Text, "'", "''") & "',sochuyen=" & Val(cobSoChuyen.Text) & ",taixe=N'" & Replace(txtTaiXe.Text, "'", "''") & "',nhanvien=N'" & Replace(txtNhanVien.Text, "'", "''") & "',gomno=N'" & Replace(txtGomNo.Text, "'", "''") & "' where id=" & idsua
            cls.ExeCuteNonquery(sql)
            'ghi nhat ky moi de sau do so sanh cu va moi
            strcapnhatmoi = "Số phiếu: " & txtSoPhieu.Text & "; ngày lập: " & strngaylapds & "; Mã KH: " & txtMaKH.Text & "; HTTT: " & cobHTTT.Text & "; Tổng tiền: " & Replace(ttpx, ",", ".") & "; Tháng: " & dNgayLap.DateTime.Month & "; Năm: " & dNgayLap.DateTime.Year & " ["
            For i = 0 To GridView2.RowCount - 1
                masphamcu = GridView2.GetRowCellValue(i, "Mã MH")
                dvtcu = GridView2.GetRowCellValue(i, "ĐVT")
                dongiacu = GridView2.GetRowCellValue(i, "Đơn giá")
                slcu = GridView2.GetRowCellValue(i, "SL")
                ttpx = GridView2.GetRowCellValue(i, "Thành tiền")
                ' The grid's ID column is read only for the log text. The inserted detail row does
                ' not carry it.
                id = Val(GridView2.GetRowCellValue(i, "ID"))
                If GridView2.GetRowCellValue(i, "KM") = 1 Then ttpx = 0
                sql = "insert into tbl_ctpXuat values(" & Val(txtID.Text) & ",N'" & Replace(masphamcu, "'", "''") & "',N'" & Replace(dvtcu, "'", "''") & "'," & Replace(dongiacu, ",", ".") & "," & Replace(slcu, ",", ".") & "," & Replace(ttpx, ",", ".") & "," & (i + 1) & "," & GridView2.GetRowCellValue(i, "KM") & ")"
                cls.ExeCuteNonquery(sql)
                strcapnhatmoi = strcapnhatmoi & " Mã MH: " & masphamcu & "; SL: " & slcu & "; giá: " & dongiacu & "; thành tiền: " & ttpx & "; ID: " & id

            Next
            strcapnhatmoi = strcapnhatmoi & "]"
            'cap nhat tai xe, nhan vien, gom no theo xe va so chuyen
            sql = "update tbl_phieuxuat set taixe=N'" & Replace(txtTaiXe.Text, "'", "''") & "',nhanvien=N'" & Replace(txtNhanVien.Text, "'", "''") & "',gomno=N'" & Replace(txtGomNo.Text, "'", "''") & "' where maxe=N'" & Replace(cobMaXe.Text, "'", "''") & "' and sochuyen=" & Val(cobSoChuyen.Text) & " and CONVERT (VARCHAR(10), ngaylap, 101)=N'" & strngaylapds & "'"
            cls.ExeCuteNonquery(sql)

            ' Log row: a MM/dd/yyyy HH:mm:ss timestamp, the account in taikhoan, the action label,
            ' and the old and new snapshots.
            sql = "insert into tbl_nhatky values('" & Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & Replace(taikhoan, "'", "''") & "',N'" & "Cập nhật phiếu xuất" & "',N'" & Replace(strcapnhatcu, "'", "''") & "',N'" & Replace(strcapnhatmoi, "'", "''") & "')"
            cls.ExeCuteNonquery(sql)
            ' The new snapshot becomes the baseline for the next edit.
            strcapnhatcu = strcapnhatmoi
            frmFlash.Close()
            Application.DoEvents()
            makhs = txtMaKH.Text
            idsua = txtID.Text
            LoadPhieu()
            LoadPhieuGiaoHang()
            MsgBox("Sửa thành công")
            ' Clearing sua and resetting inputs and buttons mirrors the end of the insert path.
            sua = False
            MoTextP(False)
            MoTextGH(False)
            MoTextCT(False)
            XoaTextCT()
            MoButtonP(True, False, False, True, True, True)
            MoButtonCT(False, False, False)
            cmdMoi.Focus()
        End If

    End Sub

End Class
