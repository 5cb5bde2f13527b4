''' <summary>
''' The about box: the program's name and version, the licensee and the licence state.
''' </summary>
Public Class frmGioiThieu

    Private Sub frmGioiThieu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Giới thiệu " & tenphanmem
        txtTenPhanMem.Text = tenphanmem
        txtPhienBan.Text = My.Application.Info.Version.ToString
        txtCapCho.Text = tenkh
        txtDiaChi.Text = diachikh
        txtDienThoai.Text = dienthoaikh
        txtBanQuyen.Text = strloibanquyen
        cmdDongLai.Select()
    End Sub
    'Sự kiện thoát
    Private Sub frmGioiThieu_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
End Class
