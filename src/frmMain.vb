' Runs the main MDI window of the program. On load it checks the database connection settings and
' verifies the license stored in the current user's registry, using a web service when the
' internet is reachable. It then fills the status-bar captions from shared values such as loaibq
' and songaysdpm. Menu items either open child forms as tabs through XtraTabbedMdiManager1 or show
' modal dialogs, and closing the window can back up the database to ts_pathsaoluu. frmMain_Load
' must run Ketnoidulieu, Docthongtin and Khoidong in that order, because each relies on values the
' previous one sets. Long steps show frmFlash with the caption in nhanflash and call
' Application.DoEvents so the splash repaints.
Imports System.IO
Imports DevExpress
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Skins
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Win32

''' <summary>
''' Main form, and also the MDI container for the data-entry and statistics forms.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Result of the last backup run through query: True once both the backup and its log entry
    ''' succeed, False after any exception.
    ''' </summary>
    Dim sl As Boolean

    'Cấu hình giao diện chương trình
    Public Sub setFont()
        nhanflash = "Set font hệ thống..."
        frmFlash.Show()
        Application.DoEvents()
        Me.IsMdiContainer = True
        If IO.File.Exists(ts_pathbackground) Then Me.BackgroundImage = Image.FromFile(ts_pathbackground)
        frmFlash.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Asks whether to back up before exit. Yes backs up and then lets the form close, No closes
    ''' without a backup, and Cancel keeps the form open.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The license menu items set dongformlogin to True before opening frmKichHoat. When a
        ' close comes from that flow, the prompt is skipped and the flag is cleared so the next
        ' ordinary close prompts again.
        If dongformlogin = False Then
            ' MessageBox.Show returns a DialogResult that is stored here as MsgBoxResult. The
            ' comparisons still work because both enums use the same numbers for Yes and Cancel.
            Dim f As MsgBoxResult = MessageBox.Show("Thoát khỏi chương trình. Anh (chị) muốn sao lưu dữ liệu không? (Y/N)", "Thông báo", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If f = MsgBoxResult.Yes Then '<=> Yes
                nhanflash = "Đang sao lưu..."
                Call frmFlash.Show()
                Application.DoEvents()
                'kiểm tra đường dẫn ts_pathsaoluu
                Dim fso
                ' A late-bound COM FileSystemObject is used only to test that the backup folder
                ' exists. If it does not, the user is told and no backup runs, but the form still
                ' closes.
                fso = CreateObject("Scripting.FileSystemObject")
                If (fso.folderexists(ts_pathsaoluu) = False) Then
                    Call MsgBox("Không tìm thấy đường dẫn sao lưu dữ liệu")
                Else
                    Dim thoigian As String
                    ' Hyphens separate the time and date parts because colons and slashes are not
                    ' allowed in Windows file names.
                    thoigian = Format(Date.Now, "HH-mm-ss-dd-MM-yyyy")
                    ' Builds a T-SQL BACKUP DATABASE statement. A ] in the database name is
                    ' doubled so it stays inside the bracketed identifier, and a ' in the folder
                    ' path is doubled so it stays inside the string literal. SQL Server writes the
                    ' file itself, so the path is resolved on the server machine.
                    query("backup database [" & Replace(databasename, "]", "]]") & "] to disk='" & Replace(ts_pathsaoluu, "'", "''") & "\" & thoigian & ".bak'")
                End If
                Call frmFlash.Close()
                Application.DoEvents()
            ElseIf f = MsgBoxResult.Cancel Then
                ' Cancelling the event keeps the application running.
                e.Cancel = True
            End If
        Else
            dongformlogin = False 'quay lại form login và thoát chương trình
        End If
    End Sub

    ''' <summary>
    ''' Runs one SQL command on its own connection, then writes an entry to tbl_nhatky through
    ''' ClsDuLieu and sets sl. An exception from connecting, from the command or from the log insert
    ''' closes the splash, shows the message and sets sl to False. A failed log insert therefore
    ''' reports a backup error even when the backup itself finished.
    ''' </summary>
    Private Sub query(ByVal que As String)
        Dim dl As ClsDuLieu
        Try
            nhanflash = "Đang sao lưu dữ liệu..."
            Call frmFlash.Show()
            Application.DoEvents()
            ' The connection names no real database (Database is an empty quoted value), which
            ' suits server-level statements such as BACKUP that name the database themselves.
            ' Server and credentials come from servername, taikhoankn and matkhaukn.
            Using sqlConn As SqlConnection = New SqlConnection("Server=" & servername & ";Database='';User Id=" & taikhoankn & ";Password=" & matkhaukn)
                sqlConn.Open()
                Using sqlComm As SqlCommand = New SqlCommand(que, sqlConn)
                    sqlComm.ExecuteNonQuery()
                End Using
            End Using
            ' Set before the log insert, so sl stays True only if that insert also succeeds.
            sl = True
            dl = New ClsDuLieu
            ' The timestamp is written as MM/dd/yyyy HH:mm:ss text and quotes in the account name
            ' are doubled. The insert supplies five values by position, so it depends on the
            ' column order of tbl_nhatky.
            Dim sql_nhatky As String = "insert into tbl_nhatky values('" & Now.ToString("MM/dd/yyyy HH:mm:ss") & "','" & Replace(taikhoan, "'", "''") & "',N'Sao lưu dữ liệu mặc định',N'',N'')"
            dl.ExeCuteNonquery(sql_nhatky)
            Call frmFlash.Close()
            Application.DoEvents()
        Catch ex As Exception
            Call frmFlash.Close()
            Application.DoEvents()
            Call MsgBox("Lỗi trong quá trình sao lưu dữ liệu: " & ex.Message)
            sl = False
        End Try
    End Sub
    ''' <summary>
    ''' Startup sequence. taikhoan and tenphanmem are set first because Docthongtin builds both the
    ''' registry key name and the license query from tenphanmem.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        taikhoan = "user"
        tenphanmem = "Beer agent obtavio"
        lblUser.Caption = "Tài khoản:"
        lblDonVi.Caption = "Đơn vị sử dụng:"
        lblLoaibq.Caption = "Bản quyền:"
        lblsongay.Caption = "Hạn dùng:"
        ' Docthongtin sets loaibq and songaysdpm, which Khoidong then turns into captions and
        ' colors, so the order of these three calls matters.
        Ketnoidulieu()
        Docthongtin()
        Khoidong()
    End Sub
    ''' <summary>
    ''' Checks the connection in three stages: connect.txt must exist in the startup folder,
    ''' ClsDuLieu.ReadConnect must succeed, and CheckConnect must accept servername, databasename,
    ''' taikhoankn and matkhaukn. A missing file ends the program. The other two failures offer
    ''' frmCauHinhKetNoi, and after that dialog closes the method returns without testing the
    ''' connection again.
    ''' </summary>
    Public Sub Ketnoidulieu()
        Dim dl As ClsDuLieu = New ClsDuLieu
        nhanflash = "Kết nối dữ liệu..."
        Call frmFlash.Show()
        Application.DoEvents()
        'kiểm tra file cấu hình kết nối
        If IO.File.Exists(Application.StartupPath & "\connect.txt") = False Then
            Call frmFlash.Close()
            Application.DoEvents()
            ' End stops the process at once without raising FormClosing, so no backup prompt
            ' appears.
            MsgBox("Không tìm thấy File cấu hình kết nối dữ liệu" & Chr(13) & "Vui lòng liên hệ với Admin để khắc phục sự cố này")
            End
        ElseIf dl.ReadConnect = False Then
            Call frmFlash.Close()
            Application.DoEvents()
            If DialogResult.Yes = MessageBox.Show("Thông số kết nối máy chủ không hợp lệ" & Chr(13) & "Anh (chị có muốn cấu hình lại không?(Y/N))", "Thông báo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                Dim cauhinhktnd = New frmCauHinhKetNoi
                cauhinhktnd.ShowDialog()
            Else
                End
            End If
        ElseIf dl.CheckConnect(servername, databasename, taikhoankn, matkhaukn) = False Then
            Call frmFlash.Close()
            Application.DoEvents()
            If DialogResult.Yes = MessageBox.Show("Tài khoản kết nối dữ liệu không hợp lệ" & Chr(13) & "Anh (chị có muốn cấu hình lại không?(Y/N))", "Thông báo", MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                Dim cauhinhktnd = New frmCauHinhKetNoi
                cauhinhktnd.ShowDialog()
            Else
                End
            End If
        Else
            Call frmFlash.Close()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Verifies the license stored under a writable current-user registry key whose name ends with
    ''' tenphanmem. It sets the shared values banquyen, loibanquyen, hetbanquyen, loaibq, songaysdpm
    ''' and strloibanquyen, plus the customer fields. Each failure branch either ends the program or
    ''' marks the license as failed and shows frmKichHoat modally. Offline use is limited by a day
    ''' counter, while online use refreshes every stored value from the server's tbl_banquyen.
    ''' </summary>
    Private Sub Docthongtin()
        Dim dl As ClsDuLieu = New ClsDuLieu
        Dim dt As DataTable
        Dim dv As DataView
        Dim da As SqlDataAdapter
        Dim bg1, bg2, count, unkeyset, keyset, typeset, datenow As Object
        Dim myString As String
        Dim regKeySub As RegistryKey
        Dim wsvBanQuyen As New wsvnhanai.WebService

        nhanflash = "Đọc thông tin..."
        Call frmFlash.Show()
        Application.DoEvents()
        ' OpenSubKey returns Nothing when the key does not exist, and that is taken to mean the
        ' program was never registered on this machine.
        regKeySub = Registry.CurrentUser.OpenSubKey("System\CurrentControlSet\Control\Nettransfer\Session" & tenphanmem, True)

        'kiểm tra thông số bản quyền trong máy
        If (regKeySub Is Nothing) Then
            Call frmFlash.Close()
            Application.DoEvents()
            If MsgBoxResult.Yes = MsgBox("Phần mềm chưa được đăng ký. Bạn có muốn đăng ký bản quyền hoặc chạy thử không?", MsgBoxStyle.YesNo, "Cảnh báo!") Then
                ' With no key, the license is treated as a trial (loaibq 3) with zero days left.
                ' unkey carries this machine's CPU value to the activation form.
                banquyen = False 'Bản quyền chưa đăng ký
                loibanquyen = True 'chạy thử hoặc đóng chương trình đến khi đăng ký đúng bản quyền
                hetbanquyen = True 'Hết bản quyền sử dụng phần mềm
                tenkh = ""
                diachikh = ""
                dienthoaikh = ""
                loaibq = 3
                strloibanquyen = "Bản quyền chưa đăng ký"
                unkey = DoiDonVi.GetCPUID()
                songaysdpm = 0
                frmKichHoat.ShowDialog()
            Else
                End
            End If
        Else
            ' GetValue returns Nothing for a value name that is absent. #bg1 and #bg2 hold the
            ' start and end dates as dd/MM/yyyy text, #count holds the offline day counter,
            ' #unkeyset and #keyset hold the machine value and its key, #typeset holds the license
            ' type, and #datenow holds the last day seen.
            bg1 = regKeySub.GetValue("#bg1")
            bg2 = regKeySub.GetValue("#bg2")
            count = regKeySub.GetValue("#count")
            unkeyset = regKeySub.GetValue("#unkeyset")
            keyset = regKeySub.GetValue("#keyset")
            typeset = regKeySub.GetValue("#typeset")
            datenow = regKeySub.GetValue("#datenow")
            tenkh = regKeySub.GetValue("#namesub")
            diachikh = regKeySub.GetValue("#address")
            dienthoaikh = regKeySub.GetValue("#numphone")
            ' Any missing value sends the user to re-registration. The comparisons are late-bound
            ' on Object values.
            If (bg1 = Nothing) Or (bg2 = Nothing) Or (count < 0) Or (keyset = Nothing) Or (unkeyset = Nothing) Or (typeset = Nothing) Or (datenow = Nothing) Then
                Call frmFlash.Close()
                Application.DoEvents()
                If MsgBoxResult.Yes = MsgBox("Lỗi bản quyền do thông số bản quyền chưa đầy đủ, bạn muốn đăng ký lại không?", MsgBoxStyle.YesNo, "Cảnh báo!") Then
                    songaysdpm = 0
                    strloibanquyen = "Lỗi bản quyền"
                    banquyen = True
                    loibanquyen = True 'chạy thử hoặc đóng chương trình đến khi đăng ký đúng bản quyền
                    hetbanquyen = True
                    loaibq = 3
                    unkey = DoiDonVi.GetCPUID()
                    frmKichHoat.ShowDialog()
                Else
                    End
                End If
            Else
                ' The stored key must equal DoiDonVi.Encodes applied to the stored machine value.
                ' Any mismatch counts as an invalid license.
                If keyset <> DoiDonVi.Encodes(unkeyset) Then
                    Call frmFlash.Close()
                    Application.DoEvents()
                    If MsgBoxResult.Yes = MsgBox("Bản quyền không hợp lệ, bạn muốn đăng ký lại không?", MsgBoxStyle.YesNo, "Cảnh báo!") Then
                        songaysdpm = 0
                        strloibanquyen = "Bản quyền không hợp lệ"
                        loaibq = 3
                        banquyen = True
                        loibanquyen = True
                        hetbanquyen = True
                        unkey = DoiDonVi.GetCPUID()
                        frmKichHoat.ShowDialog()
                    Else
                        End
                    End If
                Else
                    ' Without internet, the stored values are accepted only while #count is below
                    ' 10. Once it reaches 10, the program ends until it can reach the license
                    ' service.
                    If dl.IsConnectionAvailable = False Then
                        ' Trace: with #count at 9 the program still starts, and a start on a new
                        ' day writes 10. The following start then ends with the internet message.
                        If count >= 10 Then
                            Call frmFlash.Close()
                            Application.DoEvents()
                            MsgBox("Phần mềm cần kết nối internet để cập nhật")
                            End
                        Else
                            'đọc thời hạn in registry
                            Dim Hanbq As New DateTime(CInt(Val(Strings.Right(bg2, 4))), CInt(Val(Mid(bg2, 4, 2))), CInt(Val(Mid(bg2, 1, 2))), 0, 0, 0)
                            strloibanquyen = "Bản quyền cần được cập nhật"
                            ' Days left are counted against the local clock here; for example, an
                            ' end date twelve days after today gives 12.
                            songaysdpm = DateDiff(DateInterval.Day, Now.Date, Hanbq.Date)
                            'set bản quyền đc phép sử dụng phần mềm
                            loaibq = typeset
                            banquyen = True
                            loibanquyen = True
                            hetbanquyen = False

                            ' Builds today's date as dd/MM/yyyy text by adding a leading zero to a
                            ' day or month below 10. For example, day 7 and month 3 give 07/03/
                            ' followed by the four-digit year.
                            If Now.Date.Day < 10 Then
                                If Now.Date.Month < 10 Then
                                    myString = "0" & Now.Date.Day & "/0" & Now.Date.Month & "/" & Now.Date.Year
                                Else
                                    myString = "0" & Now.Date.Day & "/" & Now.Date.Month & "/" & Now.Date.Year
                                End If
                            Else
                                If Now.Date.Month < 10 Then
                                    myString = Now.Date.Day & "/0" & Now.Date.Month & "/" & Now.Date.Year
                                Else
                                    myString = Now.Date.Day & "/" & Now.Date.Month & "/" & Now.Date.Year
                                End If
                            End If
                            ' The counter grows only when the stored day text differs from
                            ' today's, so several starts on one day count once. Any difference
                            ' counts, including a clock set back to an earlier day.
                            If datenow <> myString Then 'nếu có sự thay đổi ngày (theo format)
                                regKeySub.SetValue("#count", count + 1)
                                regKeySub.SetValue("#datenow", myString)
                            End If
                        End If
                    Else
                        Dim noww As DateTime
                        ' Online, the date comes from the web service instead of the local clock.
                        ' It is formatted with the same padding as the offline branch before being
                        ' stored in #datenow.
                        noww = wsvBanQuyen.GetDateNow()
                        If noww.Date.Day < 10 Then
                            If noww.Date.Month < 10 Then
                                datenow = "0" & noww.Date.Day & "/0" & noww.Date.Month & "/" & noww.Date.Year
                            Else
                                datenow = "0" & noww.Date.Day & "/" & noww.Date.Month & "/" & noww.Date.Year
                            End If
                        Else
                            If noww.Date.Month < 10 Then
                                datenow = noww.Date.Day & "/0" & noww.Date.Month & "/" & noww.Date.Year
                            Else
                                datenow = noww.Date.Day & "/" & noww.Date.Month & "/" & noww.Date.Year
                            End If
                        End If

                        dt = New DataTable
                        dv = New DataView
                        da = New SqlDataAdapter
                        ' Asks the service for the newest (highest id) row that matches the stored
                        ' machine value, key, type and tenphanmem. Quotes in the two stored
                        ' strings are doubled, and the type passes through Val so it is inserted
                        ' as a number. Grouping by every selected column and filtering with HAVING
                        ' selects the same rows a WHERE clause would here.
                        dt = wsvBanQuyen.DocTableBanquyen("select top 1 id, tenphanmem, ngaybd, ngaykt, sodk, sobq, loaibq, tenkh, diachi, dienthoai, hoatdong, handung from tbl_banquyen Group by id, tenphanmem, ngaybd, ngaykt, sodk, sobq, loaibq, tenkh, diachi, dienthoai, hoatdong, handung Having sodk=N'" & Replace(unkeyset, "'", "''") & "' and sobq=N'" & Replace(keyset, "'", "''") & "' and loaibq=" & Val(typeset) & " and tenphanmem=N'" & tenphanmem & "' order by id Desc")
                        'Kiểm tra số bản quyền tồn tại và tính đúng đắn của kết nối
                        If dt.Rows.Count <= 0 Then
                            ' With no matching row, the user can go to activation or quit.
                            ' Choosing activation continues into the steps below with an empty
                            ' table, so the loop body does not run.
                            Call frmFlash.Close()
                            Application.DoEvents()
                            If MsgBoxResult.Yes = MsgBox("Không tìm thấy bản quyền phù hợp với phiên bản đang sử dụng, bạn muốn đăng ký lại không?", MsgBoxStyle.YesNo, "Cảnh báo!") Then
                                songaysdpm = 0
                                strloibanquyen = "Bản quyền không hợp lệ"
                                loaibq = 3
                                banquyen = True
                                loibanquyen = True
                                hetbanquyen = True
                                unkey = DoiDonVi.GetCPUID()
                                frmKichHoat.ShowDialog()
                            Else
                                End
                            End If
                        End If


                        'Kiểm tra ngày tháng in trong dữ liệu bản quyền => nếu khác với in trong máy => thay đổi thời gian
                        For i As Integer = 0 To dt.Rows.Count - 1
                            ' Item indexes follow the SELECT list: 2 is the start date, 3 the end
                            ' date, 4 the machine value, 5 the key, 6 the type, and 7 to 9 the
                            ' customer name, address and phone. Days left are measured from the
                            ' server date to the end date, before noww is reused below.
                            songaysdpm = DateDiff(DateInterval.Day, noww, dt.Rows(i).Item(3)) 'cập nhật lại số ngày còn bản quyền
                            ' noww is reused to format the start date into bg1 and then the end
                            ' date into bg2, both as dd/MM/yyyy.
                            noww = dt.Rows(i).Item(2) 'lấy giá trị ngày bắt đầu mới
                            If noww.Day < 10 Then
                                If noww.Month < 10 Then
                                    bg1 = "0" & noww.Day & "/0" & noww.Month & "/" & noww.Year
                                Else
                                    bg1 = "0" & noww.Day & "/" & noww.Month & "/" & noww.Year
                                End If
                            Else
                                If noww.Month < 10 Then
                                    bg1 = noww.Day & "/0" & noww.Month & "/" & noww.Year
                                Else
                                    bg1 = noww.Day & "/" & noww.Month & "/" & noww.Year
                                End If
                            End If
                            noww = dt.Rows(i).Item(3) 'lấy giá trị ngày kết thúc
                            If noww.Day < 10 Then
                                If noww.Month < 10 Then
                                    bg2 = "0" & noww.Day & "/0" & noww.Month & "/" & noww.Year
                                Else
                                    bg2 = "0" & noww.Day & "/" & noww.Month & "/" & noww.Year
                                End If
                            Else
                                If noww.Month < 10 Then
                                    bg2 = noww.Day & "/0" & noww.Month & "/" & noww.Year
                                Else
                                    bg2 = noww.Day & "/" & noww.Month & "/" & noww.Year
                                End If
                            End If
                            unkey = dt.Rows(i).Item(4)
                            key = dt.Rows(i).Item(5)
                            loaibq = dt.Rows(i).Item(6)
                            ' A matching server row resets the offline day counter to 0.
                            count = 0
                            tenkh = dt.Rows(i).Item(7)
                            diachikh = dt.Rows(i).Item(8)
                            dienthoaikh = dt.Rows(i).Item(9)
                        Next
                        ' A trial license (type 3) expires once no days remain. Type 1 is refused
                        ' only at 10 or more days past its end, so a songaysdpm of -5 still
                        ' passes. Type 2 has no expiry check here.
                        If loaibq = 3 Then
                            If songaysdpm <= 0 Then
                                Call frmFlash.Close()
                                Application.DoEvents()
                                If MsgBoxResult.Yes = MsgBox("Bản quyền hết hạn, bạn muốn đăng ký lại không?", MsgBoxStyle.YesNo, "Cảnh báo!") Then
                                    strloibanquyen = "Bản quyền hết hạn"
                                    unkey = DoiDonVi.GetCPUID()
                                    banquyen = True
                                    loibanquyen = True
                                    hetbanquyen = True
                                    frmKichHoat.ShowDialog()
                                Else
                                    End
                                End If
                            End If
                        ElseIf loaibq = 1 Then
                            If songaysdpm <= -10 Then
                                Call frmFlash.Close()
                                Application.DoEvents()
                                If MsgBoxResult.Yes = MsgBox("Bản quyền hết hạn, bạn muốn đăng ký lại không?", MsgBoxStyle.YesNo, "Cảnh báo!") Then
                                    strloibanquyen = "Bản quyền hết hạn"
                                    unkey = DoiDonVi.GetCPUID()
                                    banquyen = True
                                    loibanquyen = True
                                    hetbanquyen = True
                                    frmKichHoat.ShowDialog()
                                Else
                                    End
                                End If
                            End If
                        End If

                        ' These writes run on every online path that reaches this point, including
                        ' after frmKichHoat returns. Afterwards the status is set to valid, with
                        ' loibanquyen and hetbanquyen False.
                        regKeySub.SetValue("#bg1", bg1)
                        regKeySub.SetValue("#bg2", bg2)
                        regKeySub.SetValue("#count", count)
                        regKeySub.SetValue("#unkeyset", unkey)
                        regKeySub.SetValue("#keyset", key)
                        regKeySub.SetValue("#typeset", loaibq)
                        regKeySub.SetValue("#datenow", datenow)
                        regKeySub.SetValue("#namesub", tenkh)
                        regKeySub.SetValue("#address", diachikh)
                        regKeySub.SetValue("#numphone", dienthoaikh)
                        strloibanquyen = "Bản quyền hợp lệ"
                        banquyen = True
                        loibanquyen = False
                        hetbanquyen = False

                        Call frmFlash.Close()
                        Application.DoEvents()
                    End If
                End If
            End If
        End If
    End Sub


