' A settings form that handles keyboard navigation and digit-only input, and fills picture,
' backup-folder and font fields from standard dialogs. On load it calls SetFont and then
' LoadDulieu. The shared flag nonNumberEntered carries a decision from the KeyDown handler to the
' KeyPress handler. This works because Windows Forms raises KeyDown before KeyPress for the same
' keystroke. Escape on the form and the exit button both close it.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCaiDatThamSo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. When disposing is False, managed
        ' objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Set in ONhap_KeyDown and consumed in OSo_KeyPress for the same keystroke.
    ''' </summary>
    Dim nonNumberEntered As Boolean
    Dim strcapnhatcu As String
    Dim strcapnhatmoi As String

    Private Sub frmCaiDatThamSo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        LoadDulieu()
    End Sub

    Private Sub frmCaiDatThamSo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    'Enter chuyển sang ô kế tiếp; độ dài mã, phần trăm và số lẻ chỉ nhận chữ số
    Private Sub ONhap_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTenDV.KeyDown, txtDiachi.KeyDown, txtDienthoai.KeyDown, txtDiadanh.KeyDown, txtMST.KeyDown, txtSoTK.KeyDown, txtTenBH.KeyDown, txtTenTT.KeyDown, txtTKHD.KeyDown, txtMKHD.KeyDown, txtTKPH.KeyDown, txtMKPH.KeyDown, txtServicepublish.KeyDown, txtServiceProtalcal.KeyDown, txtServiceBusiness.KeyDown, txtChuKS.KeyDown, txtMauHD.KeyDown, txtKHHD.KeyDown, pathHinhnen.KeyDown, btFontHT.KeyDown, btFontRP.KeyDown, pathHinhlogo.KeyDown, pMauText.KeyDown, pMauGrid.KeyDown, txtPTrp.KeyDown, txtSole.KeyDown, txtLenMaMH.KeyDown, cobDinhdang.KeyDown, cobKieusort.KeyDown, pathSaoluu.KeyDown, chkHienMST.KeyDown, chkHienSTK.KeyDown, chkHTBH.KeyDown, chkHTTT.KeyDown, chkTrukhohang.KeyDown, chkTrukhoHD.KeyDown, chkNhapSoLo.KeyDown, chkNhapHanDung.KeyDown, chkChonNgayNX.KeyDown, chkNhapgia.KeyDown, chkDangnhap.KeyDown, chkTinhtruoc.KeyDown, chkTinhsau.KeyDown, chkXuatChuavat.KeyDown, chkXuatCoVat.KeyDown, chkRangBuotTienMat.KeyDown, chkHDDT.KeyDown
        ' Cleared on every key so that a rejected key cannot block the keys that follow it.
        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            ' Moves forward in tab order, counting only tab stops and nested controls, and wraps
            ' from the last control back to the first.
            Me.SelectNextControl(sender, True, True, True, True)
        ElseIf (sender Is txtLenMaMH Or sender Is txtPTrp Or sender Is txtSole) And e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Delete Then
            ' Keys D0-D9 are the top-row digits and NumPad0-NumPad9 the keypad digits.
            nonNumberEntered = Not ((e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9) Or (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9))
        End If
    End Sub

    Private Sub OSo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLenMaMH.KeyPress, txtPTrp.KeyPress, txtSole.KeyPress
        ' Backspace and Delete never set the flag. For example, typing "a" in txtSole sets the
        ' flag in KeyDown, so here the character is marked handled and never inserted.
        If nonNumberEntered Then
            e.Handled = True
            ' Reset so the next keystroke is judged on its own.
            nonNumberEntered = False
        End If
    End Sub

    Private Sub pathHinh_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pathHinhnen.ButtonClick, pathHinhlogo.ButtonClick
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The sender is late-bound, so the path is written into whichever of the two editors
            ' raised the event.
            sender.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub pathSaoluu_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles pathSaoluu.ButtonClick
        ' Seeding the dialog with the current text makes it open on the folder already chosen.
        FolderBrowserDialog1.SelectedPath = pathSaoluu.Text
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            pathSaoluu.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btFont_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btFontHT.ButtonClick, btFontRP.ButtonClick
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            ' Only the font name is kept. The size and style chosen in the dialog are discarded.
            sender.Text = FontDialog1.Font.Name
        End If
    End Sub

    Private Sub cmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThoat.Click
        Me.Close()
    End Sub
End Class
