' Support routines for the export-voucher form (frmPhieuXuat). They set focus colours and place
' controls in left-to-right chains, and they switch the header, delivery and detail inputs and
' their button sets between editing and browsing. They also clear inputs and check required fields
' before saving. Two routines fill the truck and staff combo lists from the database through
' ClsDuLieu.ExeCuteReader and close each reader after its read loop.
Imports System.Data.SqlClient

Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control's Left is set from the control just placed, so the order of these lines
    ''' matters. For example, if cmdMoi.Left is 0 and its Width is 75, cmdLuu lands at 75, and
    ''' cmdBoQua lands at 75 plus cmdLuu's width.
    ''' </summary>
    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        GridView2.Appearance.FocusedRow.BackColor = ts_colorGrid
        GridView3.Appearance.FocusedRow.BackColor = ts_colorGrid

        txtSoPhieu.Properties.AppearanceFocused.BackColor = ts_colorText
        dNgayLap.Properties.AppearanceFocused.BackColor = ts_colorText
        txtMaKH.Properties.AppearanceFocused.BackColor = ts_colorText
        cobHTTT.Properties.AppearanceFocused.BackColor = ts_colorText
        txtID.Properties.AppearanceFocused.BackColor = ts_colorText
        chkBL.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTangQua.Properties.AppearanceFocused.BackColor = ts_colorText

        dChonNgay.Properties.AppearanceFocused.BackColor = ts_colorText

        txtMaMH.Properties.AppearanceFocused.BackColor = ts_colorText
        txtDVT.Properties.AppearanceFocused.BackColor = ts_colorText
        txtDonGia.Properties.AppearanceFocused.BackColor = ts_colorText
        txtSL.Properties.AppearanceFocused.BackColor = ts_colorText
        chkKhuyenMai.Properties.AppearanceFocused.BackColor = ts_colorText

        cobTenXe.Properties.AppearanceFocused.BackColor = ts_colorText
        cobSoChuyen.Properties.AppearanceFocused.BackColor = ts_colorText
        txtTaiXe.Properties.AppearanceFocused.BackColor = ts_colorText
        txtNhanVien.Properties.AppearanceFocused.BackColor = ts_colorText
        txtGomNo.Properties.AppearanceFocused.BackColor = ts_colorText

        cmdLuu.Left = cmdMoi.Left + cmdMoi.Width
        cmdBoQua.Left = cmdLuu.Left + cmdLuu.Width
        cmdXoa.Left = cmdBoQua.Left + cmdBoQua.Width
        cmdSua.Left = cmdXoa.Left + cmdXoa.Width
        cmdIn.Left = cmdSua.Left + cmdSua.Width

        ' The extra 5 pixels leave a gap between the button row and the date picker group.
        lblChonNgay.Left = cmdIn.Left + cmdIn.Width + 5
        dChonNgay.Left = lblChonNgay.Left + lblChonNgay.Width
        cmdXem.Left = dChonNgay.Left + dChonNgay.Width

        ' This second chain starts from cmdInPhieuGiaoHang, which this routine does not move, so
        ' its designer position anchors cmdDong, lblGomNo and txtGomNo.
        cmdDong.Left = cmdInPhieuGiaoHang.Left + cmdInPhieuGiaoHang.Width
        lblGomNo.Left = cmdDong.Left + cmdDong.Width + 5
        txtGomNo.Left = lblGomNo.Left + lblGomNo.Width + 5

        txtTenMH.Left = txtMaMH.Left + txtMaMH.Width
        txtDVT.Left = txtTenMH.Left + txtTenMH.Width
        txtSL.Left = txtDVT.Left + txtDVT.Width
        txtDonGia.Left = txtSL.Left + txtSL.Width
        txtTT.Left = txtDonGia.Left + txtDonGia.Width
        cmdAdd.Left = txtTT.Left + txtTT.Width


        ' Labels copy the Left of their inputs, so they must be set after the input chain above
        ' has been placed.
        lblmaso.Left = txtMaMH.Left
        lbltenhang.Left = txtTenMH.Left
        lbldvt.Left = txtDVT.Left
        lblDG.Left = txtDonGia.Left
        lblSL.Left = txtSL.Left
        lblTT.Left = txtTT.Left
        cmdDelete.Left = cmdAdd.Left + cmdAdd.Width
        cmdUpdate.Left = cmdDelete.Left + cmdDelete.Width
    End Sub

    ''' <summary>
    ''' Both combos are filled in the same loop, so item i of cobMaXe and item i of cobTenXe come
    ''' from the same row. The display text joins tenxe and bienso as "name: plate".
    ''' </summary>
    Private Sub LoadXeTai()
        Dim lenh As New ClsDuLieu
        Dim RS As SqlDataReader
        Dim strSql As String
        strSql = "select maxe, tenxe, bienso from tbl_xetai"
        RS = lenh.ExeCuteReader(strSql)
        cobMaXe.Properties.Items.Clear()
        cobTenXe.Properties.Items.Clear()
        While RS.Read
            cobMaXe.Properties.Items.Add(RS.GetString(0))
            cobTenXe.Properties.Items.Add(RS.GetString(1) & ": " & RS.GetString(2))

        End While
        RS.Close()
    End Sub

    ''' <summary>
    ''' Passing True enters editing mode. The voucher number is editable only when the moi flag is
    ''' set, and the date only when ts_chopepnhapngay is 1. The grid filter rows, the date picker
    ''' and the view button are turned off while editing and back on when False is passed.
    ''' </summary>
    Private Sub MoTextP(ByVal gt As Boolean)
        If moi Then
            txtSoPhieu.Enabled = gt
        Else
            txtSoPhieu.Enabled = False
        End If
        If ts_chopepnhapngay = 1 Then
            dNgayLap.Enabled = gt
        Else
            dNgayLap.Enabled = False
        End If

        cobHTTT.Enabled = gt
        txtMaKH.Enabled = gt
        chkBL.Enabled = gt
        txtTangQua.Enabled = gt
        If gt = True Then
            GridView1.OptionsView.ShowAutoFilterRow = False
            GridView2.OptionsView.ShowAutoFilterRow = False
            dChonNgay.Enabled = False
            cmdXem.Enabled = False
        Else
            GridView1.OptionsView.ShowAutoFilterRow = True
            GridView2.OptionsView.ShowAutoFilterRow = True

            dChonNgay.Enabled = True
            cmdXem.Enabled = True

        End If
    End Sub

    Private Sub MoTextGH(ByVal gt As Boolean)
        cobTenXe.Enabled = gt
        cobSoChuyen.Enabled = gt
        txtTaiXe.Enabled = gt
        txtNhanVien.Enabled = gt
        txtGomNo.Enabled = gt
    End Sub

    ''' <summary>
    ''' The unit price is editable only when ts_nhapgia is 1. This also toggles GridView2's filter
    ''' row, which MoTextP sets too, so whichever of the two runs last decides it.
    ''' </summary>
    Private Sub MoTextCT(ByVal gt As Boolean)
        txtMaMH.Enabled = gt
        If ts_nhapgia = 1 Then
            txtDonGia.Enabled = gt
        Else
            txtDonGia.Enabled = False
        End If
        txtSL.Enabled = gt
        chkKhuyenMai.Enabled = gt
        If gt Then
            GridView2.OptionsView.ShowAutoFilterRow = False
        Else
            GridView2.OptionsView.ShowAutoFilterRow = True
        End If
    End Sub

    ''' <summary>
    ''' dNgayLap is not cleared here, so the previous date stays in place.
    ''' </summary>
    Private Sub XoaTextP()
        txtID.Text = ""
        txtSoPhieu.Text = ""
        txtMaKH.Text = ""
        cobHTTT.Text = ""
        txtTangQua.Text = ""
        chkBL.Checked = False
    End Sub

    ''' <summary>
    ''' This also clears txtTenMH and txtTT, which are not in MoTextCT's enable list.
    ''' </summary>
    Private Sub XoaTextCT()
        txtMaMH.Text = ""
        txtTenMH.Text = ""
        txtDVT.Text = ""
        txtDonGia.Text = ""
        txtSL.Text = ""
        txtTT.Text = ""
        chkKhuyenMai.Checked = False
    End Sub

    ''' <summary>
    ''' Arguments follow the toolbar order: new, save, cancel, delete, edit, print.
    ''' </summary>
    Private Sub MoButtonP(ByVal m As Boolean, ByVal l As Boolean, ByVal bq As Boolean, ByVal x As Boolean, ByVal s As Boolean, ByVal i As Boolean)
        cmdMoi.Enabled = m
        cmdLuu.Enabled = l
        cmdBoQua.Enabled = bq
        cmdXoa.Enabled = x
        cmdSua.Enabled = s
        cmdIn.Enabled = i
    End Sub

    Private Sub MoButtonCT(ByVal t As Boolean, ByVal x As Boolean, ByVal s As Boolean)
        cmdAdd.Enabled = t
        cmdDelete.Enabled = x
        cmdUpdate.Enabled = s
    End Sub

    ''' <summary>
    ''' Returns True at the first empty field, after showing a message and focusing that field where
    ''' one is named. The checks run in the order ID, number, date, customer, payment method. False
    ''' is returned only when all five are filled.
    ''' </summary>
    Private Function TextRongP() As Boolean
        If txtID.Text = "" Then
            MsgBox("Chưa có id hóa đơn")
            TextRongP = True
            Exit Function
        End If

        If txtSoPhieu.Text = "" Then
            MsgBox("Chưa có số hóa đơn")
            txtSoPhieu.Focus()
            TextRongP = True
            Exit Function
        End If

        If dNgayLap.Text = "" Then
            MsgBox("Chưa có ngày lập hóa đơn")
            dNgayLap.Focus()
            TextRongP = True
            Exit Function
        End If
        If txtMaKH.Text = "" Then
            MsgBox("Chưa có mã khách hàng")
            txtMaKH.Focus()
            TextRongP = True
            Exit Function
        End If
        If cobHTTT.Text = "" Then
            MsgBox("Chưa có hình thức TT")
            cobHTTT.Focus()
            TextRongP = True
            Exit Function
        End If
        TextRongP = False
    End Function

    ''' <summary>
    ''' Same pattern as TextRongP for the delivery fields. txtNhanVien and txtGomNo are not checked,
    ''' so they may be left empty.
    ''' </summary>
    Private Function TextPhieuGiaoHang() As Boolean
        If cobTenXe.Text = "" Then
            MsgBox("Chưa chọn xe tải")
            cobTenXe.Focus()
            TextPhieuGiaoHang = True
            Exit Function
        End If

        If cobSoChuyen.Text = "" Then
            MsgBox("Chưa chọn số chuyến đi")
            cobSoChuyen.Focus()
            TextPhieuGiaoHang = True
            Exit Function
        End If
        If txtTaiXe.Text = "" Then
            MsgBox("Chưa có tài xế")
            txtTaiXe.Focus()
            TextPhieuGiaoHang = True
            Exit Function
        End If

        TextPhieuGiaoHang = False
    End Function

    ''' <summary>
    ''' The same hoten list fills both the staff and the driver combos from one query.
    ''' </summary>
    Private Sub LoadNhanVien()
        Dim lenh As New ClsDuLieu
        Dim RS As SqlDataReader
        Dim strSql As String
        strSql = "select hoten from tbl_nhanvien"
        RS = lenh.ExeCuteReader(strSql)
        txtNhanVien.Properties.Items.Clear()
        txtTaiXe.Properties.Items.Clear()
        While RS.Read
            txtNhanVien.Properties.Items.Add(RS.GetString(0))
            txtTaiXe.Properties.Items.Add(RS.GetString(0))
        End While
        RS.Close()
    End Sub

End Class
