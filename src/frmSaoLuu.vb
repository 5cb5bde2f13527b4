''' <summary>
''' Backup: the database is backed up into the chosen folder (ts_pathsaoluu to begin with) under the
''' time-stamped name frmMain's exit uses, on a connection without a database as frmMain.query
''' does, and a log row is written.
''' </summary>
Public Class frmSaoLuu
    Dim dl As New ClsDuLieu
    Private Sub SetFont()
        txtThuMuc.Properties.AppearanceFocused.BackColor = ts_colorText
        cmdSaoLuu.Left = cmdChonThuMuc.Left + cmdChonThuMuc.Width
        cmdDongLai.Left = cmdSaoLuu.Left + cmdSaoLuu.Width
    End Sub
    Private Sub frmSaoLuu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        txtThuMuc.Text = ts_pathsaoluu
        cmdSaoLuu.Select()
    End Sub
    'Sự kiện thoát
    Private Sub frmSaoLuu_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
    'Chọn thư mục
    Private Sub cmdChonThuMuc_Click(sender As System.Object, e As System.EventArgs) Handles cmdChonThuMuc.Click
        Using hop As New FolderBrowserDialog
            If IO.Directory.Exists(txtThuMuc.Text.Trim) Then hop.SelectedPath = txtThuMuc.Text.Trim
            If hop.ShowDialog() = DialogResult.OK Then txtThuMuc.Text = hop.SelectedPath
        End Using
    End Sub
    'Sao lưu
    Private Sub cmdSaoLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaoLuu.Click
        Dim thumuc As String = txtThuMuc.Text.Trim
        ' The folder must already exist; nothing is created.
        If thumuc = "" OrElse Not IO.Directory.Exists(thumuc) Then
            MsgBox("Không tìm thấy đường dẫn sao lưu dữ liệu")
            txtThuMuc.Focus()
            Exit Sub
        End If
        ' Named from the current time as hours-minutes-seconds-day-month-year.bak, as frmMain's exit.
        Dim taptin As String = IO.Path.Combine(thumuc, Format(Date.Now, "HH-mm-ss-dd-MM-yyyy") & ".bak")
        nhanflash = "Đang sao lưu dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        Try
            ' The connection does not name the database, because the statement names it.
            Using sqlConn As New SqlClient.SqlConnection("Server=" & servername & ";Database='';User Id=" & taikhoankn & ";Password=" & matkhaukn)
                sqlConn.Open()
                ' Written out as frmMain.query's statement: the SQL Server stand-in takes the file
                ' only as a literal. Quotes in the path are doubled.
                Dim sqlComm As New SqlClient.SqlCommand("backup database [" & Replace(databasename, "]", "]]") & "] to disk='" & Replace(taptin, "'", "''") & "'", sqlConn)
                sqlComm.ExecuteNonQuery()
            End Using
            dl.GhiNhatKy("Sao lưu dữ liệu", "", taptin)
            frmFlash.Close()
            Application.DoEvents()
            MsgBox("Sao lưu dữ liệu thành công: " & taptin)
        Catch ex As Exception
            frmFlash.Close()
            Application.DoEvents()
            MsgBox("Lỗi trong quá trình sao lưu dữ liệu: " & ex.Message)
        End Try
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
End Class
