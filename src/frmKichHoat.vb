''' <summary>
''' The licence activation dialog. It shows the machine code (unkey) and the licence state
''' (strloibanquyen) and takes a licence key. Đăng ký asks the licence service for a licence row
''' of this program, machine code and key: with a row it stores the registry values that
''' frmMain.Docthongtin reads and closes the program so that it starts again with the licence;
''' with none it says so and stores nothing. Closing the dialog leaves everything as the licence
''' check left it.
''' </summary>
Public Class frmKichHoat

    ''' <summary>
    ''' True once a licence has been stored, so FormClosing keeps dongformlogin for the close of the
    ''' program that follows.
    ''' </summary>
    Dim dadangky As Boolean

    'Ngày dạng dd/MM/yyyy, như frmMain ghi và đọc trong registry
    Private Function ChuoiNgay(ByVal ngay As DateTime) As String
        Return ngay.Day.ToString("00") & "/" & ngay.Month.ToString("00") & "/" & ngay.Year
    End Function
    Private Sub SetFont()
        txtSoBanQuyen.Properties.AppearanceFocused.BackColor = ts_colorText
        cmdDongLai.Left = cmdDangKy.Left + cmdDangKy.Width
    End Sub
    Private Sub frmKichHoat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        dadangky = False
        txtMaMay.Text = unkey
        txtTinhTrang.Text = strloibanquyen
        txtSoBanQuyen.Text = ""
        txtSoBanQuyen.Select()
    End Sub
    ''' <summary>
    ''' bienchon ("frmMain" when opened from the running program) is cleared, so a later catalogue
    ''' does not open in picker mode. Without a new licence the program is not closed, so the exit
    ''' flag set by frmMain's menu is cleared too and the next exit asks about a backup again.
    ''' </summary>
    Private Sub frmKichHoat_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        bienchon = ""
        If Not dadangky Then dongformlogin = False
    End Sub
    'Sự kiện thoát
    Private Sub frmKichHoat_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
    'Đăng ký
    Private Sub cmdDangKy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDangKy.Click
        If txtSoBanQuyen.Text.Trim = "" Then
            MsgBox("Chưa nhập số bản quyền")
            txtSoBanQuyen.Focus()
            Exit Sub
        End If
        Dim wsvBanQuyen As New wsvnhanai.WebService
        Dim dt As DataTable = Nothing
        Dim noww As DateTime
        nhanflash = "Đang kiểm tra bản quyền..."
        frmFlash.Show()
        Application.DoEvents()
        Try
            noww = wsvBanQuyen.GetDateNow()
            ' The service takes only SQL text, so the values are quoted here as in frmMain's query.
            ' The column order fixes the Item indices read below: 2 start, 3 end, 4 machine code,
            ' 5 key, 6 type, 7-9 customer details.
            dt = wsvBanQuyen.DocTableBanquyen("select top 1 id, tenphanmem, ngaybd, ngaykt, sodk, sobq, loaibq, tenkh, diachi, dienthoai, hoatdong, handung from tbl_banquyen Group by id, tenphanmem, ngaybd, ngaykt, sodk, sobq, loaibq, tenkh, diachi, dienthoai, hoatdong, handung Having sodk=N'" & Replace(unkey, "'", "''") & "' and sobq=N'" & Replace(txtSoBanQuyen.Text.Trim, "'", "''") & "' and tenphanmem=N'" & Replace(tenphanmem, "'", "''") & "' order by id Desc")
        Catch ex As Exception
            frmFlash.Close()
            Application.DoEvents()
            MsgBox("Không kết nối được máy chủ bản quyền: " & ex.Message)
            Exit Sub
        End Try
        frmFlash.Close()
        Application.DoEvents()
        If dt.Rows.Count <= 0 Then
            MsgBox("Số bản quyền không hợp lệ")
            txtSoBanQuyen.Focus()
            Exit Sub
        End If
        ' The service's row becomes the licence, in the values and layouts Docthongtin reads.
        Dim r As DataRow = dt.Rows(0)
        unkey = r.Item(4).ToString
        key = r.Item(5).ToString
        loaibq = r.Item(6)
        tenkh = r.Item(7).ToString
        diachikh = r.Item(8).ToString
        dienthoaikh = r.Item(9).ToString
        Dim regKeySub As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("System\CurrentControlSet\Control\Nettransfer\Session" & tenphanmem)
        regKeySub.SetValue("#bg1", ChuoiNgay(r.Item(2)))
        regKeySub.SetValue("#bg2", ChuoiNgay(r.Item(3)))
        regKeySub.SetValue("#count", 0)
        regKeySub.SetValue("#unkeyset", unkey)
        regKeySub.SetValue("#keyset", key)
        regKeySub.SetValue("#typeset", loaibq)
        regKeySub.SetValue("#datenow", ChuoiNgay(noww))
        regKeySub.SetValue("#namesub", tenkh)
        regKeySub.SetValue("#address", diachikh)
        regKeySub.SetValue("#numphone", dienthoaikh)
        regKeySub.Close()
        strloibanquyen = "Bản quyền hợp lệ"
        dadangky = True
        MsgBox("Đăng ký bản quyền thành công. Chương trình sẽ đóng lại, anh (chị) vui lòng mở lại chương trình")
        ' dongformlogin makes frmMain close without the backup prompt.
        dongformlogin = True
        Application.Exit()
        End
    End Sub
    Private Sub txtSoBanQuyen_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSoBanQuyen.KeyDown
        If e.KeyCode = Keys.Enter Then cmdDangKy_Click(sender, e)
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
End Class
