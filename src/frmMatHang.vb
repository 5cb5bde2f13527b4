' Maintains the goods records in tbl_mathang through a DevExpress grid plus a set of edit boxes
' that mirror the focused row. LoadHangHoa fills a DataTable joined to tbl_loaihang and binds it
' through a DataView. The indext field holds the row handle copied into the boxes. The moi and sua
' flags choose whether Save inserts or updates. Edits and deletes also write a before and after
' text pair to tbl_nhatky. When the global bienchon is non-empty, the form also acts as a picker:
' Choose, Enter or a double-click copies the current item into frmPhieuXuat and closes the form.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Public Class frmMatHang
    ''' <summary>
    ''' The table, view and adapter are replaced with new instances on every LoadHangHoa call, so
    ''' any reference to them is only valid until the next reload.
    ''' </summary>
    Dim dt_table As New DataTable
    Dim dt_view As New DataView
    Dim dt_adapter As New SqlDataAdapter
    ''' <summary>
    ''' Mode flags: moi is set by New and sua by Edit. cmdMoi_Click and cmdSua_Click each set one
    ''' and clear the other, and Save reads them to pick the insert or the update branch.
    ''' </summary>
    Dim moi As Boolean
    Dim sua As Boolean
    ''' <summary>
    ''' Row handle of the grid row whose values are in the edit boxes. LoadHangHoa, Cancel and
    ''' Delete use it to restore or move that selection.
    ''' </summary>
    Dim indext As Integer
    ''' <summary>
    ''' Category code captured when txtMaLoai gains focus. LostFocus compares against it so the
    ''' lookup only runs after a change, and TextChanged blanks it once the text differs.
    ''' </summary>
    Dim maloaicu As String
    ''' <summary>
    ''' Before and after descriptions of an item in the "Mã MH: …; tên mh: …" form. They are written
    ''' as the last two values of each tbl_nhatky log row.
    ''' </summary>
    Dim strcapnhatcu, strcapnhatmoi As String
    ''' <summary>
    ''' Doubles every single quote so that typed text can sit inside the N'…' literals of the
    ''' concatenated SQL below. For example, O'Neil becomes O''Neil. Nothing returns an empty
    ''' string.
    ''' </summary>
    Private Function ChuoiSql(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("'", "''")
    End Function
    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        txtMaMH.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTenMH.Properties.AppearanceFocused.BackColor = ts_colorText
        txtDVT.Properties.AppearanceFocused.BackColor = ts_colorText
        txtGiaMuaVao.Properties.AppearanceFocused.BackColor = ts_colorText
        txtGiaBanRa.Properties.AppearanceFocused.BackColor = ts_colorText
        txtMaLoai.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTenLoai.Properties.AppearanceFocused.BackColor = ts_colorText
        ' Lays the buttons out left to right with no gap, each starting at the previous button's
        ' Left + Width. Choose is shown only in picker mode, and Exit always follows the last
        ' visible button.
        cmdLuu.Left = cmdMoi.Left + cmdMoi.Width
        cmdBoQua.Left = cmdLuu.Left + cmdLuu.Width
        cmdXoa.Left = cmdBoQua.Left + cmdBoQua.Width
        cmdSua.Left = cmdXoa.Left + cmdXoa.Width
        If bienchon <> "" Then
            cmdChon.Visible = True
            cmdChon.Left = cmdSua.Left + cmdSua.Width
            cmdThoat.Left = cmdChon.Left + cmdChon.Width
        Else
            cmdChon.Visible = False
            cmdThoat.Left = cmdSua.Left + cmdSua.Width
        End If
    End Sub
    ''' <summary>
    ''' True makes the fields editable for New or Edit. It also hides the grid's auto-filter row, so
    ''' a filter change, which clears the fields in ColumnFilterChanged, cannot happen mid-edit.
    ''' </summary>
    Private Sub MoText(ByVal gt As Boolean)
        txtMaMH.Enabled = gt
        txtTenMH.Enabled = gt
        txtDVT.Enabled = gt
        txtGiaMuaVao.Enabled = gt
        txtGiaBanRa.Enabled = gt
        txtMaLoai.Enabled = gt
        If gt = True Then
            GridView1.OptionsView.ShowAutoFilterRow = False
        Else
            GridView1.OptionsView.ShowAutoFilterRow = True
        End If
    End Sub
    Private Sub XoaText()
        txtMaMH.Text = ""
        txtTenMH.Text = ""
        txtDVT.Text = ""
        ' The price boxes are reset to 0 rather than empty. Save passes them through Val, so a
        ' cleared form is saved with zero prices.
        txtGiaMuaVao.Text = 0
        txtGiaBanRa.Text = 0
        txtMaLoai.Text = ""
    End Sub
    ''' <summary>
    ''' Parameters are in button order: New, Save, Cancel, Delete, Edit, Choose. The combinations
    ''' used are (T,F,F,F,F,F) when no row is shown, (T,F,F,T,T,T) when a row is shown, and
    ''' (F,T,T,F,F,F) while editing.
    ''' </summary>
    Private Sub MoButton(ByVal m As Boolean, ByVal l As Boolean, ByVal bq As Boolean, ByVal x As Boolean, ByVal s As Boolean, ByVal c As Boolean)
        cmdMoi.Enabled = m
        cmdLuu.Enabled = l
        cmdBoQua.Enabled = bq
        cmdXoa.Enabled = x
        cmdSua.Enabled = s
        cmdChon.Enabled = c
    End Sub
    ''' <summary>
    ''' Returns True at the first empty required field, checked in the order code, name, unit,
    ''' category. It shows a message and focuses that box. The two price fields are not checked.
    ''' </summary>
    Private Function TextRong() As Boolean
        If txtMaMH.Text = "" Then
            MsgBox("Chưa có mã hàng hóa")
            txtMaMH.Focus()
            Return True
        End If
        If txtTenMH.Text = "" Then
            MsgBox("Chưa có tên hàng hóa")
            txtTenMH.Focus()
            Return True
        End If
        If txtDVT.Text = "" Then
            MsgBox("Chưa có đơn vị tính")
            txtDVT.Focus()
            Return True
        End If
        If txtMaLoai.Text = "" Then
            MsgBox("Chưa có mã loại/nhóm")
            txtMaLoai.Focus()
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Fills the category from the tbl_loaihang row flagged macdinh=1. If no such row exists, the
    ''' category boxes keep whatever they held, which is empty when called from New after XoaText.
    ''' </summary>
    Private Sub LoadMacDinh()
        Dim cls As New ClsDuLieu
        Dim rd As SqlDataReader
        Dim lenh As String
        lenh = "select maloai, tenloai from tbl_loaihang where macdinh=1"
        rd = cls.ExeCuteReader(lenh)
        If rd.Read Then
            txtMaLoai.Text = rd.GetString(0)
            txtTenLoai.Text = rd.GetString(1)
        End If
        rd.Close()
    End Sub
    'Load hàng
    Private Sub LoadHangHoa()
        ' The splash form is shown and DoEvents lets it paint before the synchronous Fill below
        ' blocks the UI thread.
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        Dim cls As New ClsDuLieu
        Dim i As Integer
        Dim strsqlst As String
        Dim strsql As String
        ' Maps the sort setting to a SQL direction. Any other value gives an empty string, and
        ' ORDER BY then defaults to ascending, the same order as "Tăng dần".
        Select Case ts_kieusort
            Case "Tăng dần"
                strsqlst = "ASC"
            Case "Giảm dần"
                strsqlst = "DESC"
            Case Else
                strsqlst = ""
        End Select
        ' The INNER JOIN drops any item whose maloai has no matching row in tbl_loaihang, so such
        ' items never appear in the grid. The select list order fixes the column indexes used
        ' below: 0 code, 1 name, 2 unit, 3 buy price, 4 sell price, 5 category code, 6 category
        ' name.
        strsql = "SELECT mh.mamh AS [Mã HH], mh.tenmh AS [Tên hàng hóa], mh.dvt AS [ĐVT]," & _
        " mh.giamuavao AS [Giá mua vào], mh.giabanra AS [Giá bán ra], mh.maloai AS [Mã loại]," & _
        " l.tenloai as [Loại hàng hóa] FROM dbo.tbl_mathang AS mh INNER JOIN dbo.tbl_loaihang" & _
        " AS l ON mh.maloai = l.maloai ORDER BY mh.stt " & strsqlst
        dt_adapter = New SqlDataAdapter(strsql, connectstring)
        dt_table = New DataTable("tbl_mathang")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view
        ' Column 5 is the category code. It stays in the data because the row-to-box copies read
        ' it by its alias, but it is hidden in the grid since column 6 shows the category name.
        GridView1.Columns(5).Visible = False
        For i = 0 To 6
            GridView1.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' Columns 3 and 4 are the two prices, shown as whole numbers with group separators.
        GridView1.Columns(3).DisplayFormat.FormatString = "n0"
        GridView1.Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.Columns(4).DisplayFormat.FormatString = "n0"
        GridView1.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        If GridView1.RowCount > 0 Then
            ' Keeps the previous selection when its handle still exists. Otherwise it falls back
            ' to the first row and resets indext. For example, with 10 rows, an indext of 10 or -1
            ' becomes 0.
            If indext >= 0 And indext <= GridView1.RowCount - 1 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = indext
            Else
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
            End If
            ' Setting txtMaLoai here raises TextChanged, which looks up and fills txtTenLoai only
            ' if Save is disabled at that moment.
            txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
            txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
            txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
            txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
            txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
            txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")

            idchon = 0
            MoButton(True, False, False, True, True, True)
        Else
            ' An empty result leaves nothing to show, so only New stays enabled.
            XoaText()
            MoButton(True, False, False, False, False, False)
        End If
        GridView1.BestFitColumns()
        frmFlash.Close()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Clears picker mode so the next opening of this form starts as plain maintenance unless the
    ''' caller sets bienchon again.
    ''' </summary>
    Private Sub frmMatHang_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        bienchon = ""
    End Sub
    Private Sub frmMatHang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While Save is enabled the form is mid-edit, so Escape moves focus to Save instead of
        ' closing and losing the entry.
        If e.KeyCode = Keys.Escape Then
            If cmdLuu.Enabled = True Then
                cmdLuu.Focus()
            Else
                Me.Close()
            End If
        End If
    End Sub
    Private Sub frmMatHang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        moi = False
        sua = False
        MoText(False)
        MoButton(True, False, False, False, False, False)
        LoadHangHoa()
        ' In picker mode the focus goes straight into the auto-filter cell of the name column with
        ' its editor open, so typing filters the list at once.
        If bienchon <> "" Then
            GridView1.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            GridView1.FocusedColumn = GridView1.Columns("Tên hàng hóa")
            GridView1.ShowEditor()
        Else
            cmdMoi.Select()
        End If
        cochon = False
    End Sub
    Private Sub cmdMoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoi.Click
        MoText(True)
        XoaText()
        MoButton(False, True, True, False, False, False)
        Dim cls As New ClsDuLieu
        ' Proposes the code returned by NextIdAuto for the code column. Save still checks it for
        ' duplicates before inserting.
        txtMaMH.Text = cls.NextIdAuto("tbl_mathang", "mamh")
        LoadMacDinh()
        txtMaMH.Focus()
        moi = True
        sua = False
    End Sub

    Private Sub cmdLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuu.Click
        Dim kq As Boolean
        kq = TextRong()
        If kq = True Then Exit Sub
        Dim cls As New ClsDuLieu
        Dim strlenh As String
        Dim rd As SqlDataReader
        ' After text is built before either branch runs. It is only written to the log in the
        ' update branch.
        strcapnhatmoi = "Mã MH: " & txtMaMH.Text & "; tên mh: " & txtTenMH.Text & "; ĐVT: " & _
        txtDVT.Text & "; giá mua: " & Val(txtGiaMuaVao.EditValue) & "; giá bán: " & _
        Val(txtGiaBanRa.EditValue) & "; mã loại: " & txtMaLoai.Text
        If moi = True Then
            ' A duplicate code aborts the save while the form stays in New mode, with a freshly
            ' proposed code put in the box.
            strlenh = "select mamh from tbl_mathang where mamh=N'" & ChuoiSql(txtMaMH.Text) & "'"
            rd = cls.ExeCuteReader(strlenh)
            kq = rd.Read
            If kq = True Then
                MsgBox("Hàng hóa trùng mã số")
                txtMaMH.Text = cls.NextIdAuto("tbl_mathang", "mamh")
                rd.Close()
                Exit Sub
            End If
            rd.Close()
            ' The insert gives no column list, so the six values rely on the table's column order.
            ' Prices go through Val, which yields 0 for text that does not start with a number.
            strlenh = "insert into tbl_mathang values(" & "N'" & ChuoiSql(txtMaMH.Text) & "'," & "N'" & _
            ChuoiSql(txtTenMH.Text) & "'," & "N'" & ChuoiSql(txtDVT.Text) & "'," & Val(txtGiaMuaVao.EditValue) & "," & _
            Val(txtGiaBanRa.EditValue) & "," & "N'" & ChuoiSql(txtMaLoai.Text) & "')"
            cls.ExeCuteNonquery(strlenh)
            ' Chooses the handle the new row should get after reload. With descending order it is
            ' first. Otherwise it is at the end: with 10 rows, indext becomes 10, which is the
            ' last handle once the reload returns 11 rows.
            If ts_kieusort = "Giảm dần" Then
                indext = 0
            Else
                indext = GridView1.RowCount
            End If
            LoadHangHoa()
            MsgBox("Lưu thành công")
            MoText(False)
            MoButton(True, False, False, True, True, True)
            moi = False
            cmdMoi.Focus()
        End If
        If sua = True Then
            ' The code is not updated, only used in the WHERE clause, which is why Edit keeps
            ' txtMaMH disabled.
            strlenh = "update tbl_mathang set tenmh=N'" & ChuoiSql(txtTenMH.Text) & "',dvt=N'" & _
            ChuoiSql(txtDVT.Text) & "',giamuavao=" & Val(txtGiaMuaVao.EditValue) & ",giabanra=" & _
            Val(txtGiaBanRa.EditValue) & ",maloai=N'" & ChuoiSql(txtMaLoai.Text) & "' where mamh=N'" & _
            ChuoiSql(txtMaMH.Text) & "'"
            cls.ExeCuteNonquery(strlenh)
            ' The log row holds the timestamp formatted as MM/dd/yyyy HH:mm:ss, the account, an
            ' action text, and the before and after descriptions.
            strlenh = "insert into tbl_nhatky values(" & "'" & Now.ToString("MM/dd/yyyy HH:mm:ss") & _
            "','" & ChuoiSql(taikhoan) & "',N'Cập nhật mặt hàng',N'" & ChuoiSql(strcapnhatcu) & "',N'" & ChuoiSql(strcapnhatmoi) & "')"
            cls.ExeCuteNonquery(strlenh)
            LoadHangHoa()
            MsgBox("Sửa thành công")
            MoText(False)
            MoButton(True, False, False, True, True, True)
            sua = False
            cmdMoi.Focus()
        End If
        ' Snapshots the fields as they now stand. Edit rebuilds this before every edit, and Delete
        ' rebuilds it before logging.
        strcapnhatcu = "Mã MH: " & txtMaMH.Text & "; tên mh: " & txtTenMH.Text & "; ĐVT: " & _
        txtDVT.Text & "; giá mua: " & Val(txtGiaMuaVao.EditValue) & "; giá bán: " & _
        Val(txtGiaBanRa.EditValue) & "; mã loại: " & txtMaLoai.Text
    End Sub

    Private Sub cmdBoQua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoQua.Click
        MoText(False)
        MoButton(True, False, False, False, False, False)
        ' Cancelling a New restores the row at indext, or row 0 when indext is negative. An empty
        ' grid is cleared instead. Cancelling an Edit reloads the same row's stored values over
        ' the unsaved changes.
        If moi = True Then
            If GridView1.RowCount > 0 Then
                If indext >= 0 Then
                    txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
                    txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
                    txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
                    txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
                    txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
                    txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
                    MoButton(True, False, False, True, True, True)
                Else
                    GridView1.Focus()
                    GridView1.FocusedRowHandle = 0
                    indext = 0
                    txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
                    txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
                    txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
                    txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
                    txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
                    txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
                    MoButton(True, False, False, True, True, True)
                End If
            Else
                XoaText()
                MoButton(True, False, False, False, False, False)
            End If
            moi = False
        Else
            txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
            txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
            txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
            txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
            txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
            txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
            MoButton(True, False, False, True, True, True)
            sua = False
        End If
    End Sub

    Private Sub cmdXoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXoa.Click
        ' With no item shown, the message is followed by selecting the first row, if one exists,
        ' so the next click has a target. Nothing is deleted on this click.
        If txtMaMH.Text = "" Then
            MsgBox("Chưa chọn mặt hàng")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
                txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
                txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
                txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
                txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
                txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
                txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
                MoButton(True, False, False, True, True, True)
            End If
            Exit Sub
        End If
        ' Không cho xoá mặt hàng đã dùng trong phiếu bán, kiểm tra mặt hàng xuất hiện trong  phiếu bán hàng
        Dim cls As New ClsDuLieu
        Dim strlenh As String
        Dim kq As Boolean
        Dim rd As SqlDataReader
        ' Any row in tbl_ctpxuat with this code blocks the delete. The outer select only returns
        ' the code when the item itself exists.
        strlenh = "select mamh from tbl_mathang as mh where mamh in (select mamh from tbl_ctpxuat where mamh=N'" & _
        ChuoiSql(txtMaMH.Text) & "')"
        rd = cls.ExeCuteReader(strlenh)
        kq = rd.Read
        If kq = True Then
            MsgBox("Hàng hóa đã sử dụng trong phiếu xuất không thể xóa")
            rd.Close()
            Exit Sub
        End If
        rd.Close()
        kq = (MsgBoxResult.Yes = MsgBox("Bạn có chắc xóa hàng hóa này không?", MsgBoxStyle.YesNo))
        If kq = True Then
            ' For a delete the log's after value is empty and its before value is the row being
            ' removed. It is written before the delete runs.
            strcapnhatmoi = ""
            strcapnhatcu = "Mã MH: " & txtMaMH.Text & "; tên mh: " & txtTenMH.Text & "; ĐVT: " & _
            txtDVT.Text & "; giá mua: " & Val(txtGiaMuaVao.EditValue) & "; giá bán: " & _
            Val(txtGiaBanRa.EditValue) & "; mã loại: " & txtMaLoai.Text
            strlenh = "insert into tbl_nhatky values(" & "'" & Now.ToString("MM/dd/yyyy HH:mm:ss") & _
            "','" & ChuoiSql(taikhoan) & "',N'Xoá mặt hàng',N'" & ChuoiSql(strcapnhatcu) & "',N'" & ChuoiSql(strcapnhatmoi) & "')"
            cls.ExeCuteNonquery(strlenh)
            'xóa mặt hàng
            strlenh = "delete from tbl_mathang where mamh=N'" & ChuoiSql(txtMaMH.Text) & "'"
            cls.ExeCuteNonquery(strlenh)
            ' The row is removed from the view instead of reloading. If the deleted row was the
            ' last one, indext steps back one. For example, deleting handle 9 of 10 rows leaves 9
            ' rows and shows handle 8. A sort since the fields were filled moves rows to other
            ' handles, so the row is first found by its code.
            For i As Integer = 0 To GridView1.RowCount - 1
                ' If no row carries the code, indext keeps its earlier value.
                If GridView1.GetRowCellValue(i, "Mã HH") = txtMaMH.Text Then indext = i
            Next
            ' Removes the row from the bound DataView and its DataTable only. The database row was
            ' already deleted by the statement above.
            GridView1.DeleteRow(indext)
            GridView1.UpdateCurrentRow()
            If GridView1.RowCount > 0 Then
                If indext >= GridView1.RowCount Then
                    indext = indext - 1
                End If
                txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
                txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
                txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
                txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
                txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
                txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
                ' Refreshes the before snapshot so it describes the row now shown instead of the
                ' deleted one.
                strcapnhatcu = "Mã MH: " & txtMaMH.Text & "; tên mh: " & txtTenMH.Text & "; ĐVT: " & _
                txtDVT.Text & "; giá mua: " & Val(txtGiaMuaVao.EditValue) & "; giá bán: " & _
                Val(txtGiaBanRa.EditValue) & "; mã loại: " & txtMaLoai.Text
                MoButton(True, False, False, True, True, True)
            Else
                XoaText()
                MoButton(True, False, False, False, False, False)
            End If
            cmdMoi.Focus()
        End If
    End Sub

    Private Sub cmdSua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua.Click
        If txtMaMH.Text = "" Then
            MsgBox("Chưa chọn mặt hàng")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
                txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
                txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
                txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
                txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
                txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
                txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
                MoButton(True, False, False, True, True, True)
            End If
            Exit Sub
        End If
        ' Captures the stored values before any change. Save logs this as the before value of the
        ' update.
        strcapnhatcu = "Mã MH: " & txtMaMH.Text & "; tên mh: " & txtTenMH.Text & "; ĐVT: " & _
        txtDVT.Text & "; giá mua: " & Val(txtGiaMuaVao.EditValue) & "; giá bán: " & _
        Val(txtGiaBanRa.EditValue) & "; mã loại: " & txtMaLoai.Text
        MoText(True)
        txtMaMH.Enabled = False
        MoButton(False, True, True, False, False, False)
        txtTenMH.Focus()
        moi = False
        sua = True
    End Sub
    ''' <summary>
    ''' A new filter changes which rows the handles point to, so the fields are cleared, any New or
    ''' Edit mode is dropped, and only New stays enabled until a row is picked again.
    ''' </summary>
    Private Sub GridView1_ColumnFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.ColumnFilterChanged
        MoButton(True, False, False, False, False, False)
        XoaText()
        moi = False
        sua = False
    End Sub

    Private Sub GridView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim i As Integer
        i = e.RowHandle
        ' Shows 1-based row numbers in the indicator column. Negative handles, such as the
        ' auto-filter row, keep their default text.
        If i >= 0 Then
            i = i + 1 : e.Info.DisplayText = i.ToString
        End If
    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        ' Keyboard moves copy the focused row into the boxes only while New is enabled, that is,
        ' when no New or Edit is in progress. This keeps an entry from being overwritten.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled = True Then
            indext = GridView1.FocusedRowHandle
            txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
            txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
            txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
            txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
            txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
            txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
            MoButton(True, False, False, True, True, True)
            If sua = False Then
                cmdSua.Enabled = True
                cmdXoa.Enabled = True
            End If
        End If
    End Sub

    Private Sub GridView1_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        ' Same copy as on key up, for mouse clicks. It is skipped while an entry is being made,
        ' since New is disabled then.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled = True Then
            indext = GridView1.FocusedRowHandle
            txtMaMH.Text = GridView1.GetRowCellValue(indext, "Mã HH")
            txtTenMH.Text = GridView1.GetRowCellValue(indext, "Tên hàng hóa")
            txtDVT.Text = GridView1.GetRowCellValue(indext, "ĐVT")
            txtGiaMuaVao.EditValue = GridView1.GetRowCellValue(indext, "Giá mua vào")
            txtGiaBanRa.EditValue = GridView1.GetRowCellValue(indext, "Giá bán ra")
            txtMaLoai.Text = GridView1.GetRowCellValue(indext, "Mã loại")
            MoButton(True, False, False, True, True, True)
            If sua = False Then
                cmdSua.Enabled = True
                cmdXoa.Enabled = True
            End If
        End If
    End Sub
    Private Sub txtMaMH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaMH.KeyDown
        ' Enter walks the fields in the order code, name, category, unit, buy price, sell price,
        ' then Save. Left with the caret at position 0 walks back.
        If e.KeyCode = Keys.Enter Then
            txtTenMH.Select()
        End If
    End Sub
    Private Sub txtTenMH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTenMH.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMaLoai.Select()
        ElseIf e.KeyCode = Keys.Left And txtTenMH.SelectionStart <= 0 Then
            txtMaMH.Select()
        End If
    End Sub
    Private Sub txtDVT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDVT.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGiaMuaVao.Select()
        ElseIf e.KeyCode = Keys.Left And txtDVT.SelectionStart <= 0 Then
            txtMaLoai.Select()
        End If
    End Sub
    Private Sub txtGiaMuaVao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGiaMuaVao.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGiaBanRa.Select()
        ElseIf e.KeyCode = Keys.Left And txtGiaMuaVao.SelectionStart <= 0 Then
            txtDVT.Select()
        End If
    End Sub
    Private Sub txtGiaBanRa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGiaBanRa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the last field saves directly, with the same validation as clicking Save.
            Call cmdLuu_Click(sender, e)
        ElseIf e.KeyCode = Keys.Left And txtGiaBanRa.SelectionStart <= 0 Then
            txtGiaMuaVao.Focus()
        End If
    End Sub

    Private Sub txtMaLoai_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaLoai.Enter
        ' Records the code on entry and clears cochon so LostFocus validates any change made
        ' during this visit.
        maloaicu = txtMaLoai.Text
        cochon = False
    End Sub
    Private Sub txtMaLoai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaLoai.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An empty code opens frmLoaiHang modally with bienchonloai set, then reads the result
            ' from the maloaichon and tenloaichon globals. A non-empty code just moves on to the
            ' unit field.
            If txtMaLoai.Text = "" Then
                bienchonloai = "mathang"
                Dim frm As New frmLoaiHang
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.ShowDialog()
                txtMaLoai.Text = maloaichon
                txtTenLoai.Text = tenloaichon
            End If
            txtDVT.Focus()
        ElseIf e.KeyCode = Keys.Left And txtMaLoai.SelectionStart <= 0 Then
            txtTenMH.Select()
        End If
    End Sub
   
    Private Sub txtMaLoai_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaLoai.LostFocus
        ' The check runs only when the code differs from the value at entry and cochon is not set.
        ' An unknown code is reported and cleared, and clearing it also empties txtTenLoai through
        ' TextChanged.
        If txtMaLoai.Text <> maloaicu And cochon <> True Then
            Dim rd As SqlDataReader
            Dim cls As New ClsDuLieu
            Dim strlenh As String
            strlenh = "select maloai, tenloai from tbl_loaihang where maloai=N'" & ChuoiSql(txtMaLoai.Text) & "'"
            rd = cls.ExeCuteReader(strlenh)
            If rd.Read Then
                txtMaLoai.Text = rd.GetString(0)
                txtTenLoai.Text = rd.GetString(1)
                rd.Close()
            Else
                rd.Close()
                MsgBox("Không tìm thấy loại có mã số: " & txtMaLoai.Text)
                txtMaLoai.Text = ""
            End If
        End If
    End Sub
    Private Sub txtMaLoai_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaLoai.TextChanged
        ' Any change blanks maloaicu, so LostFocus treats the field as changed even if the text is
        ' typed back to its original value.
        If txtMaLoai.Text <> maloaicu Then
            maloaicu = ""
        End If
        If txtMaLoai.Text = "" Then
            txtTenLoai.Text = ""
        Else
            ' The name lookup runs only while Save is disabled, that is, when the box is filled
            ' from the grid. During entry, LostFocus does the check instead. An unknown code
            ' leaves txtTenLoai unchanged.
            If cmdLuu.Enabled = False Then
                Dim rd As SqlDataReader
                Dim cls As New ClsDuLieu
                Dim strlenh As String
                strlenh = "select maloai, tenloai from tbl_loaihang where maloai=N'" & ChuoiSql(txtMaLoai.Text) & "'"
                rd = cls.ExeCuteReader(strlenh)
                If rd.Read Then
                    txtMaLoai.Text = rd.GetString(0)
                    txtTenLoai.Text = rd.GetString(1)
                    rd.Close()
                Else
                    rd.Close()
                End If
            End If
        End If
    End Sub
    Private Sub cmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThoat.Click
        Me.Close()
    End Sub

    Private Sub cmdChon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChon.Click
        If txtMaMH.Text = "" Then
            MsgBox("Không có dữ liệu chọn")
            Exit Sub
        End If
        ' Only "phieuxuat" copies data, and it passes the sell price as the unit price. Any other
        ' bienchon value just closes the form. cochon is set so the calling form can tell an item
        ' was chosen.
        Select Case bienchon
            Case "phieuxuat"
                frmPhieuXuat.txtMaMH.Text = txtMaMH.Text
                frmPhieuXuat.txtTenMH.Text = txtTenMH.Text
                frmPhieuXuat.txtDVT.Text = txtDVT.Text
                frmPhieuXuat.txtDonGia.EditValue = txtGiaBanRa.EditValue
                cochon = True
        End Select
        bienchon = ""
        Me.Close()
    End Sub
    Private Sub gv1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv1.KeyDown
        ' Enter in the grid chooses the row only in picker mode. In maintenance mode it does
        ' nothing here.
        If e.KeyCode = Keys.Enter Then
            If bienchon <> "" Then
                cmdChon_Click(sender, e)
            End If
        End If
    End Sub
    Private Sub gv1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gv1.MouseDoubleClick
        ' A left double-click chooses the row only in picker mode.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If bienchon <> "" Then
                cmdChon_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub cmdLuu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdLuu.KeyDown
        ' Left from Save returns to the last price field, matching the backward field walk.
        If e.KeyCode = Keys.Left Then
            txtGiaBanRa.Focus()
        End If
    End Sub
End Class
