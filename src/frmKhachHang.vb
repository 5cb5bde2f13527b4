' Maintains the customer table through a DevExpress grid and a set of edit fields. LoadKhachHang
' reads every customer into a DataView shown by the grid, focuses one row and copies it into the
' fields. The New, Edit, Save, Cancel and Delete buttons write to the database with SQL text built
' from those fields. The form runs in one of three modes: idle, new or edit, held in moi and sua,
' and MoText and MoButton are called in pairs to switch which fields and buttons are live. indext
' remembers the grid row the fields came from, and strcapnhatcu keeps a text snapshot of that row
' so edits and deletes can write a before/after entry to tbl_nhatky. When the shared bienchonloai
' is non-empty the form works as a picker that hands back the chosen code and name.
Imports System.Data.SqlClient
Public Class frmKhachHang

    Dim dt_table As New DataTable
    Dim dt_view As New DataView
    Dim dt_adapter As New SqlDataAdapter
    ''' <summary>
    ''' Mode flags read by cmdLuu_Click. cmdMoi sets moi and clears sua, and cmdSua does the
    ''' reverse, so at most one is True; both False means idle.
    ''' </summary>
    Dim moi, sua As Boolean
    ''' <summary>
    ''' Handle of the grid row whose values are in the fields. LoadKhachHang, cmdBoQua and cmdXoa
    ''' use it to return to that row after the grid changes.
    ''' </summary>
    Dim indext As Integer
    ''' <summary>
    ''' Text snapshots of a customer in the form "Mã KH: ...; Tên KH: ...; ...". strcapnhatcu is
    ''' rebuilt every time the fields are filled from a row, so it holds the values from before an
    ''' edit; strcapnhatmoi holds the values at save time. Both go into the log row.
    ''' </summary>
    Dim strcapnhatcu, strcapnhatmoi As String
    'Chuỗi an toàn để đặt trong câu lệnh SQL
    Private Function ChuanSQL(ByVal s As String) As String
        ' Doubles each single quote so the value can sit inside a '...' literal in the SQL text.
        ' For example, O'Hara becomes O''Hara.
        Return Replace(s, "'", "''")
    End Function
    ''' <summary>
    ''' Besides the focus colours, this places the buttons in a row from left to right, each one
    ''' starting at the right edge of the one before.
    ''' </summary>
    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        txtMaKH.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTenKH.Properties.AppearanceFocused.BackColor = ts_colorText
        txtDiaChi.Properties.AppearanceFocused.BackColor = ts_colorText
        txtDienThoai.Properties.AppearanceFocused.BackColor = ts_colorText
        txtFax.Properties.AppearanceFocused.BackColor = ts_colorText
        txtMail.Properties.AppearanceFocused.BackColor = ts_colorText
        txtMST.Properties.AppearanceFocused.BackColor = ts_colorText
        txtSoTK.Properties.AppearanceFocused.BackColor = ts_colorText
        txtChuTK.Properties.AppearanceFocused.BackColor = ts_colorText
        txtNganHang.Properties.AppearanceFocused.BackColor = ts_colorText
        chkMacDinh.Properties.AppearanceFocused.BackColor = ts_colorText

        cmdLuu.Left = cmdMoi.Left + cmdMoi.Width
        cmdBoQua.Left = cmdLuu.Left + cmdLuu.Width
        cmdXoa.Left = cmdBoQua.Left + cmdBoQua.Width
        cmdSua.Left = cmdXoa.Left + cmdXoa.Width
        ' The Chọn button is only shown in pick mode. Otherwise Đóng lại moves left to fill its
        ' place.
        If bienchonloai <> "" Then
            cmdChon.Visible = True
            cmdChon.Left = cmdSua.Left + cmdSua.Width
            cmdDongLai.Left = cmdChon.Left + cmdChon.Width
        Else
            cmdChon.Visible = False
            cmdDongLai.Left = cmdSua.Left + cmdSua.Width
        End If
    End Sub
    'Chức năng mở ô text
    Private Sub MoText(ByVal gt As Boolean)
        ' txtMaKH is not in this list. The code field is never made editable here, and cmdSua
        ' disables it on its own.
        txtTenKH.Enabled = gt
        txtDiaChi.Enabled = gt
        txtDienThoai.Enabled = gt
        txtFax.Enabled = gt
        txtMail.Enabled = gt
        txtMST.Enabled = gt
        txtSoTK.Enabled = gt
        txtChuTK.Enabled = gt
        txtNganHang.Enabled = gt
        chkMacDinh.Enabled = gt
        ' The auto-filter row is hidden while fields are editable. Typing in it would change the
        ' rows and their handles under a record being edited.
        If gt Then
            GridView1.OptionsView.ShowAutoFilterRow = False
        Else
            GridView1.OptionsView.ShowAutoFilterRow = True
        End If
    End Sub
    'Xóa text
    Private Sub XoaText()
        txtMaKH.Text = ""
        txtTenKH.Text = ""
        txtDiaChi.Text = ""
        txtDienThoai.Text = ""
        txtFax.Text = ""
        txtMail.Text = ""
        txtMST.Text = ""
        txtSoTK.Text = ""
        txtChuTK.Text = ""
        txtNganHang.Text = ""
        chkMacDinh.Checked = False
    End Sub
    'Mở button
    Private Sub MoButton(ByVal m As Boolean, ByVal l As Boolean, ByVal bq As Boolean, ByVal x As Boolean, ByVal s As Boolean, ByVal c As Boolean)
        cmdMoi.Enabled = m
        cmdLuu.Enabled = l
        cmdBoQua.Enabled = bq
        cmdXoa.Enabled = x
        cmdSua.Enabled = s
        cmdChon.Enabled = c
    End Sub
    'Kiểm tra text rỗng
    Private Function TextRong() As Boolean
        If txtMaKH.Text = "" Then
            MsgBox("Chưa có mã khách hàng")
            Return True
        ElseIf txtTenKH.Text = "" Then
            MsgBox("Chưa có họ tên khách hàng")
            txtTenKH.Focus()
            Return True
        ElseIf txtDiaChi.Text = "" Then
            MsgBox("Chưa có địa chỉ khách hàng")
            txtDiaChi.Focus()
            Return True
        End If
        Return False
    End Function
    'Load khách hàng vào gridview
    Private Sub LoadKhachHang()
        ' The splash form is shown and DoEvents is called so it can paint before the blocking
        ' Fill. It is closed again at the end.
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        Dim kieusort, sql As String
        ' The global sort setting is mapped to ASC or DESC. Any other value leaves the suffix
        ' empty, so the ORDER BY falls back to SQL Server's default ascending order.
        If ts_kieusort = "Tăng dần" Then kieusort = "ASC" Else If ts_kieusort = "Giảm dần" Then kieusort = "DESC" Else kieusort = ""
        ' The aliases fix the grid columns by position: 0 Mã số, 1 Tên, 2 Địa chỉ, 3 Điện thoại, 4
        ' Fax, 5 Mail, 6 Mã số thuế, 7 Số TK, 8 Chủ TK, 9 Ngân hàng, 10 Mặc định. The numeric
        ' column indexes below and the alias names used with GetRowCellValue both depend on this
        ' list.
        sql = "select makh as [Mã số], tenkh as [Tên khách hàng], diachi as [Địa chỉ], dienthoai as [Điện thoại], fax as [Fax], email as [Mail], mst as [Mã số thuế], stk as [Số tài khoản],chutk as [Chủ tài khoản], nganhang as [Ngân hàng], macdinh as [Mặc định] from tbl_khachhang order by stt " + kieusort
        ' A new adapter and a new table are made on every call, so the grid always shows a fresh
        ' copy of the whole table.
        dt_adapter = New SqlDataAdapter(sql, connectstring)
        dt_table = New DataTable("tbl_khachhang")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view
        ' Columns 4, 5, 8 and 9 (Fax, Mail, Chủ TK, Ngân hàng) are hidden in the grid. They are
        ' still read into the fields.
        GridView1.Columns.Item(4).Visible = False
        GridView1.Columns.Item(5).Visible = False
        GridView1.Columns.Item(8).Visible = False
        GridView1.Columns.Item(9).Visible = False
        ' 0 To 10 covers all eleven columns. The auto-filter row matches text anywhere in a cell
        ' rather than only at its start.
        For i As Integer = 0 To 10
            GridView1.Columns.Item(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        If GridView1.RowCount > 0 Then
            ' indext is kept if it still names a row, otherwise it is reset to the first row. For
            ' example, with 4 rows an indext of 4 or -1 becomes 0.
            If indext >= 0 And indext <= GridView1.RowCount - 1 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = indext
            Else
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
            End If
            ' The fields are filled from the row at indext, and strcapnhatcu is set from them.
            ' This snapshot becomes the "before" text for the next edit or delete.
            txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
            txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
            txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
            txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
            txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
            txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
            txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
            chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
            strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
            MoButton(True, False, False, True, True, True)
        Else
            XoaText()
            MoButton(True, False, False, False, False, False)
        End If
        ' BestFitColumns runs after the data is bound, so the column widths match the loaded text.
        GridView1.BestFitColumns()
        frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub frmKhachHang_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears pick mode so the next opening of the form is a normal one unless the caller sets
        ' bienchonloai again.
        bienchonloai = ""
    End Sub
    'Sự kiện thoát
    Private Sub frmKhachHang_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' While editing, Escape moves focus to the save button instead of closing, so unsaved
            ' input is not lost by one key press.
            If cmdLuu.Enabled Then cmdLuu.Focus() Else Close()
        End If
    End Sub
    'Load khách hàng
    Private Sub frmKhachHang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Startup order: lay out the buttons, enter idle mode with fields locked, then load.
        ' LoadKhachHang may re-enable the row buttons when there are rows.
        SetFont()
        moi = False
        sua = False
        MoText(False)
        MoButton(True, False, False, False, False, False)
        LoadKhachHang()
        ' In pick mode with rows present, the name cell of the auto-filter row is opened for
        ' typing, so the user can search by name at once.
        If bienchonloai <> "" Then
            If GridView1.RowCount > 0 Then
                GridView1.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                GridView1.FocusedColumn = GridView1.Columns("Tên khách hàng")
                GridView1.ShowEditor()
            Else
                cmdMoi.Select()
            End If
        Else
            cmdMoi.Select()
        End If
        ' cochon starts False on each opening. Only cmdChon_Click sets it True, so the caller can
        ' tell a pick from a plain close.
        cochon = False
    End Sub
    'Mới
    Private Sub cmdMoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoi.Click
        ' Clear the fields before asking for a new code, because XoaText would otherwise wipe the
        ' code again.
        MoText(True)
        XoaText()
        MoButton(False, True, True, False, False, False)
        Dim d As New ClsDuLieu
        ' The proposed code comes from NextId2. cmdLuu checks it again before inserting, since
        ' another save may take it first.
        txtMaKH.Text = d.NextId2("tbl_khachhang", "makh")
        txtTenKH.Focus()
        moi = True
        sua = False
    End Sub
    'Lưu
    Private Sub cmdLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuu.Click
        ' Both branches below need the required fields, so the check runs once before either.
        If TextRong() = True Then Exit Sub
        Dim d As New ClsDuLieu
        Dim macdinh As Integer
        Dim sql As String
        If chkMacDinh.Checked Then macdinh = 1 Else macdinh = 0
        ' The "after" snapshot is taken from the fields before any write. The edit branch logs it
        ' together with strcapnhatcu.
        strcapnhatmoi = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
        If moi Then
            ' New-record path. A matching code is rejected, a fresh code is filled in, and the
            ' user has to press Save again.
            sql = "select makh from tbl_khachhang where makh=N'" & ChuanSQL(txtMaKH.Text) & "'"
            Dim rs As SqlDataReader = d.ExeCuteReader(sql)
            If rs.Read = True Then
                MsgBox("Khách hàng trùng mã số")
                txtMaKH.Text = d.NextId2("tbl_khachhang", "makh")
                rs.Close()
                Exit Sub
            End If
            rs.Close()
            ' Only one customer may be the default. In new mode any existing default row blocks
            ' the save.
            If macdinh = 1 Then
                sql = "select makh from tbl_khachhang where macdinh=1"
                Dim r1 As SqlDataReader = d.ExeCuteReader(sql)
                If r1.Read = True Then
                    r1.Close()
                    MsgBox("Trong danh mục khách hàng có mặc định rồi, không thể mặc định cùng lúc 2 khách hàng")
                    chkMacDinh.Focus()
                    Exit Sub
                End If
                r1.Close()
            End If
            ' The values are listed by position without column names, so their order must match
            ' the column order of tbl_khachhang. macdinh is written as a bare 0 or 1.
            sql = "insert into tbl_khachhang values(N'" & ChuanSQL(txtMaKH.Text) & "',N'" & ChuanSQL(txtTenKH.Text) & "',N'" & ChuanSQL(txtDiaChi.Text) & "',N'" & ChuanSQL(txtDienThoai.Text) & "','" & ChuanSQL(txtFax.Text) & "',N'" & ChuanSQL(txtMail.Text) & "',N'" & ChuanSQL(txtMST.Text) & "','" & ChuanSQL(txtSoTK.Text) & "',N'" & ChuanSQL(txtChuTK.Text) & "',N'" & ChuanSQL(txtNganHang.Text) & "'," & macdinh & ")"
            d.ExeCuteNonquery(sql)
            ' Where the new row is expected to show. Descending order puts it at handle 0;
            ' otherwise indext is the old row count. For example, with 5 rows indext becomes 5,
            ' which is the last handle once 6 rows are loaded. LoadKhachHang falls back to 0 if
            ' that handle does not exist.
            If ts_kieusort = "Giảm dần" Then indext = 0 Else indext = GridView1.RowCount
            LoadKhachHang()
            MsgBox("Lưu thành công")
            MoText(False)
            MoButton(True, False, False, True, True, True)
            moi = False
            cmdMoi.Focus()
        End If
        ' Edit path. Only the code is kept fixed. The default check leaves out the customer's own
        ' row, so saving an existing default again is allowed.
        If sua Then
            If macdinh = 1 Then
                sql = "select makh from tbl_khachhang where makh<>N'" & ChuanSQL(txtMaKH.Text) & "' and macdinh=1"
                Dim r1 As SqlDataReader = d.ExeCuteReader(sql)
                If r1.Read = True Then
                    r1.Close()
                    MsgBox("Trong danh mục khách hàng có mặc định rồi, không thể mặc định cùng lúc 2 khách hàng")
                    chkMacDinh.Focus()
                    Exit Sub
                End If
                r1.Close()
            End If
            sql = "update tbl_khachhang set tenkh=N'" & ChuanSQL(txtTenKH.Text) & "',diachi=N'" & ChuanSQL(txtDiaChi.Text) & "',dienthoai=N'" & ChuanSQL(txtDienThoai.Text) & "',fax='" & ChuanSQL(txtFax.Text) & "',email=N'" & ChuanSQL(txtMail.Text) & "',mst=N'" & ChuanSQL(txtMST.Text) & "',stk='" & ChuanSQL(txtSoTK.Text) & "',chutk=N'" & ChuanSQL(txtChuTK.Text) & "',nganhang=N'" & ChuanSQL(txtNganHang.Text) & "', macdinh=" & macdinh & " where makh=N'" & ChuanSQL(txtMaKH.Text) & "'"
            d.ExeCuteNonquery(sql)
            ' The log row holds the time as text in MM/dd/yyyy HH:mm:ss, the account, an action
            ' label, and the before and after snapshots. The insert path writes no log row.
            sql = "insert into tbl_nhatky values('" & Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & ChuanSQL(taikhoan) & "',N'Cập nhật thông tin khách hàng',N'" & ChuanSQL(strcapnhatcu) & "',N'" & ChuanSQL(strcapnhatmoi) & "')"
            d.ExeCuteNonquery(sql)
            ' The reload keeps indext, so the same handle is focused again after the update.
            LoadKhachHang()
            MsgBox("Sửa thành công")
            MoText(False)
            MoButton(True, False, False, True, True, True)
            sua = False
            cmdMoi.Focus()
        End If
        ' Runs after either branch. It sets the "before" snapshot to what was just saved, so a
        ' second edit logs the right starting values.
        strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
    End Sub
    'Bỏ qua
    Private Sub cmdBoQua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoQua.Click
        MoText(False)
        ' Cancelling a new record goes back to the row at indext, or to row 0 if indext is
        ' negative. With no rows the fields are cleared, and Chọn is the only row button left
        ' enabled.
        If moi Then
            If GridView1.RowCount > 0 Then
                If Not indext < 0 Then
                    txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
                    txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
                    txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                    txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                    txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
                    txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
                    txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
                    txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
                    txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
                    txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
                    chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
                    strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
                    MoButton(True, False, False, True, True, True)
                Else
                    GridView1.Focus()
                    GridView1.FocusedRowHandle = 0
                    indext = 0
                    txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
                    txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
                    txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                    txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                    txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
                    txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
                    txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
                    txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
                    txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
                    txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
                    chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
                    strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
                    MoButton(True, False, False, True, True, True)
                End If
            Else
                XoaText()
                MoButton(True, False, False, False, False, True)
            End If
            moi = False
        Else
            ' Cancelling an edit reloads the fields from indext. This drops any typed changes,
            ' because nothing was written yet.
            txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
            txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
            txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
            txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
            txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
            txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
            txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
            chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
            strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
            MoButton(True, False, False, True, True, True)
            sua = False
        End If
    End Sub
    'Xóa khách hàng
    Private Sub cmdXoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXoa.Click
        ' With no code in the fields, delete only shows a message and selects the first row, ready
        ' for a second press.
        If txtMaKH.Text = "" Then
            MsgBox("Chưa chọn khách hàng")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
                txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
                txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
                txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
                txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
                txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
                txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
                txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
                txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
                chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
                strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
                MoButton(True, False, False, True, True, True)
            End If
            Exit Sub
        Else
            Dim d As New ClsDuLieu, sql As String
            ' A customer that appears in tbl_phieuxuat is not deleted. Any matching row stops the
            ' delete before the confirmation.
            sql = "select makh from tbl_khachhang as kh where makh in (select makh from tbl_phieuxuat where makh=N'" & ChuanSQL(txtMaKH.Text) & "')"
            Dim r1 As SqlDataReader = d.ExeCuteReader(sql)
            If r1.Read = True Then
                MsgBox("Khách hàng cấp đã sử dụng trong hóa đơn xuất không thể xóa")
                r1.Close()
                Exit Sub
            End If
            r1.Close()
            If MsgBoxResult.Yes = MsgBox("Bạn có chắc xóa khách hàng này không?", vbYesNo) Then
                ' For a delete the "after" text is empty and the "before" text is rebuilt from the
                ' fields. The log row is written before the customer row is removed.
                strcapnhatmoi = ""
                strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
                sql = "insert into tbl_nhatky values('" & Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & ChuanSQL(taikhoan) & "',N'Xóa khách hàng',N'" & ChuanSQL(strcapnhatcu) & "',N'" & ChuanSQL(strcapnhatmoi) & "')"
                d.ExeCuteNonquery(sql)
                sql = "delete from tbl_khachhang where makh=N'" & ChuanSQL(txtMaKH.Text) & "'"
                d.ExeCuteNonquery(sql)
                ' The row is removed from the view without reloading. indext then points at the
                ' following row, or at the previous one when the last row was deleted. For
                ' example, with 3 rows, deleting handle 2 leaves 2 rows and indext becomes 1. A sort
                ' since the fields were filled moves rows to other handles, so the row is first
                ' found by its code.
                For i As Integer = 0 To GridView1.RowCount - 1
                    If GridView1.GetRowCellValue(i, "Mã số") = txtMaKH.Text Then indext = i
                Next
                ' DeleteRow only removes the row from the in-memory DataView. The database row was
                ' already removed by the SQL above, and the adapter is never asked to update.
                GridView1.DeleteRow(indext)
                GridView1.UpdateCurrentRow()
                If GridView1.RowCount > 0 Then
                    ' If the deleted row was the last one, step back by one so indext stays in
                    ' range.
                    If Not (indext < GridView1.RowCount) Then indext = indext - 1
                    txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
                    txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
                    txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                    txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                    txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
                    txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
                    txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
                    txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
                    txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
                    txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
                    chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
                    strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
                    MoButton(True, False, False, True, True, True)
                Else
                    XoaText()
                    MoButton(True, False, False, False, False, False)
                End If
                cmdMoi.Focus()
            End If
        End If
    End Sub
    'Sửa
    Private Sub cmdSua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua.Click
        If txtMaKH.Text = "" Then
            MsgBox("Chưa chọn khách hàng")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                indext = 0
                txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
                txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
                txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
                txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
                txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
                txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
                txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
                txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
                txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
                txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
                chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
                strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
                MoButton(True, False, False, True, True, True)
            End If
        Else
            MoText(True)
            txtMaKH.Enabled = False
            MoButton(False, True, True, False, False, False)
            txtTenKH.Focus()
            moi = False
            sua = True
        End If
    End Sub
    'Hàm thay đổi lọc
    Private Sub GridView1_ColumnFilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.ColumnFilterChanged
        ' Filtering gives rows new handles, so indext and the fields no longer match. The fields
        ' are cleared and only New stays enabled until a row is focused again.
        MoButton(True, False, False, False, False, False)
        XoaText()
    End Sub
    'Hàm vẻ số thứ tự
    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        ' Numbers start at 1; negative handles such as the auto-filter row keep their default
        ' text.
        Dim rowHandle As Integer = e.RowHandle
        If rowHandle >= 0 Then
            rowHandle += 1
            e.Info.DisplayText = rowHandle.ToString
        End If
    End Sub
    'Hàm hiển thị khi thay đổi dòng chọn
    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Only while idle, which is when cmdMoi is enabled, does moving in the grid refill the
        ' fields; this keeps text being typed from being overwritten. Negative handles, such as
        ' the auto-filter row, are skipped.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled Then
            indext = GridView1.FocusedRowHandle
            txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
            txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
            txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
            txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
            txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
            txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
            txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
            chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
            strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
            MoButton(True, False, False, True, True, True)
        End If
    End Sub
    'Hàm hiển thị khi kích vào dòng
    Private Sub GridView1_RowClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        ' Same refill as on focus change. FocusedRowChanged does not fire when the clicked row is
        ' already focused, so a click on that row is caught here.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled Then
            indext = GridView1.FocusedRowHandle
            txtMaKH.Text = GridView1.GetRowCellValue(indext, "Mã số")
            txtTenKH.Text = GridView1.GetRowCellValue(indext, "Tên khách hàng")
            txtDiaChi.Text = GridView1.GetRowCellValue(indext, "Địa chỉ")
            txtDienThoai.Text = GridView1.GetRowCellValue(indext, "Điện thoại")
            txtFax.Text = GridView1.GetRowCellValue(indext, "Fax")
            txtMail.Text = GridView1.GetRowCellValue(indext, "Mail")
            txtMST.Text = GridView1.GetRowCellValue(indext, "Mã số thuế")
            txtSoTK.Text = GridView1.GetRowCellValue(indext, "Số tài khoản")
            txtChuTK.Text = GridView1.GetRowCellValue(indext, "Chủ tài khoản")
            txtNganHang.Text = GridView1.GetRowCellValue(indext, "Ngân hàng")
            chkMacDinh.Checked = GridView1.GetRowCellValue(indext, "Mặc định")
            strcapnhatcu = "Mã KH: " + txtMaKH.Text + "; Tên KH: " + txtTenKH.Text + "; Địa chỉ: " + txtDiaChi.Text + "; Điện thoại: " + txtDienThoai.Text + "; Fax: " + txtFax.Text + "; Mail: " + txtMail.Text + "; Mã số thuế: " + txtMST.Text + "; Số TK: " + txtSoTK.Text + "; Chủ TK: " + txtChuTK.Text + "; Ngân hàng: " + txtNganHang.Text + "; Mặc định: " & chkMacDinh.CheckState
            MoButton(True, False, False, True, True, True)
        End If
    End Sub
    ''' <summary>
    ''' The KeyDown handlers below form a chain. Enter moves to the next field, and Left with the
    ''' caret at position 0 moves back to the previous field.
    ''' </summary>
    Private Sub txtMaKH_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMaKH.KeyDown
        If e.KeyCode = Keys.Enter Then txtTenKH.Focus()
    End Sub
    Private Sub txtTenKH_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTenKH.KeyDown
        If e.KeyCode = Keys.Enter Then txtDiaChi.Focus()
    End Sub
    Private Sub txtDiaChi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDiaChi.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDienThoai.Focus()
        ElseIf e.KeyCode = Keys.Left And txtDiaChi.SelectionStart <= 0 Then
            txtTenKH.Select()
        End If
    End Sub
    Private Sub txtDienThoai_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDienThoai.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFax.Focus()
        ElseIf e.KeyCode = Keys.Left And txtDienThoai.SelectionStart <= 0 Then
            txtDiaChi.Select()
        End If
    End Sub
    Private Sub txtFax_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFax.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMail.Focus()
        ElseIf e.KeyCode = Keys.Left And txtFax.SelectionStart <= 0 Then
            txtDienThoai.Select()
        End If
    End Sub
    Private Sub txtMail_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMST.Focus()
        ElseIf e.KeyCode = Keys.Left And txtMail.SelectionStart <= 0 Then
            txtFax.Select()
        End If
    End Sub
    Private Sub txtMST_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMST.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSoTK.Focus()
        ElseIf e.KeyCode = Keys.Left And txtMST.SelectionStart <= 0 Then
            txtMail.Select()
        End If
    End Sub
    Private Sub txtSoTK_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSoTK.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtChuTK.Focus()
        ElseIf e.KeyCode = Keys.Left And txtSoTK.SelectionStart <= 0 Then
            txtMST.Select()
        End If
    End Sub
    Private Sub txtChuTK_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtChuTK.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNganHang.Focus()
        ElseIf e.KeyCode = Keys.Left And txtChuTK.SelectionStart <= 0 Then
            txtSoTK.Select()
        End If
    End Sub
    Private Sub txtNganHang_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtNganHang.KeyDown
        If e.KeyCode = Keys.Enter Then
            chkMacDinh.Focus()
        ElseIf e.KeyCode = Keys.Left And txtNganHang.SelectionStart <= 0 Then
            txtChuTK.Select()
        End If
    End Sub
    Private Sub chkMacDinh_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles chkMacDinh.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the checkbox saves directly, the same as clicking Lưu.
            cmdLuu_Click(sender, e)
        ElseIf e.KeyCode = Keys.Left Then
            ' A checkbox has no caret, so Left always goes back.
            txtNganHang.Select()
        End If
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
    Private Sub gv1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gv1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the grid picks the focused customer, but only in pick mode.
            If bienchonloai <> "" Then cmdChon_Click(sender, e)
        End If
    End Sub
    Private Sub gv1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gv1.MouseDoubleClick
        ' A left double-click in the grid picks the customer, again only in pick mode.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If bienchonloai <> "" Then cmdChon_Click(sender, e)
        End If
    End Sub
    Private Sub cmdChon_Click(sender As Object, e As EventArgs) Handles cmdChon.Click
        ' Picking needs a code in the fields. After a filter change the fields are empty until a
        ' row is focused.
        If txtMaKH.Text = "" Then
            MsgBox("Không có dữ liệu chọn")
            Exit Sub
        End If
        ' The three accepted pick modes all act the same: they set maloaichon and tenloaichon, set
        ' cochon, clear bienchonloai and close. Any other value of bienchonloai does nothing.
        Select Case bienchonloai
            Case "phieuxuat"
                maloaichon = txtMaKH.Text
                tenloaichon = txtTenKH.Text
                cochon = True
                bienchonloai = ""
                Me.Close()
            Case "thongkephieuxuat"
                maloaichon = txtMaKH.Text
                tenloaichon = txtTenKH.Text
                cochon = True
                bienchonloai = ""
                Me.Close()
            Case "thongkekhuyenmai"
                maloaichon = txtMaKH.Text
                tenloaichon = txtTenKH.Text
                cochon = True
                bienchonloai = ""
                Me.Close()
        End Select
    End Sub
End Class
