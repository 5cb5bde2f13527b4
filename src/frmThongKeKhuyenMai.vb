' Builds a statistics screen that totals the quantity of export-detail rows flagged ct.km = 1, per
' item and unit, and shows the result in a grid that can be printed as a report. The date editors
' and the customer code box feed LoadG, which picks one of four SQL texts depending on whether a
' date range and a customer code are given, then rebinds the grid. The customer code box looks up
' the matching name as the user types and on leaving, or opens a picker dialog when Enter is
' pressed on an empty box. InBaoCao reads the already filled grid, so the view button must be used
' before printing for the report to hold data.
Imports System.Data.SqlClient

Public Class frmThongKeKhuyenMai
    ''' <summary>
    ''' The table, view and adapter are replaced by new objects on every LoadG call, so they only
    ''' hold the latest query result.
    ''' </summary>
    Dim dt_table As New DataTable
    Dim dt_view As New DataView
    Dim dt_adapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Customer code captured when txtMaKH gets focus, so txtMaKH_Leave can tell whether the user
    ''' changed it.
    ''' </summary>
    Dim makhcu As String
    Private Sub cmdXem_Click(sender As System.Object, e As System.EventArgs) Handles cmdXem.Click
        LoadG()
    End Sub
    ''' <summary>
    ''' Turns off automatic column width and the group panel, then places the date editors and
    ''' buttons in one row after lblChonNam, each 5 pixels right of the previous control.
    ''' </summary>
    Private Sub SetFont()
        GridView1.OptionsBehavior.Editable = True
        GridView1.OptionsView.ColumnAutoWidth = False
        GridView1.OptionsView.ShowGroupPanel = False
        dTuNgay.Left = lblChonNam.Left + lblChonNam.Width + 5
        dDenngay.Left = dTuNgay.Left + dTuNgay.Width + 5
        cmdXem.Left = dDenngay.Left + dDenngay.Width + 5
        cmdIn.Left = cmdXem.Left + cmdXem.Width + 5
        cmdThoat.Left = cmdIn.Left + cmdIn.Width + 5
    End Sub

    Private Sub frmThongKeKhuyenMai_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both editors start at today, so by default only today's rows fall in the range.
        dTuNgay.EditValue = Date.Now
        dDenngay.EditValue = Date.Now
        SetFont()
    End Sub


    ''' <summary>
    ''' Builds a yyyyMMdd string for each date editor, chooses the query, fills a new table and
    ''' binds it to gv1 through a DataView.
    ''' </summary>
    Private Sub LoadG()
        Dim strngaylap_den As String
        Dim strSQL As String = ""
        Dim ngay As String
        Dim thang As String
        Dim ngaylap_tu As String
        ' -------TU NGAY--------
        If dTuNgay.DateTime.Day < 10 Then
            ngay = "0" & dTuNgay.DateTime.Day
        Else
            ngay = dTuNgay.DateTime.Day
        End If
        If dTuNgay.DateTime.Month < 10 Then
            thang = "0" & dTuNgay.DateTime.Month
        Else
            thang = dTuNgay.DateTime.Month
        End If
        ngaylap_tu = dTuNgay.DateTime.Year & thang & ngay
        ' Ve yyyyMMdd
        ' -------DEN NGAY--------
        If dDenngay.DateTime.Day < 10 Then
            ngay = "0" & dDenngay.DateTime.Day
        Else
            ngay = dDenngay.DateTime.Day
        End If
        If dDenngay.DateTime.Month < 10 Then
            thang = "0" & dDenngay.DateTime.Month
        Else
            thang = dDenngay.DateTime.Month
        End If
        strngaylap_den = dDenngay.DateTime.Year & thang & ngay

        ' The date filter is dropped only when both editors are blank; if just one is blank the
        ' dated branch still runs.
        If dTuNgay.Text = "" And dDenngay.Text = "" Then
            If txtMaKH.Text = "" Then
                strSQL = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], ct.dvt AS ĐVT, SUM(ct.sl) AS SLKM " _
                    & "FROM dbo.tbl_ctpxuat AS ct INNER JOIN dbo.tbl_mathang AS mh ON ct.mamh = mh.mamh INNER JOIN dbo.tbl_phieuxuat AS p ON ct.id = p.id " _
                    & "INNER JOIN dbo.tbl_khachhang AS kh ON p.makh = kh.makh WHERE (ct.km = 1) GROUP BY mh.mamh, mh.tenmh, ct.dvt"
            Else
                strSQL = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], ct.dvt AS ĐVT, SUM(ct.sl) AS SLKM " _
                   & "FROM dbo.tbl_ctpxuat AS ct INNER JOIN dbo.tbl_mathang AS mh ON ct.mamh = mh.mamh INNER JOIN dbo.tbl_phieuxuat AS p ON ct.id = p.id " _
                   & "INNER JOIN dbo.tbl_khachhang AS kh ON p.makh = kh.makh WHERE (ct.km = 1) AND (p.makh = @makh) GROUP BY mh.mamh, mh.tenmh, ct.dvt"
            End If
        Else
            ' Only the date parts are compared, so the same day with different times passes.
            If dTuNgay.DateTime.Date > dDenngay.DateTime.Date Then
                MsgBox("Ngày thống kê không hợp lệ")
                Exit Sub
            End If

            If txtMaKH.Text = "" Then
                ' CONVERT style 112 turns p.ngaylap into yyyymmdd text, so the BETWEEN on the
                ' padded strings compares as dates and includes both end days.
                strSQL = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], ct.dvt AS ĐVT, SUM(ct.sl) AS SLKM " _
                    & "FROM dbo.tbl_ctpxuat AS ct INNER JOIN dbo.tbl_mathang AS mh ON ct.mamh = mh.mamh INNER JOIN dbo.tbl_phieuxuat AS p ON ct.id = p.id " _
                    & "INNER JOIN dbo.tbl_khachhang AS kh ON p.makh = kh.makh WHERE (ct.km = 1) AND (CONVERT (VARCHAR(8), p.ngaylap, 112) " _
                    & "between '" & ngaylap_tu & "' and '" & strngaylap_den & "') GROUP BY mh.mamh, mh.tenmh, ct.dvt"
            Else
                strSQL = "SELECT mh.mamh AS [Mã MH], mh.tenmh AS [Tên mặt hàng], ct.dvt AS ĐVT, SUM(ct.sl) AS SLKM " _
                  & "FROM dbo.tbl_ctpxuat AS ct INNER JOIN dbo.tbl_mathang AS mh ON ct.mamh = mh.mamh INNER JOIN dbo.tbl_phieuxuat AS p ON ct.id = p.id " _
                  & "INNER JOIN dbo.tbl_khachhang AS kh ON p.makh = kh.makh WHERE (ct.km = 1) AND (CONVERT (VARCHAR(8), p.ngaylap, 112) " _
                  & "between '" & ngaylap_tu & "' and '" & strngaylap_den & "')  AND (p.makh = @makh) GROUP BY mh.mamh, mh.tenmh, ct.dvt"
            End If

        End If
        dt_adapter = New SqlClient.SqlDataAdapter(strSQL, connectstring)
        ' The @makh parameter is added for every query; the two texts without a customer filter
        ' simply never reference it.
        dt_adapter.SelectCommand.Parameters.AddWithValue("@makh", txtMaKH.Text)
        dt_table = New DataTable("tbl_khachhangnhanqua")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view
        GridView1.BestFitColumns()
        ' Bo loc du lieu
        For i As Integer = 0 To 3 Step 1
            GridView1.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' The grid stays bound even when empty; the message only tells the user there are no rows.
        If GridView1.RowCount <= 0 Then MsgBox("Không có số liệu")
    End Sub

    Private Sub cmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThoat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows a 1-based row number in the indicator column; rows with a negative handle keep their
    ''' default text.
    ''' </summary>
    Private Sub GridView1_CustomDrawRowIndicator(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim rowHandle As Integer = e.RowHandle
        If rowHandle >= 0 Then
            rowHandle = rowHandle + 1
            e.Info.DisplayText = rowHandle.ToString
        End If
    End Sub

    ''' <summary>
    ''' Fills the report header from the shared unit settings and the form fields, then embeds gv1
    ''' so the report prints the grid as it currently stands.
    ''' </summary>
    Private Sub InBaoCao()
        Dim rp As rpKhuyenMai = New rpKhuyenMai()
        Dim ngay As String
        Dim thang As String
        ' Same manual zero padding as LoadG, applied to today's date for the print-date line.
        If Now.Day < 10 Then
            ngay = "0" & Now.Day
        Else
            ngay = CStr(Now.Day)
        End If
        If Now.Month < 10 Then
            thang = "0" & Now.Month
        Else
            thang = CStr(Now.Month)
        End If
        rp.lblTenDV.Text = ts_tendonvi
        rp.lblDiachi.Text = "Địa chỉ: " & ts_diachidonvi
        rp.lblDienthoai.Text = "Điện thoại: " & ts_dienthoaidv
        rp.lblTitie.Text = "THỐNG KÊ HÀNG KHUYẾN MÃI TRONG NĂM"
        ' The period label shows only the start date's year, even when the range spans more than
        ' one year.
        rp.lblGiaiDoan.Text = "Năm " & dTuNgay.DateTime.Year
        ' An empty name box prints as all customers, matching the unfiltered queries.
        If txtTenKH.Text = "" Then
            rp.lblKH.Text = "Khách hàng: Tất cả"
        Else
            rp.lblKH.Text = "Khách hàng: " & txtTenKH.Text
        End If
        ' Report fonts are overridden only when a font name is set; otherwise the report keeps its
        ' designed fonts.
        If ts_fontNamerp <> "" Then
            rp.lblTenDV.Font = New Font(ts_fontNamerp, 10, FontStyle.Bold)
            rp.lblDiachi.Font = New Font(ts_fontNamerp, 9, FontStyle.Regular)
            rp.lblDienthoai.Font = New Font(ts_fontNamerp, 9, FontStyle.Regular)
            rp.lblTitie.Font = New Font(ts_fontNamerp, 10, FontStyle.Bold)
            rp.lblGiaiDoan.Font = New Font(ts_fontNamerp, 9, FontStyle.Regular)
            rp.lblNgayin.Font = New Font(ts_fontNamerp, 9, FontStyle.Italic)
            rp.lblLapBang.Font = New Font(ts_fontNamerp, 10, FontStyle.Bold)
        End If
        rp.lblNgayin.Text = ts_diadanh & ", ngày " & ngay & " tháng " & thang & " năm " & Now.Year()
        ' Major and minor parts of the application version are joined with a dot, for example 3
        ' and 2 give "3.2".
        rp.lblVerSion.Text = "Phần mềm " & tenphanmem & " version: " & String.Format("{0}.{1:0}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        rp.lblTaikhoan.Text = "Tài khoản in: " & tennvdn
        If ts_pathlogo <> "" Then
            rp.plogo.Image = Image.FromFile(ts_pathlogo)
        End If
        rp.PrintableComponentContainer1.PrintableComponent = gv1
        Dim reportPrintTool1 As New DevExpress.XtraReports.UI.ReportPrintTool(rp)
        reportPrintTool1.ShowPreview()
    End Sub
    Private Sub txtMaKH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaKH.Enter
        ' Resets cochon and records the code on entry; txtMaKH_Leave skips its lookup when cochon
        ' is set.
        cochon = False
        makhcu = txtMaKH.Text
    End Sub

    Private Sub txtMaKH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaKH.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty code opens frmKhachHang modally, then copies maloaichon and
            ' tenloaichon into the code and name boxes.
            If txtMaKH.Text = "" Then
                bienchonloai = "thongkekhuyenmai"
                Dim dmkh As New frmKhachHang
                dmkh.StartPosition = FormStartPosition.CenterScreen
                dmkh.ShowDialog()
                txtMaKH.Text = maloaichon
                txtTenKH.Text = tenloaichon
            End If
            cmdXem.Focus()
        ElseIf e.KeyCode = Keys.Left And txtMaKH.SelectionStart <= 0 Then
            dDenngay.Focus()
        End If
    End Sub

    Private Sub txtMaKH_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaKH.Leave
        ' Looks up the code when it changed since entry, or when it is unchanged but has no name
        ' yet; a miss shows a message and clears the code, which in turn clears the name through
        ' TextChanged.
        If txtMaKH.Text <> "" Then
            If txtMaKH.Text <> makhcu Then
                If Not cochon Then
                    Dim cls As New ClsDuLieu
                    Dim dr As SqlDataReader
                    ' Single quotes are doubled so the code fits inside the N'...' literal.
                    Dim strSql As String = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
                    dr = cls.ExeCuteReader(strSql)
                    If dr.Read() = True Then
                        ' The code box is rewritten with the stored value, so the typed code is
                        ' replaced by the one the database returns.
                        txtMaKH.Text = dr.GetString(0)
                        txtTenKH.Text = dr.GetString(1)
                        dr.Close()
                    Else
                        dr.Close()
                        MsgBox("Không tìm thấy khách hàng có mã số: " & txtMaKH.Text)
                        txtMaKH.Text = ""
                    End If
                End If
            Else
                If txtTenKH.Text = "" Then
                    If Not cochon Then
                        Dim cls As New ClsDuLieu
                        Dim dr As SqlDataReader
                        Dim strSql As String = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
                        dr = cls.ExeCuteReader(strSql)
                        If dr.Read() = True Then
                            txtMaKH.Text = dr.GetString(0)
                            txtTenKH.Text = dr.GetString(1)
                            dr.Close()
                        Else
                            dr.Close()
                            MsgBox("Không tìm thấy khách hàng có mã số: " & txtMaKH.Text)
                            txtMaKH.Text = ""
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a lookup on every text change, so the name box only fills when the typed text matches a
    ''' customer code exactly and is cleared otherwise.
    ''' </summary>
    Private Sub txtMaKH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaKH.TextChanged
        If txtMaKH.Text = "" Then
            txtTenKH.Text = ""
        Else
            Dim cls As New ClsDuLieu
            Dim dr As SqlDataReader
            Dim strSql As String = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
            dr = cls.ExeCuteReader(strSql)
            If dr.Read() = True Then
                txtMaKH.Text = dr.GetString(0)
                txtTenKH.Text = dr.GetString(1)
                dr.Close()
            Else
                dr.Close()
                txtTenKH.Text = ""
            End If
        End If
    End Sub

    Private Sub cmdIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIn.Click
        InBaoCao()
    End Sub

    ''' <summary>
    ''' Enter moves from the start date to the end date.
    ''' </summary>
    Private Sub dTuNgay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dTuNgay.KeyDown
        If e.KeyCode = Keys.Enter Then
            dDenngay.Focus()
        End If
    End Sub

    Private Sub dDenngay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dDenngay.KeyDown
        ' Enter on the end date goes straight to the view button, skipping the customer box; Left
        ' at the caret start returns to the start date.
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        ElseIf e.KeyCode = Keys.Left And dDenngay.SelectionStart <= 0 Then
            dTuNgay.Focus()
        End If
    End Sub
End Class
