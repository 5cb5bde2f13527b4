''' <summary>
''' Truck catalogue (tbl_xetai), opened from Danh mục > Xe tải. A truck that sales slips use is
''' not deleted.
''' </summary>
Public Class frmXeTai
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
        Return "Mã xe: " & txtMaXe.Text & "; Tên xe: " & txtTenXe.Text & "; Biển số: " & txtBienSo.Text
    End Function
    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        txtMaXe.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTenXe.Properties.AppearanceFocused.BackColor = ts_colorText
        txtBienSo.Properties.AppearanceFocused.BackColor = ts_colorText

        cmdLuu.Left = cmdMoi.Left + cmdMoi.Width
        cmdBoQua.Left = cmdLuu.Left + cmdLuu.Width
        cmdXoa.Left = cmdBoQua.Left + cmdBoQua.Width
        cmdSua.Left = cmdXoa.Left + cmdXoa.Width
        cmdDongLai.Left = cmdSua.Left + cmdSua.Width
    End Sub
    'Chức năng mở ô text
    Private Sub MoText(ByVal gt As Boolean)
        txtTenXe.Enabled = gt
        txtBienSo.Enabled = gt
        ' A filter change clears the text boxes, so the auto-filter row is hidden while editing.
        GridView1.OptionsView.ShowAutoFilterRow = Not gt
    End Sub
    'Xóa text
    Private Sub XoaText()
        txtMaXe.Text = ""
        txtTenXe.Text = ""
        txtBienSo.Text = ""
    End Sub
    'Mở button
    Private Sub MoButton(ByVal m As Boolean, ByVal l As Boolean, ByVal bq As Boolean, ByVal x As Boolean, ByVal s As Boolean)
        cmdMoi.Enabled = m
        cmdLuu.Enabled = l
        cmdBoQua.Enabled = bq
        cmdXoa.Enabled = x
        cmdSua.Enabled = s
    End Sub
    'Kiểm tra text rỗng
    Private Function TextRong() As Boolean
        If txtMaXe.Text = "" Then
            MsgBox("Chưa có mã xe")
            Return True
        ElseIf txtTenXe.Text.Trim = "" Then
            MsgBox("Chưa có tên xe")
            txtTenXe.Focus()
            Return True
        ElseIf txtBienSo.Text.Trim = "" Then
            MsgBox("Chưa có biển số xe")
            txtBienSo.Focus()
            Return True
        End If
        Return False
    End Function
    'Hiển thị dòng của lưới lên các ô nhập
    Private Sub HienDong(ByVal i As Integer)
        indext = i
        txtMaXe.Text = GridView1.GetRowCellValue(i, "Mã xe")
        txtTenXe.Text = GridView1.GetRowCellValue(i, "Tên xe")
        txtBienSo.Text = GridView1.GetRowCellValue(i, "Biển số")
        strcapnhatcu = ChuoiCapNhat()
        MoButton(True, False, False, True, True)
    End Sub
    ''' <summary>
    ''' Loads the trucks into the grid. The row of code ma is focused when given; otherwise the
    ''' previous row while it is still in range, or the last.
    ''' </summary>
    Private Sub LoadXeTai(Optional ByVal ma As String = "")
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        Dim kieusort As String
        If ts_kieusort = "Tăng dần" Then kieusort = "ASC" Else If ts_kieusort = "Giảm dần" Then kieusort = "DESC" Else kieusort = ""
        Dim sql As String = "select maxe as [Mã xe], tenxe as [Tên xe], bienso as [Biển số] from tbl_xetai order by maxe " + kieusort
        dt_adapter = New SqlClient.SqlDataAdapter(sql, connectstring)
        dt_table = New DataTable("tbl_xetai")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view
        For i As Integer = 0 To 2
            GridView1.Columns.Item(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        If GridView1.RowCount > 0 Then
            If ma <> "" Then
                For i As Integer = 0 To GridView1.RowCount - 1
                    If GridView1.GetRowCellValue(i, "Mã xe") = ma Then indext = i
                Next
            End If
            If indext > GridView1.RowCount - 1 Then indext = GridView1.RowCount - 1
            If indext < 0 Then indext = 0
            GridView1.Focus()
            GridView1.FocusedRowHandle = indext
            HienDong(indext)
        Else
            XoaText()
            MoButton(True, False, False, False, False)
        End If
        GridView1.BestFitColumns()
        frmFlash.Close()
        Application.DoEvents()
    End Sub

    'Sự kiện thoát
    Private Sub frmXeTai_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            If cmdLuu.Enabled Then cmdLuu.Focus() Else Close()
        End If
    End Sub
    'Load xe tải
    Private Sub frmXeTai_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        moi = False
        sua = False
        MoText(False)
        MoButton(True, False, False, False, False)
        LoadXeTai()
        cmdMoi.Select()
    End Sub
    'Mới
    Private Sub cmdMoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoi.Click
        MoText(True)
        XoaText()
        MoButton(False, True, True, False, False)
        ' The code is proposed here and cannot be typed, because txtMaXe stays disabled.
        txtMaXe.Text = dl.NextId2("tbl_xetai", "maxe")
        txtTenXe.Focus()
        moi = True
        sua = False
    End Sub
    'Lưu
    Private Sub cmdLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuu.Click
        If TextRong() = True Then Exit Sub
        strcapnhatmoi = ChuoiCapNhat()
        If moi Then
            If dl.CoDong("select maxe from tbl_xetai where maxe=@maxe", "@maxe", txtMaXe.Text) Then
                MsgBox("Xe tải trùng mã số")
                txtMaXe.Text = dl.NextId2("tbl_xetai", "maxe")
                Exit Sub
            End If
            dl.ExeCuteNonquery("insert into tbl_xetai(maxe, tenxe, bienso) values(@maxe, @tenxe, @bienso)", "@maxe", txtMaXe.Text, "@tenxe", txtTenXe.Text.Trim, "@bienso", txtBienSo.Text.Trim)
            moi = False
            MoText(False)
            LoadXeTai(txtMaXe.Text)
            MsgBox("Lưu thành công")
            cmdMoi.Focus()
        ElseIf sua Then
            dl.ExeCuteNonquery("update tbl_xetai set tenxe=@tenxe, bienso=@bienso where maxe=@maxe", "@tenxe", txtTenXe.Text.Trim, "@bienso", txtBienSo.Text.Trim, "@maxe", txtMaXe.Text)
            dl.GhiNhatKy("Cập nhật thông tin xe tải", strcapnhatcu, strcapnhatmoi)
            sua = False
            MoText(False)
            LoadXeTai(txtMaXe.Text)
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
            MoButton(True, False, False, False, False)
        End If
    End Sub
    'Xóa xe tải
    Private Sub cmdXoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXoa.Click
        If txtMaXe.Text = "" Then
            MsgBox("Chưa chọn xe tải")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                HienDong(0)
            End If
            Exit Sub
        End If
        ' A truck that sales slips use is not deleted. This check runs before the prompt.
        If dl.CoDong("select maxe from tbl_phieuxuat where maxe=@maxe", "@maxe", txtMaXe.Text) Then
            MsgBox("Xe tải đã sử dụng trong phiếu xuất không thể xóa")
            Exit Sub
        End If
        If MsgBoxResult.Yes = MsgBox("Bạn có chắc xóa xe tải này không?", vbYesNo) Then
            ' An empty after-value marks the log row as a deletion.
            dl.GhiNhatKy("Xóa xe tải", ChuoiCapNhat(), "")
            dl.ExeCuteNonquery("delete from tbl_xetai where maxe=@maxe", "@maxe", txtMaXe.Text)
            ' The reload keeps indext, so the next row is shown, or the new last row.
            LoadXeTai()
            cmdMoi.Focus()
        End If
    End Sub
    'Sửa
    Private Sub cmdSua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua.Click
        If txtMaXe.Text = "" Then
            MsgBox("Chưa chọn xe tải")
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                GridView1.FocusedRowHandle = 0
                HienDong(0)
            End If
        Else
            MoText(True)
            ' The code stays locked while editing because it is the key of the update.
            txtMaXe.Enabled = False
            MoButton(False, True, True, False, False)
            txtTenXe.Focus()
            moi = False
            sua = True
        End If
    End Sub
    'Hàm thay đổi lọc
    Private Sub GridView1_ColumnFilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.ColumnFilterChanged
        MoButton(True, False, False, False, False)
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
    Private Sub txtTenXe_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTenXe.KeyDown
        If e.KeyCode = Keys.Enter Then txtBienSo.Focus()
    End Sub
    Private Sub txtBienSo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBienSo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the last field saves.
            cmdLuu_Click(sender, e)
        ElseIf e.KeyCode = Keys.Left And txtBienSo.SelectionStart <= 0 Then
            txtTenXe.Select()
        End If
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
End Class
