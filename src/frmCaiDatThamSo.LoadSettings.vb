' The settings form is styled and filled from global values held in ModuleBien. SetFont puts the
' exit button right after the update button and gives each editor the shared ts_colorText as its
' focused background color. LoadDulieu copies each stored setting into its editor, decrypts the
' two stored passwords through ClsDuLieu, and turns two numeric mode values into pairs of opposing
' check boxes. Both methods read ModuleBien directly, so those values must already be set when
' they run.
Imports System.Data.SqlClient
Partial Public Class frmCaiDatThamSo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SetFont()
        ' The exit button's Left is the update button's Left plus its Width, which places it flush
        ' against the update button's right edge. For example, Left 100 and Width 80 put the exit
        ' button at 180, so resizing the update button in the designer moves the exit button with
        ' it.
        cmdThoat.Left = cmdCapnhat.Left + cmdCapnhat.Width


        ' Each editor gets the same focused background from ts_colorText, the color LoadDulieu
        ' also shows in pMauText. A control added to the form needs its own line here, or it keeps
        ' its default focus color.
        Me.txtTenDV.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtDiachi.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtDienthoai.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtDiadanh.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtMST.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtSoTK.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtTenBH.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtTenTT.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtTKHD.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtMKHD.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtTKPH.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtMKPH.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtServicepublish.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtServiceProtalcal.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtServiceBusiness.Properties.AppearanceFocused.BackColor = ts_colorText

        Me.txtChuKS.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtMauHD.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtKHHD.Properties.AppearanceFocused.BackColor = ts_colorText

        Me.pathHinhnen.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.btFontHT.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtCochuHT.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.btFontRP.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtCochuRP.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.pathHinhlogo.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.pMauGrid.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.pMauText.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtPTrp.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtSole.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.txtLenMaMH.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.cobDinhdang.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.cobKieusort.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.pathSaoluu.Properties.AppearanceFocused.BackColor = ts_colorText

        ' Check boxes take the same focused color as the text editors, so the highlight stays the
        ' same while tabbing through the form.
        Me.chkHienMST.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkHienSTK.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkHTBH.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkHTTT.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkTrukhohang.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkTrukhoHD.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkNhapSoLo.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkNhapHanDung.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkChonNgayNX.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkNhapgia.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkDangnhap.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkTinhtruoc.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkTinhsau.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkXuatChuavat.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkXuatCoVat.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkRangBuotTienMat.Properties.AppearanceFocused.BackColor = ts_colorText
        Me.chkHDDT.Properties.AppearanceFocused.BackColor = ts_colorText


    End Sub

    Private Sub LoadDulieu()
        ' One ClsDuLieu instance serves both Decrypt calls below.
        Dim c As New ClsDuLieu
        ''THÔNG TIN ĐƠN VỊ
        txtTenDV.Text = ModuleBien.ts_tendonvi
        txtDiachi.Text = ModuleBien.ts_diachidonvi
        txtDienthoai.Text = ModuleBien.ts_dienthoaidv
        txtDiadanh.Text = ModuleBien.ts_diadanh
        txtMST.Text = ModuleBien.ts_mstdv
        txtSoTK.Text = ModuleBien.ts_stkdv
        txtTenBH.Text = ModuleBien.ts_tenbanhang
        txtTenTT.Text = ModuleBien.ts_tenthutruong

        txtTKHD.Text = ModuleBien.ts_taikhoanhd
        ' ts_matkhauhd is held in encrypted form, and only its decrypted text is put in the
        ' editor. The account name on the line above is shown as stored.
        txtMKHD.Text = c.Decrypt(ModuleBien.ts_matkhauhd)
        txtTKPH.Text = ModuleBien.ts_taikhoanph
        ' The second password follows the same rule: it is decrypted for display from
        ' ts_matkhauph.
        txtMKPH.Text = c.Decrypt(ModuleBien.ts_matkhauph)
        txtServicepublish.Text = ModuleBien.ts_servicepublish
        txtServiceProtalcal.Text = ModuleBien.ts_serviceprotalcal
        txtServiceBusiness.Text = ModuleBien.ts_servicebusiness

        '' chữ ký số
        txtChuKS.Text = ModuleBien.ts_chukyso
        '' Mẫu số hóa đơn
        txtMauHD.Text = ModuleBien.ts_mauhd
        txtKHHD.Text = ModuleBien.ts_khhd
        pathHinhnen.Text = ModuleBien.ts_pathbackground
        btFontHT.Text = ModuleBien.ts_fontName
        txtCochuHT.Text = ModuleBien.ts_fontsize
        btFontRP.Text = ModuleBien.ts_fontNamerp
        txtCochuRP.Text = ModuleBien.ts_fontsizerp
        pathHinhlogo.Text = ModuleBien.ts_pathlogo
        ' The color pickers take Color values through their Color property rather than text, so
        ' the current grid and text colors appear as swatches.
        pMauGrid.Color = ModuleBien.ts_colorGrid
        pMauText.Color = ModuleBien.ts_colorText
        txtPTrp.Text = ModuleBien.ts_phantramviewrp
        txtSole.Text = ModuleBien.ts_sole
        txtLenMaMH.Text = ModuleBien.ts_lenmamh
        cobDinhdang.Text = ModuleBien.ts_dinhdangvb
        cobKieusort.Text = ModuleBien.ts_kieusort
        pathSaoluu.Text = ModuleBien.ts_pathsaoluu

        ' These check boxes take their Checked state straight from ModuleBien flags, with no
        ' translation.
        chkHienMST.Checked = ModuleBien.ts_hienmasothue
        chkHienSTK.Checked = ModuleBien.ts_hienstk
        chkHTBH.Checked = ModuleBien.ts_hientenbanhang
        chkHTTT.Checked = ModuleBien.ts_hiententhutruong
        chkTrukhohang.Checked = ModuleBien.ts_trukhohang
        chkTrukhoHD.Checked = ModuleBien.ts_trukhohd

        chkNhapSoLo.Checked = ModuleBien.ts_bbnhapsolo
        chkNhapHanDung.Checked = ModuleBien.ts_bbnhaphandung
        chkChonNgayNX.Checked = ModuleBien.ts_chopepnhapngay
        chkNhapgia.Checked = ModuleBien.ts_nhapgia
        chkDangnhap.Checked = ModuleBien.ts_dangnhap
        ' ts_tinhsolamtron picks one of two boxes. A value of 0 ticks chkTinhtruoc, and any other
        ' value, such as 1 or -1, ticks chkTinhsau. Both branches set the two boxes to opposite
        ' states, so exactly one is ticked.
        If ModuleBien.ts_tinhsolamtron = 0 Then
            chkTinhtruoc.Checked = True
            chkTinhsau.Checked = False

        Else
            chkTinhtruoc.Checked = False
            chkTinhsau.Checked = True
        End If

        ' ts_tinhgiaxuat uses the same pattern. A value of 0 ticks chkXuatChuavat, and any nonzero
        ' value ticks chkXuatCoVat, so exactly one of the pair is ticked after loading.
        If ModuleBien.ts_tinhgiaxuat = 0 Then
            chkXuatChuavat.Checked = True
            chkXuatCoVat.Checked = False
        Else
            chkXuatChuavat.Checked = False
            chkXuatCoVat.Checked = True
        End If
        ' The last two flags are again copied straight into their check boxes, which ends the
        ' load.
        chkRangBuotTienMat.Checked = ModuleBien.ts_rangbuottienmat
        chkHDDT.Checked = ModuleBien.ts_sdhddt
    End Sub
End Class
