''' <summary>
''' Shows the rows of tbl_nhanvien in a DevExpress grid and lets the user add, edit and delete them
''' through a row of text boxes, with edits and deletes also logged to tbl_nhatky. LoadNhanVien
''' reads the whole table into a DataTable, binds it through a DataView and copies the row at handle
''' indext into the boxes; grid clicks and key-ups copy the chosen row the same way. cmdMoi_Click or
''' cmdSua_Click must run first: they open the boxes, enable cmdLuu and set moi or sua, which
''' cmdLuu_Click uses to choose between insert and update. indext is shared by loading, saving,
''' cancelling and deleting as the handle of the row the boxes mirror. strcapnhatcu and
''' strcapnhatmoi carry before and after text snapshots into each log row.
''' </summary>
Public Class frmNhanVien
    ''' <summary>
    ''' Holds the rows read by the last LoadNhanVien; each load replaces it with a new table rather
    ''' than refilling it.
    ''' </summary>
    Dim dt_table As New DataTable
    ''' <summary>
    ''' Wraps dt_table and is the grid's data source, so in-place grid edits and row deletes change
    ''' dt_table's rows.
    ''' </summary>
    Dim dt_view As New DataView
    Dim dt_adapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' moi is set by cmdMoi_Click and sua by cmdSua_Click, each clearing the other; cmdLuu_Click
    ''' and cmdBoQua_Click branch on them and reset them afterwards.
    ''' </summary>
    Dim moi, sua As Boolean
    ''' <summary>
    ''' Grid row handle whose values the boxes show; it starts at 0, so the first load focuses the
    ''' first row.
    ''' </summary>
    Dim indext As Integer
    ''' <summary>
    ''' Set by txtNS_KeyDown for a key that is not a digit, then read and cleared by txtNS_KeyPress,
    ''' which drops the character.
    ''' </summary>
    Dim nonNumberEntered As Boolean

    ''' <summary>
    ''' Old-values snapshot, written as the before text of a log row; it is refreshed when editing
    ''' starts, after each save and around deletes.
    ''' </summary>
    Dim strcapnhatcu As String
    ''' <summary>
    ''' New-values snapshot built at the start of cmdLuu_Click; a delete logs it as an empty string.
    ''' </summary>
    Dim strcapnhatmoi As String

    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        txtMaNV.Properties.AppearanceFocused.BackColor = ts_colorText
        txtHoTen.Properties.AppearanceFocused.BackColor = ts_colorText
        txtNS.Properties.AppearanceFocused.BackColor = ts_colorText
        cobGT.Properties.AppearanceFocused.BackColor = ts_colorText
        txtDiaChi.Properties.AppearanceFocused.BackColor = ts_colorText
        txtDienThoai.Properties.AppearanceFocused.BackColor = ts_colorText
        txtLuong.Properties.AppearanceFocused.BackColor = ts_colorText
        ' Each button's Left is set to the right edge of the one before it, so cmdMoi's position
        ' fixes the whole row; e.g. cmdMoi at Left 10 and Width 80 puts cmdLuu at 90.
        cmdLuu.Left = cmdMoi.Left + cmdMoi.Width
        cmdBoQua.Left = cmdLuu.Left + cmdLuu.Width
        cmdXoa.Left = cmdBoQua.Left + cmdBoQua.Width
        cmdSua.Left = cmdXoa.Left + cmdXoa.Width
        cmdDongLai.Left = cmdSua.Left + cmdSua.Width
    End Sub
    'Cho phep hay cam khong cho nhap lieu
    Private Sub MoText(ByVal gt As Boolean)
        ' txtMaNV is not touched here, so its Enabled state stays as it was last set, which
        ' cmdSua_Click sets to False.
        txtHoTen.Enabled = gt
        txtNS.Enabled = gt
        cobGT.Enabled = gt
        txtDiaChi.Enabled = gt
        txtDienThoai.Enabled = gt
        txtLuong.Enabled = gt
        ' The auto-filter row is hidden while the boxes are editable and shown again when they are
        ' locked.
        If gt Then
            GridView1.OptionsView.ShowAutoFilterRow = False
        Else
            GridView1.OptionsView.ShowAutoFilterRow = True
        End If
    End Sub
    'xoa trang
    Private Sub XoaText()
        txtMaNV.Text = ""
        txtHoTen.Text = ""
        txtNS.Text = ""
        cobGT.Text = ""
        txtDiaChi.Text = ""
        txtDienThoai.Text = ""
        txtLuong.Text = ""
    End Sub
    'Cho phep hoac cam nut
    Private Sub MoButton(ByVal m As Boolean, ByVal l As Boolean, ByVal bq As Boolean, ByVal x As Boolean, ByVal s As Boolean)
        ' Arguments map in order to cmdMoi, cmdLuu, cmdBoQua, cmdXoa and cmdSua; browsing uses
        ' (True, False, False, True, True) and editing (False, True, True, False, False). The grid
        ' handlers read cmdMoi.Enabled as the sign that no edit is open.
        cmdMoi.Enabled = m
        cmdLuu.Enabled = l
        cmdBoQua.Enabled = bq
        cmdXoa.Enabled = x
        cmdSua.Enabled = s
    End Sub
    'Kiem tra rong
    Private Function TextRong() As Boolean
        ' Boxes are checked in form order and the first empty one stops the check with its
        ' message; True means the save must not go ahead. txtDienThoai and txtLuong may be left
        ' empty.
        If txtMaNV.Text = "" Then
            MsgBox("Chưa có mã nhân viên")
            Return True
        End If
        If txtHoTen.Text = "" Then
            MsgBox("Chưa có họ tên nhân viên")
            txtHoTen.Focus()
            Return True
        End If
        If txtNS.Text = "" Then
            MsgBox("Chưa có năm sinh")
            txtNS.Focus()
            Return True
        End If
        If cobGT.Text = "" Then
            MsgBox("Chưa có giới tính")
            cobGT.Focus()
            Return True
        End If
        If txtDiaChi.Text = "" Then
            MsgBox("Chưa có địa chỉ")
            txtDiaChi.Focus()
            Return True
        End If
        Return False
    End Function
    'Nhan doi dau nhay don trong chuoi SQL
    Private Function ChuoiSql(ByVal s As String) As String
        ' E.g. O'Hara becomes O''Hara, so the value stays one literal inside the N'...' quotes
        ' built around it.
        Return Replace(s, "'", "''")
    End Function
    'Load nhan vien
    Private Sub LoadNhanVien()
        nhanflash = "Đang nạp dữ liệu..."
        ' DoEvents lets frmFlash paint before the blocking query starts.
        frmFlash.Show()
        Application.DoEvents()
        Dim strsort As String
        ' ts_kieusort picks the direction appended after "order by stt", e.g. "Giảm dần" gives
        ' "order by stt DESC"; any other value appends nothing, and SQL Server then sorts
        ' ascending.
        Select Case ts_kieusort
            Case "Tăng dần"
                strsort = "ASC"
            Case "Giảm dần"
                strsort = "DESC"
            Case Else
                strsort = ""
        End Select
        Dim index As Integer
        Dim str As String
        ' These aliases become the grid field names, and every GetRowCellValue call in the form
        ' looks cells up by these exact strings, so renaming an alias means renaming it in all of
        ' them.
        str = "SELECT manv AS [Mã NV], " & _
         "hoten AS [Họ tên], " & _
         "ns AS [Năm sinh], " & _
         "gt AS [Giới tính], " & _
         "diachi AS [Địa chỉ], " & _
         "dienthoai AS [Điện thoại], " & _
         "luong as [Lương] " & _
         "FROM dbo.tbl_nhanvien order by stt " & strsort

        ' A new adapter and table on every call, so rows from an earlier load are dropped, not
        ' merged.
        dt_adapter = New SqlClient.SqlDataAdapter(str, connectstring)
        dt_table = New DataTable("tbl_nhanvien")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view

        ' Columns 0 to 6 are the seven selected fields; the auto-filter row then matches text
        ' anywhere in a cell.
        For index = 0 To 6
            GridView1.Columns(index).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next index

        If GridView1.RowCount > 0 Then
            ' A kept indext is reused while still in range; otherwise the first row is focused and
            ' indext reset to 0. E.g. after a delete leaves 3 rows, an indext of 5 falls back to
            ' 0.
            If (indext >= 0) And (indext <= GridView1.RowCount - 1) Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = indext
            Else
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
            End If
            txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
            txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
            txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
            cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            MoButton(True, False, False, True, True)
        Else
            ' An empty table leaves the boxes blank with only cmdMoi enabled.
            XoaText()
            MoButton(True, False, False, False, False)
        End If
        ' Column 6 is the Lương alias; "n0" shows it with group separators and no decimals in the
        ' current culture.
        GridView1.Columns(6).DisplayFormat.FormatString = "n0"
        GridView1.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.BestFitColumns()
        frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub frmNhanVien_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' frmNhanVien_Load reads bienchon to choose where focus goes, so it is cleared on every
        ' close.
        bienchon = ""
    End Sub
    Private Sub frmNhanVien_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While cmdLuu is enabled an edit is open, so Escape only moves focus to cmdLuu instead of
        ' closing the form.
        If e.KeyCode = Keys.Escape Then
            If cmdLuu.Enabled Then
                cmdLuu.Focus()
            Else
                Me.Close()
            End If
        End If
    End Sub
    Private Sub frmNhanVien_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Flags are cleared and the boxes locked before LoadNhanVien, which then sets the buttons
        ' by whether any rows came back.
        SetFont()
        moi = False
        sua = False
        MoText(False)
        MoButton(True, False, False, False, False)
        LoadNhanVien()
        ' With bienchon set and rows present, focus goes into the auto-filter row's Họ tên cell
        ' with its editor open, so typing filters by that column at once; MoText(False) has made
        ' that row visible.
        If bienchon <> "" Then
            If GridView1.RowCount > 0 Then
                GridView1.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                GridView1.FocusedColumn = GridView1.Columns("Họ tên")
                GridView1.ShowEditor()
            Else
                cmdMoi.Select()
            End If
        Else
            cmdMoi.Select()
        End If
        cochon = False
    End Sub
    Private Sub cmdMoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoi.Click
        ' The code comes from ClsDuLieu.NextId2 for manv of tbl_nhanvien instead of being typed;
        ' MoText leaves txtMaNV's Enabled state unchanged.
        MoText(True)
        XoaText()
        MoButton(False, True, True, False, False)
        Dim cl As New ClsDuLieu
        txtMaNV.Text = cl.NextId2("tbl_nhanvien", "manv")
        txtHoTen.Focus()
        moi = True
        sua = False
    End Sub
    Private Sub cmdLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuu.Click
        Dim cl As ClsDuLieu
        Dim str As String
        Dim dr As SqlClient.SqlDataReader
        ' A missing required value leaves the database and the flags unchanged.
        If TextRong() = True Then Exit Sub
        cl = New ClsDuLieu
        ' Built before either branch, so a failed duplicate check still leaves it set to the
        ' rejected values.
        strcapnhatmoi = "Mã NV: " & txtMaNV.Text & _
        "; họ tên: " & txtHoTen.Text & _
        "; năm sinh: " & txtNS.EditValue & _
        "; giới tính: " & cobGT.Text & _
        "; địa chỉ: " & txtDiaChi.Text & _
        "; điện thoại: " & txtDienThoai.Text & _
        "; Lương: " & txtLuong.Text
        ' If the code already exists nothing is inserted: a fresh code is placed in txtMaNV and
        ' the user must press save again.
        If moi Then
            str = "select manv from tbl_nhanvien where manv=N'" & ChuoiSql(txtMaNV.Text) & "'"
            dr = cl.ExeCuteReader(str)
            If dr.Read Then
                MsgBox("Nhân viên trùng mã số")
                txtMaNV.Text = cl.NextId2("tbl_nhanvien", "manv")
                dr.Close()
                Exit Sub
            End If
            dr.Close()
            ' Values are given by position with no column list, so they must follow the table's
            ' column order. Val turns non-numeric text into 0; commas in the salary become dots
            ' first because Val reads only a dot as a decimal point, e.g. "1,5" becomes 1.5.
            str = "insert into tbl_nhanvien values(N'" & ChuoiSql(txtMaNV.Text) & "',N'" & ChuoiSql(txtHoTen.Text) & "'," & _
            Val(txtNS.EditValue) & _
            ",N'" & ChuoiSql(cobGT.Text) & "',N'" & _
            ChuoiSql(txtDiaChi.Text) & "',N'" & _
            ChuoiSql(txtDienThoai.Text) & "'," & _
            Val(Replace(txtLuong.EditValue, ",", ".")) & _
            ")"
            cl.ExeCuteNonquery(str)
            ' Descending order points indext at handle 0; otherwise it is the old row count, one
            ' past the previous last row. E.g. 5 rows before the insert gives indext 5, which
            ' LoadNhanVien then focuses and shows.
            If ts_kieusort = "Giảm dần" Then
                indext = 0
            Else
                indext = GridView1.RowCount
            End If
            LoadNhanVien()
            MsgBox("Lưu thành công")
            MoText(False)
            MoButton(True, False, False, True, True)
            moi = False
            cmdMoi.Focus()
        End If

        If sua Then
            ' The row is found by manv, which cannot change here because cmdSua_Click disabled
            ' txtMaNV.
            str = "update tbl_nhanvien set " & _
            "hoten=N'" & ChuoiSql(txtHoTen.Text) & "'" & _
            ",ns=" & Val(txtNS.EditValue) & _
            ",gt=N'" & ChuoiSql(cobGT.Text) & "'" & _
            ",diachi=N'" & ChuoiSql(txtDiaChi.Text) & "'" & _
            ",dienthoai=N'" & ChuoiSql(txtDienThoai.Text) & "'" & _
            ",luong=" & Val(Replace(txtLuong.EditValue, ",", ".")) & _
            " where manv=N'" & ChuoiSql(txtMaNV.Text) & "'"


            cl.ExeCuteNonquery(str)

            ' Log values are positional: timestamp as MM/dd/yyyy HH:mm:ss, taikhoan, the action
            ' text, then old and new snapshots.
            str = "insert into tbl_nhatky values('" & Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & ChuoiSql(taikhoan) & "',N'Cập nhật nhân viên',N'" & ChuoiSql(strcapnhatcu) & "',N'" & ChuoiSql(strcapnhatmoi) & "')"
            cl.ExeCuteNonquery(str)
            ' The edited row is patched in place instead of reloaded, so the grid keeps its
            ' position. A sort since the fields were filled moves rows to other handles, so the
            ' edited row is first found by its code.
            For i As Integer = 0 To GridView1.RowCount - 1
                ' The last matching handle wins; if no row matches, indext keeps its previous
                ' value.
                If GridView1.GetRowCellValue(i, "Mã NV") = txtMaNV.Text Then indext = i
            Next
            ' These writes change only the in-memory rows behind dt_view; the database already
            ' holds the values from the update above.
            GridView1.SetRowCellValue(indext, GridView1.Columns(0), txtMaNV.Text)
            GridView1.SetRowCellValue(indext, GridView1.Columns(1), txtHoTen.Text)
            GridView1.SetRowCellValue(indext, GridView1.Columns(2), txtNS.Text)
            GridView1.SetRowCellValue(indext, GridView1.Columns(3), cobGT.Text)
            GridView1.SetRowCellValue(indext, GridView1.Columns(4), txtDiaChi.Text)
            GridView1.SetRowCellValue(indext, GridView1.Columns(5), txtDienThoai.Text)
            GridView1.SetRowCellValue(indext, GridView1.Columns(6), txtLuong.Text)
            GridView1.UpdateCurrentRow()
            GridView1.BestFitColumns()

            MsgBox("Sửa thành công")
            MoText(False)
            MoButton(True, False, False, True, True)
            sua = False
            cmdMoi.Focus()

        End If
        ' The saved values become the next old snapshot. This also runs when neither flag is set,
        ' e.g. Enter in txtLuong while browsing, which saves nothing but refreshes the snapshot.
        strcapnhatcu = "Mã NV: " & txtMaNV.Text & _
        "; họ tên: " & txtHoTen.Text & _
        "; năm sinh: " & txtNS.EditValue & _
        "; giới tính: " & cobGT.Text & _
        "; địa chỉ: " & txtDiaChi.Text & _
        "; điện thoại: " & txtDienThoai.Text & _
        "; Lương: " & txtLuong.Text
    End Sub
    Private Sub cmdBoQua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoQua.Click
        MoText(False)
        ' Cancelling a new entry refills the boxes from row indext; a negative indext falls back
        ' to the first row, and an empty grid clears the boxes.
        If moi = True Then
            If GridView1.RowCount > 0 Then
                If indext >= 0 Then
                    txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
                    txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
                    txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
                    cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
                    txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                    txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
                    txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                    MoButton(True, False, False, True, True)
                Else
                    GridView1.Focus()
                    GridView1.FocusedRowHandle = 0
                    indext = 0
                    txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
                    txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
                    txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
                    cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
                    txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                    txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                    txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
                    MoButton(True, False, False, True, True)
                End If
            Else
                XoaText()
                MoButton(True, False, False, False, False)
            End If
            moi = False
        Else
            ' Cancelling an edit reloads the boxes from row indext, discarding typed changes.
            txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
            txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
            txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
            cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
            MoButton(True, False, False, True, True)
            sua = False
        End If

    End Sub
    Private Sub cmdXoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXoa.Click
        Dim cl As New ClsDuLieu
        Dim str As String
        ' With no code shown, the first row (if any) is loaded instead and nothing is deleted.
        If txtMaNV.Text = "" Then
            MsgBox("Chưa chọn nhân viên")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
                txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
                txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
                txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
                cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
                txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
                MoButton(True, False, False, True, True)
            End If
            Exit Sub
        End If
        If MsgBoxResult.Yes = MsgBox("Bạn có chắc xóa nhân viên này không?", MsgBoxStyle.YesNo) Then
            ' The log row is written before the delete, with the deleted values as old text and an
            ' empty new text.
            strcapnhatcu = "Mã NV: " & txtMaNV.Text & _
            "; họ tên: " & txtHoTen.Text & _
            "; năm sinh: " & txtNS.EditValue & _
            "; giới tính: " & cobGT.Text & _
            "; địa chỉ: " & txtDiaChi.Text & _
            "; điện thoại: " & txtDienThoai.Text & _
            "; Lương: " & txtLuong.Text
            strcapnhatmoi = ""
            str = "insert into tbl_nhatky values('" & Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & ChuoiSql(taikhoan) & "',N'Xoá nhân viên',N'" & ChuoiSql(strcapnhatcu) & "',N'" & ChuoiSql(strcapnhatmoi) & "')"
            cl.ExeCuteNonquery(str)

            str = "delete from tbl_nhanvien where manv=N'" & ChuoiSql(txtMaNV.Text) & "'"
            cl.ExeCuteNonquery(str)
            ' As in cmdLuu_Click, the last handle whose code matches is used, and indext is
            ' unchanged when none matches.
            For i As Integer = 0 To GridView1.RowCount - 1
                If GridView1.GetRowCellValue(i, "Mã NV") = txtMaNV.Text Then indext = i
            Next
            ' DeleteRow removes the row from dt_view's rows; the database row is already gone.
            GridView1.DeleteRow(indext)
            GridView1.UpdateCurrentRow()

            If GridView1.RowCount > 0 Then


                ' The same handle now shows the following row; if the deleted row was last, indext
                ' steps back one. E.g. deleting handle 3 of 4 leaves 3 rows, and indext becomes 2.
                If indext >= GridView1.RowCount Then indext = indext - 1
                txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
                txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
                txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
                cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
                txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
                MoButton(True, False, False, True, True)

                ' The row now shown becomes the old snapshot.
                strcapnhatcu = "Mã NV: " & txtMaNV.Text & _
                "; họ tên: " & txtHoTen.Text & _
                "; năm sinh: " & txtNS.EditValue & _
                "; giới tính: " & cobGT.Text & _
                "; địa chỉ: " & txtDiaChi.Text & _
                "; điện thoại: " & txtDienThoai.Text & _
                "; Lương: " & txtLuong.Text
            Else
                XoaText()
                MoButton(True, False, False, False, False)
            End If
            cmdMoi.Focus()
        End If
    End Sub
    Private Sub cmdSua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua.Click
        If txtMaNV.Text = "" Then
            MsgBox("Chưa chọn nhân viên")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
                txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
                txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
                txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
                cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
                txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
                MoButton(True, False, False, True, True)
            End If
            Exit Sub
        End If
        ' The old snapshot is taken before the boxes open, so the log row records the values as
        ' they were before editing.
        strcapnhatcu = "Mã NV: " & txtMaNV.Text & _
        "; họ tên: " & txtHoTen.Text & _
        "; năm sinh: " & txtNS.EditValue & _
        "; giới tính: " & cobGT.Text & _
        "; địa chỉ: " & txtDiaChi.Text & _
        "; điện thoại: " & txtDienThoai.Text & _
        "; Lương: " & txtLuong.Text
        MoText(True)
        ' Locked so the manv used in the update's where clause cannot be changed.
        txtMaNV.Enabled = False
        MoButton(False, True, True, False, False)
        txtHoTen.Focus()
        moi = False
        sua = True
    End Sub
    Private Sub GridView1_CustomDrawRowIndicator(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim s As Integer = e.RowHandle
        ' Shows 1-based row numbers, e.g. handle 0 as "1"; negative handles such as the
        ' auto-filter row keep their default text.
        If s >= 0 Then
            s = s + 1
            e.Info.DisplayText = s.ToString
        End If
    End Sub
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        ' Only while no edit is open (cmdMoi enabled), so moving through the grid cannot overwrite
        ' typed values; negative handles such as the auto-filter row are ignored.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled Then
            indext = GridView1.FocusedRowHandle
            txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
            txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
            txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
            cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
            MoButton(True, False, False, True, True)
        End If
    End Sub
    Private Sub GridView1_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        ' Same rule as GridView1_KeyUp, for mouse clicks on a row.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled Then
            indext = GridView1.FocusedRowHandle
            txtMaNV.Text = GridView1.GetRowCellValue(indext, "Mã NV")
            txtHoTen.Text = GridView1.GetRowCellValue(indext, "Họ tên")
            txtNS.Text = GridView1.GetRowCellValue(indext, "Năm sinh")
            cobGT.Text = GridView1.GetRowCellValue(indext, "Giới tính")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            txtLuong.Text = GridView1.GetRowCellValue(indext, "Lương")
            MoButton(True, False, False, True, True)
        End If
    End Sub

    Private Sub txtMaNV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaNV.KeyDown
        ' Enter moves forward through the boxes in form order, and Left at caret position 0 moves
        ' back, so Left still moves the caret inside the text.
        If e.KeyCode = Keys.Enter Then
            txtHoTen.Focus()
        End If
    End Sub
    Private Sub txtHoTen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHoTen.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNS.Focus()
        ElseIf e.KeyCode = Keys.Left And txtHoTen.SelectionStart <= 0 Then
            txtMaNV.Select()
        End If

    End Sub
    Private Sub txtNS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNS.KeyDown
        ' Cleared on every key so only the key just pressed decides whether txtNS_KeyPress drops
        ' the next character.
        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            cobGT.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            If txtNS.SelectionStart <= 0 Then
                txtHoTen.Focus()
            End If
        ElseIf e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Delete Then
            ' Keys D0–D9 are the top-row digits and NumPad0–NumPad9 the keypad digits. Any other key
            ' except Back and Delete marks the coming character for rejection.
            If e.KeyCode < Keys.D0 Then
                ' KeyCode excludes modifiers, so Shift+1 still reads as D1 and is not flagged;
                ' Keys.A lies between D9 and NumPad0 and is flagged.
                nonNumberEntered = True
            ElseIf e.KeyCode > Keys.D9 And e.KeyCode < Keys.NumPad0 Then
                nonNumberEntered = True
            ElseIf e.KeyCode > Keys.NumPad9 Then
                nonNumberEntered = True
            End If
        End If

    End Sub
    Private Sub cobGT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cobGT.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDiaChi.Focus()
        ElseIf e.KeyCode = Keys.Left And cobGT.SelectionStart <= 0 Then
            txtNS.Select()
        End If
    End Sub
    Private Sub txtDiaChi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiaChi.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDienThoai.Focus()
        ElseIf e.KeyCode = Keys.Left And txtDiaChi.SelectionStart <= 0 Then
            cobGT.Select()
        End If
    End Sub
    Private Sub txtDienThoai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDienThoai.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLuong.Focus()
        ElseIf e.KeyCode = Keys.Left And txtDienThoai.SelectionStart <= 0 Then
            txtDiaChi.Select()
        End If
    End Sub
    Private Sub txtLuong_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLuong.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the last box runs the save directly, passing the key event as the click
            ' arguments.
            cmdLuu_Click(sender, e)
        ElseIf e.KeyCode = Keys.Left And txtLuong.SelectionStart <= 0 Then
            txtDienThoai.Select()
        End If
    End Sub
    Private Sub cmdDongLai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDongLai.Click
        ' Closing raises FormClosing, which clears bienchon.
        Me.Close()
    End Sub
    Private Sub txtNS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNS.KeyPress
        If nonNumberEntered Then
            ' Handled stops the character reaching the box; the flag is cleared so the next key
            ' starts unflagged.
            e.Handled = True
            nonNumberEntered = False
        End If
    End Sub
End Class
