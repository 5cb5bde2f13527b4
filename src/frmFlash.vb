''' <summary>
''' The progress window shown around slow work. It shows nhanflash, which callers set just before
''' Show, also when it is shown again while still visible.
''' </summary>
Public Class frmFlash

    Private Sub frmFlash_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged, Me.Activated
        lblThongBao.Text = nhanflash
        lblThongBao.Refresh()
    End Sub
End Class
