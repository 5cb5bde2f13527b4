' Saves the system settings when the Update button is clicked. The handler first checks the
' item-code length and both font sizes. It then records the current global settings as a text
' snapshot and copies every form control into those globals, rebuilding the fonts and colors along
' the way. Next it writes the globals to tbl_confighethong, updating the row if one exists and
' inserting one otherwise, and logs the old and new snapshots to tbl_nhatky. Because the globals
' are assigned before either database write, the rest of the program already sees the new values
' by the time the SQL runs.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmCaiDatThamSo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdCapnhat_Click(sender As System.Object, e As System.EventArgs) Handles cmdCapnhat.Click
        ' Val returns 0 for empty or non-numeric text, so only a numeric value above 5 stops the
        ' save here. For example, "7" shows the message and moves focus back to the field.
        If Val(txtLenMaMH.EditValue) > 5 Then
            MsgBox("Độ dài mã mặt hàng không thể >5")
            txtLenMaMH.Focus()
            Return
        End If
        ' Both font sizes must be numbers above 0 before any global is overwritten: the Font
        ' constructor below throws for a size of zero or less.
        If Not IsNumeric(txtCochuHT.Text) OrElse txtCochuHT.Text <= 0 Then
            MsgBox("Cỡ chữ không hợp lệ")
            txtCochuHT.Focus()
            Return
        End If
        ' The report size is checked through EditValue, the same property later read into
        ' ts_fontsizerp, so the check and the stored value always agree.
        If Not IsNumeric(txtCochuRP.EditValue) OrElse txtCochuRP.EditValue <= 0 Then
            MsgBox("Cỡ chữ không hợp lệ")
            txtCochuRP.Focus()
            Return
        End If
        ' This single instance supplies the encryption, the color parsing and the reader and
        ' command calls used throughout the save.
        Dim f As New ClsDuLieu

        ' The snapshot is taken before any global is overwritten, so it holds the previous
        ' settings. Both passwords are written as asterisks rather than their stored encrypted
        ' values, so the log never receives them.
        strcapnhatcu = "Tên đơn vị: " & ts_tendonvi & "; Địa chỉ: " & ts_diachidonvi & _
        "; Điện thoại: " & ts_dienthoaidv & "; Địa danh: " & ts_diadanh & "; MST: " & ts_mstdv & _
        "; STK: " & ts_stkdv & "; Tên bán hàng: " & ts_tenbanhang & "; Tên thủ trưởng: " & ts_tenthutruong & _
        "; Tài khoản HĐ: " & ts_taikhoanhd & "; Mật khẩu HĐ: " & "******" & _
        "; Tài khoản PH: " & ts_taikhoanph & "; Mật khẩu PH: " & "******" & _
        "; Chuổi service publish: " & ts_servicepublish & "; Chuổi service protalcal: " & ts_serviceprotalcal & _
        "; Chuổi service business: " & ts_servicebusiness & "; Chữ ký số: " & ts_chukyso & _
        "; Mẫu hoá đơn: " & ts_mauhd & "; KHHĐ: " & ts_khhd & _
         "; Hình nền: " & ts_pathbackground & "; Fontname: " & ts_fontName & _
        "; Fontsize: " & ts_fontsize & "; Fontnamerp: " & ts_fontNamerp & _
        "; Fontsizerp: " & ts_fontsizerp & "; Logo: " & ts_pathlogo & _
        "; colortext: " & ts_colorText.Name & "; colorgrid: " & ts_colorGrid.Name & _
        "; phantramviewrp: " & ts_phantramviewrp & "; sole: " & ts_sole & _
        "; lenmamh: " & ts_lenmamh & "; dinhdangvb: " & ts_dinhdangvb & _
        "; kieusort: " & ts_kieusort & "; Đường dẫn sao lưu: " & ts_pathsaoluu & _
        "; Hiện MST: " & ts_hienmasothue & "; Hiện STK: " & ts_hienstk & _
        "; Hiện tên BH: " & ts_hientenbanhang & "; Hiện tên thủ trưởng: " & ts_hiententhutruong & _
        "; trukhohang: " & ts_trukhohang & "; trukhohd: " & ts_trukhohd & _
        "; nhapsolo: " & ts_bbnhapsolo & "; nhaphandung: " & ts_bbnhaphandung & _
        "; chopepnhapngay: " & ts_chopepnhapngay & "; nhapgia: " & ts_nhapgia & _
        "; dangnhap: " & ts_dangnhap & "; Tính số làm tròn: " & ts_tinhsolamtron & _
        "; Tính giá xuất: " & ts_tinhgiaxuat & "; Ràng buột tiền mặt: " & ts_rangbuottienmat & _
        "; Sử dụng HDDT: " & ts_sdhddt

        ts_tendonvi = txtTenDV.Text
        ts_diachidonvi = txtDiachi.Text
        ts_dienthoaidv = txtDienthoai.Text
        ts_diadanh = txtDiadanh.Text
        ts_mstdv = txtMST.Text
        ts_stkdv = txtSoTK.Text
        ts_tenbanhang = txtTenBH.Text
        ts_tenthutruong = txtTenTT.Text
        ts_taikhoanhd = txtTKHD.Text
        ' The invoice and publishing passwords are kept encrypted both in the globals and in the
        ' database columns.
        ts_matkhauhd = f.Encrypt(txtMKHD.Text)
        ts_taikhoanph = txtTKPH.Text
        ts_matkhauph = f.Encrypt(txtMKPH.Text)
        ts_servicepublish = txtServicepublish.Text
        ts_serviceprotalcal = txtServiceProtalcal.Text
        ts_servicebusiness = txtServiceBusiness.Text
        ts_chukyso = txtChuKS.Text
        ts_mauhd = txtMauHD.Text
        ts_khhd = txtKHHD.Text
        ts_pathbackground = pathHinhnen.Text
        ts_fontName = btFontHT.Text

        ' The size comes straight from the text box. The numeric, above-zero check at the top is
        ' what makes the Font constructors below able to accept it.
        ts_fontsize = txtCochuHT.Text
        ' With no font name chosen, ts_myFont keeps its previous value. The size was checked
        ' above 0 at the start.
        If ts_fontName <> "" Then
            ts_myFont = New Font(ts_fontName, ts_fontsize, FontStyle.Regular)
        End If
        ts_fontNamerp = btFontRP.Text
        ts_fontsizerp = txtCochuRP.EditValue
        If ts_fontNamerp <> "" Then

            ts_myFontrp = New Font(ts_fontNamerp, ts_fontsizerp, FontStyle.Regular)
        End If

        ts_pathlogo = pathHinhlogo.Text
        ' The grid color is saved as decimal "A,R,G,B" text; for example, opaque red gives
        ' "255,255,0,0". This same string goes into the colorgrid column, and f.GetColor turns it
        ' back into the in-memory color.
        Dim strMauGrid As String = pMauGrid.Color.A & "," & pMauGrid.Color.R & "," & pMauGrid.Color.G & "," & pMauGrid.Color.B
        ts_colorGrid = f.GetColor(strMauGrid)
        Dim strMauText As String = pMauText.Color.A & "," & pMauText.Color.R & "," & pMauText.Color.G & "," & pMauText.Color.B
        ts_colorText = f.GetColor(strMauText)
        ts_phantramviewrp = txtPTrp.EditValue
        ' Val turns non-numeric text into 0, so sole and lenmamh are always numbers when they are
        ' concatenated unquoted into the SQL below.
        ts_sole = Val(txtSole.EditValue)
        ts_lenmamh = Val(txtLenMaMH.Text)
        ts_dinhdangvb = cobDinhdang.Text
        ts_kieusort = cobKieusort.Text
        ts_pathsaoluu = pathSaoluu.Text
        ' Each display or behaviour flag takes its check box's CheckState, which is 0 when
        ' unchecked, 1 when checked and 2 when indeterminate. These values are written into the
        ' SQL as bare numbers.
        ts_hienmasothue = chkHienMST.CheckState
        ts_hienstk = chkHienSTK.CheckState
        ts_hientenbanhang = chkHTBH.CheckState
        ts_hiententhutruong = chkHTTT.CheckState
        ts_trukhohang = chkTrukhohang.CheckState
        ts_trukhohd = chkTrukhoHD.CheckState
        ts_bbnhapsolo = chkNhapSoLo.CheckState
        ts_bbnhaphandung = chkNhapHanDung.CheckState
        ts_chopepnhapngay = chkChonNgayNX.CheckState
        ts_nhapgia = chkNhapgia.CheckState
        ts_dangnhap = chkDangnhap.CheckState
        ' This mapping is inverted: a checked box stores 0 and an unchecked box stores 1. The same
        ' applies to tinhgiaxuat just below.
        If chkTinhtruoc.Checked = True Then
            ts_tinhsolamtron = 0
        Else
            ts_tinhsolamtron = 1
        End If
        If chkXuatChuavat.Checked = True Then
            ts_tinhgiaxuat = 0
        Else
            ts_tinhgiaxuat = 1
        End If
        ts_rangbuottienmat = chkRangBuotTienMat.CheckState
        ts_sdhddt = chkHDDT.CheckState

        ' The new snapshot is built only after every assignment and keeps the same field order as
        ' the old one, so the two log texts can be compared entry by entry.
        strcapnhatmoi = "Tên đơn vị: " & ts_tendonvi & "; Địa chỉ: " & ts_diachidonvi & _
        "; Điện thoại: " & ts_dienthoaidv & "; Địa danh: " & ts_diadanh & "; MST: " & ts_mstdv & _
        "; STK: " & ts_stkdv & "; Tên bán hàng: " & ts_tenbanhang & "; Tên thủ trưởng: " & ts_tenthutruong & _
        "; Tài khoản HĐ: " & ts_taikhoanhd & "; Mật khẩu HĐ: " & "******" & _
        "; Tài khoản PH: " & ts_taikhoanph & "; Mật khẩu PH: " & "******" & _
        "; Chuổi service publish: " & ts_servicepublish & "; Chuổi service protalcal: " & ts_serviceprotalcal & _
        "; Chuổi service business: " & ts_servicebusiness & "; Chữ ký số: " & ts_chukyso & _
        "; Mẫu hoá đơn: " & ts_mauhd & "; KHHĐ: " & ts_khhd & _
          "; Hình nền: " & ts_pathbackground & "; Fontname: " & ts_fontName & _
        "; Fontsize: " & ts_fontsize & "; Fontnamerp: " & ts_fontNamerp & _
        "; Fontsizerp: " & ts_fontsizerp & "; Logo: " & ts_pathlogo & _
        "; colortext: " & ts_colorText.Name & "; colorgrid: " & ts_colorGrid.Name & _
        "; phantramviewrp: " & ts_phantramviewrp & "; sole: " & ts_sole & _
        "; lenmamh: " & ts_lenmamh & "; dinhdangvb: " & ts_dinhdangvb & _
        "; kieusort: " & ts_kieusort & "; Đường dẫn sao lưu: " & ts_pathsaoluu & _
        "; Hiện MST: " & ts_hienmasothue & "; Hiện STK: " & ts_hienstk & _
        "; Hiện tên BH: " & ts_hientenbanhang & "; Hiện tên thủ trưởng: " & ts_hiententhutruong & _
        "; trukhohang: " & ts_trukhohang & "; trukhohd: " & ts_trukhohd & _
        "; nhapsolo: " & ts_bbnhapsolo & "; nhaphandung: " & ts_bbnhaphandung & _
        "; chopepnhapngay: " & ts_chopepnhapngay & "; nhapgia: " & ts_nhapgia & _
        "; dangnhap: " & ts_dangnhap & "; Tính số làm tròn: " & ts_tinhsolamtron & _
        "; Tính giá xuất: " & ts_tinhgiaxuat & "; Ràng buột tiền mặt: " & ts_rangbuottienmat & _
        "; Sử dụng HDDT: " & ts_sdhddt

        ' sqlText doubles each single quote, so O'Hara becomes O''Hara inside an N'...' literal.
        ' sqlNumber formats with the invariant culture, so 9.5 is written as "9.5" even on a
        ' machine whose locale uses a comma as the decimal separator.
        Dim sqlText As Func(Of String, String) = Function(s As String) Replace(s, "'", "''")
        Dim sqlNumber As Func(Of Object, String) = Function(v As Object) Val(v).ToString(System.Globalization.CultureInfo.InvariantCulture)
        ' Reading a single row only tells whether the table holds any row at all; none of its
        ' values are used.
        Dim sql As String = "select * from tbl_confighethong"
        Dim dta As SqlDataReader
        dta = f.ExeCuteReader(sql)
        If dta.Read = True Then
            dta.Close()
            ' This update has no WHERE clause, so it rewrites every row in the table with the same
            ' values. The color columns take the raw A,R,G,B strings, which contain only digits
            ' and commas and so are not passed through sqlText.
            sql = "update tbl_confighethong set tendv=N'" & sqlText(ts_tendonvi) & "',diachidv=N'" & sqlText(ts_diachidonvi) & _
   "',dienthoaidv=N'" & sqlText(ts_dienthoaidv) & "',diadanh=N'" & sqlText(ts_diadanh) & "',mstdv=N'" & sqlText(ts_mstdv) & _
   "',stkdv=N'" & sqlText(ts_stkdv) & "',tenbanhang=N'" & sqlText(ts_tenbanhang) & "',tenthutruong=N'" & sqlText(ts_tenthutruong) & _
   "',taikhoanhd=N'" & sqlText(ts_taikhoanhd) & "',matkhauhd=N'" & sqlText(ts_matkhauhd) & _
   "',taikhoanph=N'" & sqlText(ts_taikhoanph) & "',matkhauph=N'" & sqlText(ts_matkhauph) & _
   "',chuoiservicepublish=N'" & sqlText(ts_servicepublish) & "',chuoiserviceprotalcal=N'" & sqlText(ts_serviceprotalcal) & _
   "',chuoiservicebusiness=N'" & sqlText(ts_servicebusiness) & "',chukyso=N'" & sqlText(ts_chukyso) & _
   "',mauhd=N'" & sqlText(ts_mauhd) & "',khhd=N'" & sqlText(ts_khhd) & _
   "',duongdanhinhnen=N'" & sqlText(ts_pathbackground) & "',fontname=N'" & sqlText(ts_fontName) & _
   "',fontsize=" & sqlNumber(ts_fontsize) & ",fontnamerp=N'" & sqlText(ts_fontNamerp) & _
   "',fontsizerp=" & sqlNumber(ts_fontsizerp) & ",logo=N'" & sqlText(ts_pathlogo) & _
   "',colortext=N'" & strMauText & "',colorgrid=N'" & strMauGrid & _
   "',phantramviewrp=" & sqlNumber(ts_phantramviewrp) & ",sole=" & ts_sole & _
   ",lenmamh=" & ts_lenmamh & ",dinhdangvb=N'" & sqlText(ts_dinhdangvb) & _
   "',kieusort=N'" & sqlText(ts_kieusort) & "',pathsaoluu=N'" & sqlText(ts_pathsaoluu) & _
   "',hienmst=" & ts_hienmasothue & ",hienstk=" & ts_hienstk & _
   ",hientenbanhang=" & ts_hientenbanhang & ",hiententhutruong=" & ts_hiententhutruong & _
   ",trukhohang=" & ts_trukhohang & ",trukhohd=" & ts_trukhohd & _
   ",nhapsolo=" & ts_bbnhapsolo & ",nhaphandung=" & ts_bbnhaphandung & _
   ",chophepnhapngay=" & ts_chopepnhapngay & ",nhapgia=" & ts_nhapgia & _
   ",dangnhap=" & ts_dangnhap & ",tinhsolamtron=" & ts_tinhsolamtron & _
   ",tinhgiaxuat=" & ts_tinhgiaxuat & ",rangbuottienmat=" & ts_rangbuottienmat & ",sdhddt=" & ts_sdhddt

        Else
            dta.Close()
            ' The insert names no columns, so the values must follow the table's column order
            ' exactly. They are listed in the same order as the update's column list, so adding a
            ' setting means changing both statements in step.
            sql = "insert into tbl_confighethong values(N'" & sqlText(ts_tendonvi) & "',N'" & sqlText(ts_diachidonvi) & _
   "',N'" & sqlText(ts_dienthoaidv) & "',N'" & sqlText(ts_diadanh) & "',N'" & sqlText(ts_mstdv) & "',N'" & sqlText(ts_stkdv) & _
   "',N'" & sqlText(ts_tenbanhang) & "',N'" & sqlText(ts_tenthutruong) & "',N'" & sqlText(ts_taikhoanhd) & "',N'" & _
   sqlText(ts_matkhauhd) & "',N'" & sqlText(ts_taikhoanph) & "',N'" & sqlText(ts_matkhauph) & _
   "',N'" & sqlText(ts_servicepublish) & "',N'" & sqlText(ts_serviceprotalcal) & _
   "',N'" & sqlText(ts_servicebusiness) & "',N'" & sqlText(ts_chukyso) & "',N'" & sqlText(ts_mauhd) & "',N'" & _
   sqlText(ts_khhd) & "',N'" & sqlText(ts_pathbackground) & _
   "',N'" & sqlText(ts_fontName) & "'," & sqlNumber(ts_fontsize) & _
   ",N'" & sqlText(ts_fontNamerp) & "'," & sqlNumber(ts_fontsizerp) & ",N'" & sqlText(ts_pathlogo) & _
   "',N'" & strMauText & "',N'" & strMauGrid & _
   "'," & sqlNumber(ts_phantramviewrp) & "," & ts_sole & _
   "," & ts_lenmamh & ",N'" & sqlText(ts_dinhdangvb) & _
   "',N'" & sqlText(ts_kieusort) & "',N'" & sqlText(ts_pathsaoluu) & _
   "'," & ts_hienmasothue & "," & ts_hienstk & "," & ts_hientenbanhang & "," & ts_hiententhutruong & _
   "," & ts_trukhohang & "," & ts_trukhohd & "," & ts_bbnhapsolo & _
   "," & ts_bbnhaphandung & "," & ts_chopepnhapngay & "," & ts_nhapgia & "," & ts_dangnhap & _
   "," & ts_tinhsolamtron & "," & ts_tinhgiaxuat & "," & ts_rangbuottienmat & "," & ts_sdhddt & ")"
        End If
        ' Whichever statement was built, update or insert, runs here, and the log row is written
        ' only after it.
        f.ExeCuteNonquery(sql)
        ' The timestamp is written month-first as text, followed by the current account, a fixed
        ' action label, and the old and new snapshots. Each value passes through sqlText because
        ' the snapshots can contain quotes typed into any field.
        sql = "insert into tbl_nhatky values('" & Now.ToString("MM/dd/yyyy HH:mm:ss") & _
        "','" & sqlText(taikhoan) & "',N'Cập nhật tham số hệ thống',N'" & sqlText(strcapnhatcu) & "',N'" & sqlText(strcapnhatmoi) & "')"
        f.ExeCuteNonquery(sql)

        ' Once both writes finish, the main form's unit caption and fonts are refreshed from the
        ' new globals before the message appears and this form closes.
        frmMain.lblDonVi.Caption = "Cấp cho: " & ts_tendonvi
        SetFont()
        frmMain.setFont()
        MsgBox("Tham số đã được cập nhật xong")
        Me.Close()
      
    End Sub

End Class