#Region "Khoi dong"
    ''' <summary>
    ''' Loads settings through ClsDuLieu.LoadConfig, builds the fonts and fills the status-bar
    ''' captions from loaibq, songaysdpm and ts_tendonvi. It is called again after the connection
    ''' dialog, and each caption it sets is overwritten rather than appended, so repeating it is
    ''' harmless.
    ''' </summary>
    Private Sub Khoidong()
        Dim dl As ClsDuLieu = New ClsDuLieu

        dl.LoadConfig()

        'Load cấu hình font    
        If ts_fontName <> "" Then ts_myFont = New Font(ts_fontName, ts_fontsize, FontStyle.Regular)
        ' A font is created only when a name is configured. An empty name keeps the existing
        ' ts_myFont or ts_myFontrp.
        If ts_fontNamerp <> "" Then ts_myFontrp = New Font(ts_fontNamerp, ts_fontsizerp, FontStyle.Regular)
        setFont()
        nhanflash = "Đang khởi động..."
        Call frmFlash.Show()
        Application.DoEvents()

        'Loại bản quyền
        Select Case loaibq
            ' loaibq 1 is a time-limited license, 2 is unlimited and 3 is a trial. Any other value
            ' leaves the license captions unchanged.
            Case 1
                lblLoaibq.Caption = "Bản quyền có thời hạn"
                lblsongay.Caption = "Hạn dùng: " & songaysdpm
            Case 2
                lblLoaibq.Caption = "Bản quyền không thời hạn"
                lblsongay.Caption = "Hạn dùng: Còn hạn"
            Case 3
                lblLoaibq.Caption = "Bản dùng thử"
                lblsongay.Caption = "Hạn dùng: " & songaysdpm
        End Select
        ' The colors and the two flags depend only on songaysdpm, whatever the license type, and
        ' they override the flags Docthongtin set. Zero or fewer days gives dark red and sets
        ' loibanquyen and hetbanquyen True, 1 to 10 days gives red, and more gives green; for
        ' example, 5 days left shows red.
        If songaysdpm <= 0 Then
            lblsongay.ItemAppearance.Normal.BackColor = Color.DarkRed
            lblsongay.ItemAppearance.Hovered.BackColor = Color.DarkRed
            lblsongay.ItemAppearance.Pressed.BackColor = Color.DarkRed
            lblsongay.ItemAppearance.Disabled.BackColor = Color.DarkRed
            loibanquyen = True            'chạy thử hoặc đóng chương trình đến khi đăng ký đúng bản quyền
            hetbanquyen = True            'Hết bản quyền sử dụng phần mềm
        Else
            loibanquyen = False            'Lỗi bản quyền sử dụng phần mềm
            hetbanquyen = False            'Hết bản quyền sử dụng phần mềm
            If songaysdpm <= 10 Then
                lblsongay.ItemAppearance.Normal.BackColor = Color.Red
                lblsongay.ItemAppearance.Hovered.BackColor = Color.Red
                lblsongay.ItemAppearance.Pressed.BackColor = Color.Red
                lblsongay.ItemAppearance.Disabled.BackColor = Color.Red
            Else
                lblsongay.ItemAppearance.Normal.BackColor = Color.Green
                lblsongay.ItemAppearance.Hovered.BackColor = Color.Green
                lblsongay.ItemAppearance.Pressed.BackColor = Color.Green
                lblsongay.ItemAppearance.Disabled.BackColor = Color.Green
            End If
        End If
        ' The account caption always shows the default account, replacing the "user" value set in
        ' frmMain_Load.
        taikhoan = "Mặc định"
        lblUser.Caption = "Tài khoản: " & taikhoan
        lblDonVi.Caption = "Cấp cho: " & ts_tendonvi
        Call frmFlash.Close()
        Application.DoEvents()

    End Sub

