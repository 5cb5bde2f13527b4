''' <summary>
''' Restore: the database is replaced by a .bak file, on a connection without a database as
''' frmMain.query does, and a log row is written into the restored database.
''' </summary>
Public Class frmPhucHoi
    Dim dl As New ClsDuLieu
    Private Sub SetFont()
        txtTapTin.Properties.AppearanceFocused.BackColor = ts_colorText
        cmdPhucHoi.Left = cmdChonTapTin.Left + cmdChonTapTin.Width
        cmdDongLai.Left = cmdPhucHoi.Left + cmdPhucHoi.Width
    End Sub
    Private Sub frmPhucHoi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        txtTapTin.Text = ""
        cmdChonTapTin.Select()
    End Sub
    'Sự kiện thoát
    Private Sub frmPhucHoi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
    'Chọn tập tin sao lưu, bắt đầu từ thư mục sao lưu
    Private Sub cmdChonTapTin_Click(sender As System.Object, e As System.EventArgs) Handles cmdChonTapTin.Click
        Using hop As New OpenFileDialog
            hop.Filter = "Tập tin sao lưu (*.bak)|*.bak|Tất cả tập tin (*.*)|*.*"
            If IO.Directory.Exists(ts_pathsaoluu) Then hop.InitialDirectory = ts_pathsaoluu
            If hop.ShowDialog() = DialogResult.OK Then txtTapTin.Text = hop.FileName
        End Using
    End Sub
    'Phục hồi
    Private Sub cmdPhucHoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhucHoi.Click
        Dim taptin As String = txtTapTin.Text.Trim
        If taptin = "" OrElse Not IO.File.Exists(taptin) Then
            MsgBox("Không tìm thấy tập tin sao lưu dữ liệu")
            txtTapTin.Focus()
            Exit Sub
        End If
        If MsgBoxResult.Yes <> MsgBox("Dữ liệu hiện tại sẽ được thay bằng dữ liệu trong tập tin sao lưu. Anh (chị) có chắc phục hồi dữ liệu không?", vbYesNo) Then Exit Sub
        nhanflash = "Đang phục hồi dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        Try
            ' Pooled connections to the database would keep it in use during the restore.
            SqlClient.SqlConnection.ClearAllPools()
            Using sqlConn As New SqlClient.SqlConnection("Server=" & servername & ";Database='';User Id=" & taikhoankn & ";Password=" & matkhaukn)
                sqlConn.Open()
                ' Written out as frmMain.query's statement: the SQL Server stand-in takes the file
                ' only as a literal. Quotes in the path are doubled.
                Dim sqlComm As New SqlClient.SqlCommand("restore database [" & Replace(databasename, "]", "]]") & "] from disk='" & Replace(taptin, "'", "''") & "' with replace", sqlConn)
                sqlComm.ExecuteNonQuery()
            End Using
            SqlClient.SqlConnection.ClearAllPools()
            dl.GhiNhatKy("Phục hồi dữ liệu", "", taptin)
            frmFlash.Close()
            Application.DoEvents()
            MsgBox("Phục hồi dữ liệu thành công")
        Catch ex As Exception
            frmFlash.Close()
            Application.DoEvents()
            MsgBox("Lỗi trong quá trình phục hồi dữ liệu: " & ex.Message)
        End Try
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
End Class
