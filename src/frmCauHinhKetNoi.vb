''' <summary>
''' The connection dialog: server, database, login and password. Lưu tries them and, when the
''' server accepts them, writes connect.txt beside the program (the four lines ReadConnect reads)
''' and sets the connection globals, since start-up goes straight on after this dialog.
''' </summary>
Public Class frmCauHinhKetNoi

    Private Sub SetFont()
        ' Each focused field takes whatever colour ts_colorText holds when the dialog opens.
        txtMayChu.Properties.AppearanceFocused.BackColor = ts_colorText
        txtCSDL.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTaiKhoan.Properties.AppearanceFocused.BackColor = ts_colorText
        txtMatKhau.Properties.AppearanceFocused.BackColor = ts_colorText
        ' The close button is placed directly to the right of the save button.
        cmdDongLai.Left = cmdLuu.Left + cmdLuu.Width
    End Sub
    Private Sub frmCauHinhKetNoi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        ' The fields are filled from the globals that ReadConnect set. If no file was read, those
        ' are Nothing and the fields show empty.
        txtMayChu.Text = servername
        txtCSDL.Text = databasename
        txtTaiKhoan.Text = taikhoankn
        txtMatKhau.Text = matkhaukn
        txtMayChu.Select()
    End Sub
    'Sự kiện thoát
    Private Sub frmCauHinhKetNoi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
    'Kiểm tra text rỗng
    Private Function TextRong() As Boolean
        ' The password is not checked, because ReadConnect also accepts a blank fourth line.
        If txtMayChu.Text.Trim = "" Then
            MsgBox("Chưa có tên máy chủ")
            txtMayChu.Focus()
            Return True
        ElseIf txtCSDL.Text.Trim = "" Then
            MsgBox("Chưa có tên cơ sở dữ liệu")
            txtCSDL.Focus()
            Return True
        ElseIf txtTaiKhoan.Text.Trim = "" Then
            MsgBox("Chưa có tài khoản kết nối")
            txtTaiKhoan.Focus()
            Return True
        End If
        Return False
    End Function
    'Lưu
    Private Sub cmdLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuu.Click
        If TextRong() Then Exit Sub
        Dim d As New ClsDuLieu
        ' DoEvents lets the progress window paint before CheckConnect blocks the UI thread.
        nhanflash = "Kiểm tra kết nối dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        ' The password is passed untrimmed, matching how ReadConnect reads it back.
        Dim ketnoi As Boolean = d.CheckConnect(txtMayChu.Text.Trim, txtCSDL.Text.Trim, txtTaiKhoan.Text.Trim, txtMatKhau.Text)
        frmFlash.Close()
        Application.DoEvents()
        If Not ketnoi Then
            MsgBox("Không kết nối được dữ liệu, anh (chị) kiểm tra lại máy chủ, cơ sở dữ liệu, tài khoản và mật khẩu")
            txtMayChu.Focus()
            Exit Sub
        End If
        ' Same file and line order as ClsDuLieu.ReadConnect, which then sets servername,
        ' databasename, taikhoankn, matkhaukn and connectstring from it.
        IO.File.WriteAllLines(Application.StartupPath & "\connect.txt", {txtMayChu.Text.Trim, txtCSDL.Text.Trim, txtTaiKhoan.Text.Trim, txtMatKhau.Text})
        ' The result is not checked, since the file was just written with three non-blank lines.
        ' The call updates connectstring for the rest of start-up.
        d.ReadConnect()
        MsgBox("Lưu cấu hình kết nối thành công")
        Close()
    End Sub
    Private Sub txtMayChu_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMayChu.KeyDown
        If e.KeyCode = Keys.Enter Then txtCSDL.Focus()
    End Sub
    Private Sub txtCSDL_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCSDL.KeyDown
        If e.KeyCode = Keys.Enter Then txtTaiKhoan.Focus()
    End Sub
    Private Sub txtTaiKhoan_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTaiKhoan.KeyDown
        If e.KeyCode = Keys.Enter Then txtMatKhau.Focus()
    End Sub
    Private Sub txtMatKhau_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMatKhau.KeyDown
        ' Pressing Enter in the last field runs the same save as the button.
        If e.KeyCode = Keys.Enter Then cmdLuu_Click(sender, e)
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
End Class