#End Region

    ''' <summary>
    ''' Writes one value, creating the subkey when it cannot be opened. Errors are shown in a
    ''' message box and not rethrown, so a caller cannot tell that a write failed.
    ''' </summary>
    Private Sub WriteRegistry(ByVal ParentKey As RegistryKey, ByVal SubKey As String, ByVal ValueName As String, ByVal Value As Object)
        Try
            Dim Key As RegistryKey
            Key = ParentKey.OpenSubKey(SubKey, True)
            If (Key Is Nothing) Then
                Key = ParentKey.CreateSubKey(SubKey)
            End If
            Key.SetValue(ValueName, Value)
        Catch ex As Exception
            MsgBox("Lỗi ghi registry: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads one value into Value, which GetValue sets to Nothing when the value name is absent. A
    ''' missing subkey raises an error that is caught and shown, and Value then keeps what the
    ''' caller passed in. The subkey is opened writable, so even a read needs write access.
    ''' </summary>
    Private Sub ReadRegistry(ByVal ParentKey As RegistryKey, ByVal SubKey As String, ByVal ValueName As String, ByRef Value As Object)
        Try
            Dim Key As RegistryKey
            Key = ParentKey.OpenSubKey(SubKey, True)
            If (Key Is Nothing) Then
                Throw New System.Exception("Khoá registry không tồn tại")
            End If
            Value = Key.GetValue(ValueName)
        Catch ex As Exception
            MsgBox("Lỗi đọc registry: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Clicking the days-left label opens activation. dongformlogin is set first so a close started
    ''' from that flow skips the backup prompt in frmMain_FormClosing.
    ''' </summary>
    Private Sub lblSongaySudung_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles lblsongay.ItemClick
        dongformlogin = True
        bienchon = "frmMain" 'có biến này tức là đang bấm nút đăng ký khi dùng phần mềm
        frmKichHoat.ShowDialog()
    End Sub


    ''' <summary>
    ''' Before the settings dialog opens, every MDI child whose caption differs from tenphanmem is
    ''' closed, working from a separate copied list. setFont runs afterwards so a new background
    ''' image applies.
    ''' </summary>
    Private Sub mnCaiDatThamSo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnCaiDatThamSo.ItemClick
        Dim mChildForm As New ArrayList
        For Each childForm As Form In Me.MdiChildren
            mChildForm.Add(childForm)
        Next
        For Each childForm As Form In mChildForm
            If childForm.Text <> tenphanmem Then
                childForm.Close()
            End If
        Next
        frmCaiDatThamSo.ShowDialog()

        setFont()
    End Sub

    Private Sub mnGioiThieu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barGioiThieu.ItemClick
        frmGioiThieu.ShowDialog()
    End Sub

    Private Sub barHoTroTuXa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barHoTroTuXa.ItemClick
        ' Starts the remote-support program from the startup folder. With Wait set to True and a 1
        ' ms timeout, Shell returns almost at once.
        Shell(Application.StartupPath & "\TeamViewerQS.exe", AppWinStyle.NormalFocus, True, 1)
    End Sub

    Private Sub barTailieuhuongdan_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barTaiLieuHuongDan.ItemClick
        Dim MyProcess As New Process  ' create a Process instance     
        ' Opening a .chm file through Process relies on the shell's file association.
        MyProcess.StartInfo.FileName = Application.StartupPath & "\Valdetia sales.chm" 'open the help document
        MyProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal ' define the window style        
        MyProcess.Start() 'start the process (open the document)
    End Sub

    Private Sub barThoat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barThoat.ItemClick, mnThoat.ItemClick
        Me.Close()
    End Sub

    Private Sub mnLogo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnLogo.ItemClick
        ' Opens the web address with the system's default handler.
        System.Diagnostics.Process.Start("http://www.saomai.example/")
    End Sub

    ''' <summary>
    ''' When the last tab closes, the tab manager is detached from this form. Each handler that
    ''' opens a child form reattaches it before showing that form.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_PageRemoved(ByVal sender As System.Object, ByVal e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs) Handles XtraTabbedMdiManager1.PageRemoved
        Dim mChildForm As New ArrayList
        For Each childForm As Form In Me.MdiChildren
            mChildForm.Add(childForm)
        Next
        If mChildForm.Count <= 0 Then   'kiểm tra nếu không chưa form con nào được load thì đóng kết nối Mdi Manager lại
            XtraTabbedMdiManager1.MdiParent = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the form as a maximized MDI child tab, after clearing bienchonloai. It uses VB's
    ''' default form instance, so a form that is still open is reused, and a closed one is recreated
    ''' on the next access.
    ''' </summary>
    Private Sub barBanra_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBanRa.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        bienchonloai = ""
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmPhieuXuat.MdiParent = Me
        frmPhieuXuat.WindowState = FormWindowState.Maximized
        frmPhieuXuat.Show()
        frmPhieuXuat.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub mnNhanVien_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnNhanVien.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        bienchonloai = ""
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmNhanVien.MdiParent = Me
        frmNhanVien.WindowState = FormWindowState.Maximized
        frmNhanVien.Show()
        frmNhanVien.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub mnKhachHang_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnKhachHang.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        bienchonloai = ""
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmKhachHang.MdiParent = Me
        frmKhachHang.WindowState = FormWindowState.Maximized
        frmKhachHang.Show()
        frmKhachHang.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub mnLoai_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnLoai.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        bienchonloai = ""
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmLoaiHang.MdiParent = Me
        frmLoaiHang.WindowState = FormWindowState.Maximized
        frmLoaiHang.Show()
        frmLoaiHang.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub mnMatHang_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnMatHang.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        bienchonloai = ""
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmMatHang.MdiParent = Me
        frmMatHang.WindowState = FormWindowState.Maximized
        frmMatHang.Show()
        frmMatHang.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub mnXetai_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnXetai.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        bienchonloai = ""
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmXeTai.MdiParent = Me
        frmXeTai.WindowState = FormWindowState.Maximized
        frmXeTai.Show()
        frmXeTai.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Behaves like the days-left label: it sets dongformlogin and bienchon before showing
    ''' frmKichHoat.
    ''' </summary>
    Private Sub mnBanQuyen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnBanQuyen.ItemClick
        dongformlogin = True
        bienchon = "frmMain" 'có biến này tức là đang bấm nút đăng ký khi dùng phần mềm
        frmKichHoat.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the catalog handlers, the log and statistics handlers leave bienchonloai unchanged.
    ''' </summary>
    Private Sub mnNhatKy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnNhatKy.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmNhatKy.MdiParent = Me
        frmNhatKy.WindowState = FormWindowState.Maximized
        frmNhatKy.Show()
        frmNhatKy.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Closes the child forms, lets the user edit the connection settings, then reruns Khoidong so
    ''' settings and captions reload. Ketnoidulieu and Docthongtin are not rerun.
    ''' </summary>
    Private Sub mnMoKetNoi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnMoKetNoi.ItemClick
        Dim mChildForm As New ArrayList
        For Each childForm As Form In Me.MdiChildren
            mChildForm.Add(childForm)
        Next
        For Each childForm As Form In mChildForm
            If childForm.Text <> tenphanmem Then
                childForm.Close()
            End If
        Next
        frmCauHinhKetNoi.ShowDialog()
        Call Khoidong()
    End Sub

    ''' <summary>
    ''' The backup and restore dialogs also close every child form whose caption differs from
    ''' tenphanmem before the modal dialog opens.
    ''' </summary>
    Private Sub mnSaoLuu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnSaoLuu.ItemClick
        Dim mChildForm As New ArrayList
        For Each childForm As Form In Me.MdiChildren
            mChildForm.Add(childForm)
        Next
        For Each childForm As Form In mChildForm
            If childForm.Text <> tenphanmem Then
                childForm.Close()
            End If
        Next
        frmSaoLuu.ShowDialog()
    End Sub

    Private Sub mnPhucHoi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnPhucHoi.ItemClick
        Dim mChildForm As New ArrayList
        For Each childForm As Form In Me.MdiChildren
            mChildForm.Add(childForm)
        Next
        For Each childForm As Form In mChildForm
            If childForm.Text <> tenphanmem Then
                childForm.Close()
            End If
        Next
        frmPhucHoi.ShowDialog()
    End Sub

    Private Sub mnTKBanRa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnTKBanRa.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmThongKeXuat.MdiParent = Me
        frmThongKeXuat.WindowState = FormWindowState.Maximized
        frmThongKeXuat.Show()
        frmThongKeXuat.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub mnTKQuaTang_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnTKQuaTang.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmThongKeKhachNhanQua.MdiParent = Me
        frmThongKeKhachNhanQua.WindowState = FormWindowState.Maximized
        frmThongKeKhachNhanQua.Show()
        frmThongKeKhachNhanQua.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

    Private Sub mnTKXeGiaoHang_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnTKXeGiaoHang.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmThongKeGiaoHang.MdiParent = Me
        frmThongKeGiaoHang.WindowState = FormWindowState.Maximized
        frmThongKeGiaoHang.Show()
        frmThongKeGiaoHang.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub
    Private Sub mnTKHangKhuyenMai_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnTKHangKhuyenMai.ItemClick
        nhanflash = "Đang nạp dữ liệu..."
        Call frmFlash.Show()
        Application.DoEvents()
        XtraTabbedMdiManager1.MdiParent = Me
        frmThongKeKhuyenMai.MdiParent = Me
        frmThongKeKhuyenMai.WindowState = FormWindowState.Maximized
        frmThongKeKhuyenMai.Show()
        frmThongKeKhuyenMai.Focus()
        Call frmFlash.Close()
        Application.DoEvents()
    End Sub

End Class
