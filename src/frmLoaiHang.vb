''' <summary>
''' Product category catalogue (tbl_loaihang). When bienchonloai is "mathang" (frmMatHang opens it
''' with ShowDialog) the form is also a picker and hands the chosen code and name back through
''' maloaichon, tenloaichon and cochon.
''' </summary>
Public Class frmLoaiHang
    Dim dl As New ClsDuLieu
    Dim dt_table As New DataTable
    Dim dt_view As New DataView
    Dim dt_adapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' moi is true while a new record is being entered and sua while an existing one is being
    ''' edited. When neither is set the form is idle.
    ''' </summary>
    Dim moi, sua As Boolean
    ''' <summary>
    ''' Grid row handle whose values are shown in the text boxes.
    ''' </summary>
    Dim indext As Integer
    ''' <summary>
    ''' Snapshots of the record written to tbl_nhatky: before an edit or delete, and after.
    ''' </summary>
    Dim strcapnhatcu, strcapnhatmoi As String

    Private Function ChuoiCapNhat() As String
        Return "Mã loại: " & txtMaLoai.Text & "; Tên loại: " & txtTenLoai.Text & "; Mặc định: " & chkMacDinh.CheckState
    End Function
    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        txtMaLoai.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTenLoai.Properties.AppearanceFocused.BackColor = ts_colorText
        chkMacDinh.Properties.AppearanceFocused.BackColor = ts_colorText

        cmdLuu.Left = cmdMoi.Left + cmdMoi.Width
        cmdBoQua.Left = cmdLuu.Left + cmdLuu.Width
        cmdXoa.Left = cmdBoQua.Left + cmdBoQua.Width
        cmdSua.Left = cmdXoa.Left + cmdXoa.Width
        ' Chọn is shown only when another screen opened this form to pick a category.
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
        txtTenLoai.Enabled = gt
        chkMacDinh.Enabled = gt
        ' A filter change clears the text boxes, so the auto-filter row is hidden while editing.
        GridView1.OptionsView.ShowAutoFilterRow = Not gt
    End Sub
    'Xóa text
    Private Sub XoaText()
        txtMaLoai.Text = ""
        txtTenLoai.Text = ""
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
        If txtMaLoai.Text = "" Then
            MsgBox("Chưa có mã loại hàng hóa")
            Return True
        ElseIf txtTenLoai.Text.Trim = "" Then
            MsgBox("Chưa có tên loại hàng hóa")
            txtTenLoai.Focus()
            Return True
        End If
        Return False
    End Function
    'Hiển thị dòng của lưới lên các ô nhập
    Private Sub HienDong(ByVal i As Integer)
        indext = i
        txtMaLoai.Text = GridView1.GetRowCellValue(i, "Mã loại")
        txtTenLoai.Text = GridView1.GetRowCellValue(i, "Tên loại hàng hóa")
        chkMacDinh.Checked = GridView1.GetRowCellValue(i, "Mặc định")
        strcapnhatcu = ChuoiCapNhat()
        MoButton(True, False, False, True, True, True)
    End Sub
    ''' <summary>
    ''' Loads the categories into the grid. The row of code ma is focused when given; otherwise the
    ''' previous row while it is still in range, or the last.
    ''' </summary>
    Private Sub LoadLoaiHang(Optional ByVal ma As String = "")
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        Dim kieusort As String
        If ts_kieusort = "Tăng dần" Then kieusort = "ASC" Else If ts_kieusort = "Giảm dần" Then kieusort = "DESC" Else kieusort = ""
        Dim sql As String = "select maloai as [Mã loại], tenloai as [Tên loại hàng hóa], macdinh as [Mặc định] from tbl_loaihang order by maloai " + kieusort
        dt_adapter = New SqlClient.SqlDataAdapter(sql, connectstring)
        dt_table = New DataTable("tbl_loaihang")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view
        For i As Integer = 0 To 2
            GridView1.Columns.Item(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        If GridView1.RowCount > 0 Then
            If ma <> "" Then
                For i As Integer = 0 To GridView1.RowCount - 1
                    If GridView1.GetRowCellValue(i, "Mã loại") = ma Then indext = i
                Next
            End If
            If indext > GridView1.RowCount - 1 Then indext = GridView1.RowCount - 1
            If indext < 0 Then indext = 0
            GridView1.Focus()
            GridView1.FocusedRowHandle = indext
            HienDong(indext)
        Else
            XoaText()
            MoButton(True, False, False, False, False, False)
        End If
        GridView1.BestFitColumns()
        frmFlash.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clears picker mode so the next plain opening of this form shows the normal catalogue.
    ''' </summary>
    Private Sub frmLoaiHang_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        bienchonloai = ""
    End Sub
    'Sự kiện thoát
    Private Sub frmLoaiHang_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If cmdLuu.Enabled Then cmdLuu.Focus() Else Close()
        End If
    End Sub
    'Load loại hàng
    Private Sub frmLoaiHang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        moi = False
        sua = False
        MoText(False)
        MoButton(True, False, False, False, False, False)
        LoadLoaiHang()
        ' In picker mode the cursor goes straight into the auto-filter cell of the name column.
        If bienchonloai <> "" And GridView1.RowCount > 0 Then
            GridView1.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            GridView1.FocusedColumn = GridView1.Columns("Tên loại hàng hóa")
            GridView1.ShowEditor()
        Else
            cmdMoi.Select()
        End If
        ' cochon becomes true only in cmdChon_Click, so a caller sees false when the form is
        ' closed without choosing.
        cochon = False
    End Sub
    'Mới
    Private Sub cmdMoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoi.Click
        MoText(True)
        XoaText()
        MoButton(False, True, True, False, False, False)
        ' The code is proposed here and cannot be typed, because txtMaLoai stays disabled.
        txtMaLoai.Text = dl.NextId2("tbl_loaihang", "maloai")
        txtTenLoai.Focus()
        moi = True
        sua = False
    End Sub
    'Lưu
    Private Sub cmdLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuu.Click
        If TextRong() = True Then Exit Sub
        Dim macdinh As Integer
        If chkMacDinh.Checked Then macdinh = 1 Else macdinh = 0
        strcapnhatmoi = ChuoiCapNhat()
        If moi Then
            If dl.CoDong("select maloai from tbl_loaihang where maloai=@maloai", "@maloai", txtMaLoai.Text) Then
                MsgBox("Loại hàng hóa trùng mã số")
                txtMaLoai.Text = dl.NextId2("tbl_loaihang", "maloai")
                Exit Sub
            End If
            ' Only one category may be the default.
            If macdinh = 1 AndAlso dl.CoDong("select maloai from tbl_loaihang where macdinh=1") Then
                MsgBox("Trong danh mục loại hàng hóa có mặc định rồi, không thể mặc định cùng lúc 2 loại hàng hóa")
                chkMacDinh.Focus()
                Exit Sub
            End If
            dl.ExeCuteNonquery("insert into tbl_loaihang(maloai, tenloai, macdinh) values(@maloai, @tenloai, @macdinh)", "@maloai", txtMaLoai.Text, "@tenloai", txtTenLoai.Text.Trim, "@macdinh", macdinh)
            moi = False
            MoText(False)
            LoadLoaiHang(txtMaLoai.Text)
            MsgBox("Lưu thành công")
            cmdMoi.Focus()
        ElseIf sua Then
            ' The record being edited is excluded, so saving the category that is already the
            ' default is not refused.
            If macdinh = 1 AndAlso dl.CoDong("select maloai from tbl_loaihang where maloai<>@maloai and macdinh=1", "@maloai", txtMaLoai.Text) Then
                MsgBox("Trong danh mục loại hàng hóa có mặc định rồi, không thể mặc định cùng lúc 2 loại hàng hóa")
                chkMacDinh.Focus()
                Exit Sub
            End If
            dl.ExeCuteNonquery("update tbl_loaihang set tenloai=@tenloai, macdinh=@macdinh where maloai=@maloai", "@tenloai", txtTenLoai.Text.Trim, "@macdinh", macdinh, "@maloai", txtMaLoai.Text)
            dl.GhiNhatKy("Cập nhật thông tin loại hàng hóa", strcapnhatcu, strcapnhatmoi)
            sua = False
            MoText(False)
            LoadLoaiHang(txtMaLoai.Text)
            MsgBox("Sửa thành công")
            cmdMoi.Focus()
        End If
    End Sub
    'Bỏ qua
    Private Sub cmdBoQua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoQua.Click
        MoText(False)
        moi = False
        sua = False
        ' The row shown before Mới or Sửa is put back, discarding what was typed.
        If GridView1.RowCount > 0 Then
            If Not (indext >= 0 And indext <= GridView1.RowCount - 1) Then indext = 0
            GridView1.FocusedRowHandle = indext
            HienDong(indext)
        Else
            XoaText()
            MoButton(True, False, False, False, False, False)
        End If
    End Sub
    'Xóa loại hàng
    Private Sub cmdXoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXoa.Click
        If txtMaLoai.Text = "" Then
            MsgBox("Chưa chọn loại hàng hóa")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                HienDong(0)
            End If
            Exit Sub
        End If
        ' A category that products use is not deleted. This check runs before the prompt.
        If dl.CoDong("select mamh from tbl_mathang where maloai=@maloai", "@maloai", txtMaLoai.Text) Then
            MsgBox("Loại hàng hóa đã sử dụng trong danh mục hàng hóa không thể xóa")
            Exit Sub
        End If
        If MsgBoxResult.Yes = MsgBox("Bạn có chắc xóa loại hàng hóa này không?", vbYesNo) Then
            ' An empty after-value marks the log row as a deletion.
            dl.GhiNhatKy("Xóa loại hàng hóa", ChuoiCapNhat(), "")
            dl.ExeCuteNonquery("delete from tbl_loaihang where maloai=@maloai", "@maloai", txtMaLoai.Text)
            ' The reload keeps indext, so the next row is shown, or the new last row.
            LoadLoaiHang()
            cmdMoi.Focus()
        End If
    End Sub
    'Sửa
    Private Sub cmdSua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua.Click
        If txtMaLoai.Text = "" Then
            MsgBox("Chưa chọn loại hàng hóa")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                HienDong(0)
            End If
        Else
            MoText(True)
            ' The code stays locked while editing because it is the key of the update.
            txtMaLoai.Enabled = False
            MoButton(False, True, True, False, False, False)
            txtTenLoai.Focus()
            moi = False
            sua = True
        End If
    End Sub
    'Hàm thay đổi lọc
    Private Sub GridView1_ColumnFilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.ColumnFilterChanged
        MoButton(True, False, False, False, False, False)
        XoaText()
    End Sub
    'Hàm vẽ số thứ tự
    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        If e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
    End Sub
    'Hàm hiển thị khi thay đổi dòng chọn
    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' cmdMoi is enabled only when no record is being entered or edited.
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled Then HienDong(GridView1.FocusedRowHandle)
    End Sub
    'Hàm hiển thị khi kích vào dòng
    Private Sub GridView1_RowClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        If GridView1.FocusedRowHandle >= 0 And cmdMoi.Enabled Then HienDong(GridView1.FocusedRowHandle)
    End Sub
    Private Sub txtTenLoai_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTenLoai.KeyDown
        If e.KeyCode = Keys.Enter Then chkMacDinh.Focus()
    End Sub
    Private Sub chkMacDinh_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles chkMacDinh.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdLuu_Click(sender, e)
        ElseIf e.KeyCode = Keys.Left Then
            txtTenLoai.Select()
        End If
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
    Private Sub gv1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gv1.KeyDown
        ' Enter in the grid picks the row only in picker mode.
        If e.KeyCode = Keys.Enter And bienchonloai <> "" Then cmdChon_Click(sender, e)
    End Sub
    Private Sub gv1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gv1.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left And bienchonloai <> "" Then cmdChon_Click(sender, e)
    End Sub
    Private Sub cmdChon_Click(sender As Object, e As EventArgs) Handles cmdChon.Click
        If txtMaLoai.Text = "" Then
            MsgBox("Không có dữ liệu chọn")
            Exit Sub
        End If
        Select Case bienchonloai
            Case "mathang"
                maloaichon = txtMaLoai.Text
                tenloaichon = txtTenLoai.Text
                cochon = True
                bienchonloai = ""
                Me.Close()
        End Select
    End Sub
End Class
