''' <summary>
''' Lists the customers who got a gift on an export slip in a chosen year, shows them in a
''' DevExpress grid and previews a printed report of that grid. On load the year picker is set to
''' today and the controls are laid out in a row. The view button checks that a year is chosen
''' before LoadG queries the data. Printing embeds the grid itself, so the report shows whatever
''' LoadG last loaded.
''' </summary>
Public Class frmThongKeKhachNhanQua
    Dim dt_table As New DataTable
    Dim dt_view As New DataView
    Dim dt_adapter As New Data.SqlClient.SqlDataAdapter

    Private Sub cmdXem_Click(sender As Object, e As EventArgs) Handles cmdXem.Click
        ' An empty picker text means no year is chosen, so the query is not run.
        If dChonNam.Text = "" Then
            MsgBox("Vui lòng chọn năm cần xem")
            dChonNam.Focus()
        Else
            LoadG()
        End If
    End Sub

    Private Sub SetFont() 'thuộc tính của view và chỉnh layout của form
        GridView1.OptionsBehavior.Editable = True
        GridView1.OptionsView.ColumnAutoWidth = False
        GridView1.OptionsView.ShowGroupPanel = False
        ' Each control is placed 5 pixels right of the one before it, so these lines must run in
        ' this order.
        dChonNam.Left = lblChonNam.Left + lblChonNam.Width + 5

        cmdXem.Left = dChonNam.Left + dChonNam.Width + 5
        cmdIn.Left = cmdXem.Left + cmdXem.Width + 5
        cmdThoat.Left = cmdIn.Left + cmdIn.Width + 5
    End Sub

    Private Sub frmThongKeKhachNhanQua_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The current year is the default, so the view button works without picking a year first.
        dChonNam.EditValue = Date.Now
        SetFont()
    End Sub

    Private Sub LoadG()

        Dim strsql As String = ""
        Dim i As Integer

        ' Only slips with a non-empty gift in the year of their creation date are kept, and the
        ' inner join gives one row per such slip, so a customer with two gift slips appears twice.
        strsql = "SELECT KH.makh as [Mã KH], KH.tenkh as [Tên KH], KH.diachi as [Địa chỉ], KH.dienthoai as [Điện thoại], P.tangqua as [Quà tặng] " & _
                 "FROM dbo.tbl_khachhang AS KH INNER JOIN " & _
                      "dbo.tbl_phieuxuat AS P ON KH.makh = P.makh " & _
                 "WHERE (P.tangqua <> N'') AND (YEAR(P.ngaylap) = " & dChonNam.DateTime.Year & ")"

        ' The adapter, table and view are rebuilt on every call, so old results are replaced and
        ' not merged.
        dt_adapter = New Data.SqlClient.SqlDataAdapter(strsql, connectstring)
        dt_table = New DataTable("tbl_khachhangnhanqua")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view
        GridView1.BestFitColumns()

        ' Indexes 0 to 4 are the five columns the query selects, and the filter row matches any
        ' substring in them.
        For i = 0 To 4
            GridView1.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next

        ' With no rows, the grid stays bound to an empty view and only a message is shown.
        If GridView1.RowCount <= 0 Then MsgBox("Không có số liệu")
    End Sub

    Private Sub cmdThoat_Click(sender As Object, e As EventArgs) Handles cmdThoat.Click
        Me.Close()
    End Sub

    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim rowHandle As Integer = e.RowHandle
        ' Negative handles are not data rows and keep their default indicator; data row handle 0
        ' is shown as 1.
        If rowHandle < 0 Then Exit Sub
        rowHandle += 1
        e.Info.DisplayText = rowHandle.ToString()
    End Sub

    Private Sub InBaoCao()

        Dim rp As New rpBangLai

        Dim strngay, strthang As String

        ' The day and month are padded to two digits, so day 5 becomes "05" and day 12 stays "12".
        If Now.Day < 10 Then
            strngay = "0" & Now.Day
        Else
            strngay = CStr(Now.Day)
        End If
        If Now.Month < 10 Then
            strthang = "0" & Now.Month
        Else
            strthang = CStr(Now.Month)
        End If

        rp.lblTenDV.Text = ts_tendonvi
        rp.lblDiachi.Text = "Địa chỉ: " & ts_diachidonvi
        rp.lblDienthoai.Text = "Điện thoại: " & ts_dienthoaidv
        rp.lblTitie.Text = "THỐNG KÊ KHÁCH HÀNG NHẬN QUÀ TRONG NĂM"
        rp.lblGiaiDoan.Text = "Năm " & dChonNam.DateTime.Year

        ' Without a configured font name, the report keeps the fonts it was designed with.
        If ts_fontNamerp <> "" Then
            rp.lblTenDV.Font = New System.Drawing.Font(ts_fontNamerp, 10.0!, System.Drawing.FontStyle.Bold)
            rp.lblDiachi.Font = New System.Drawing.Font(ts_fontNamerp, 9.0!, System.Drawing.FontStyle.Regular)
            rp.lblDienthoai.Font = New System.Drawing.Font(ts_fontNamerp, 9.0!, System.Drawing.FontStyle.Regular)
            rp.lblTitie.Font = New System.Drawing.Font(ts_fontNamerp, 10.0!, System.Drawing.FontStyle.Bold)
            rp.lblGiaiDoan.Font = New System.Drawing.Font(ts_fontNamerp, 9.0!, System.Drawing.FontStyle.Regular)
            rp.lblNgayin.Font = New System.Drawing.Font(ts_fontNamerp, 9.0!, System.Drawing.FontStyle.Italic)
            rp.lblLapBang.Font = New System.Drawing.Font(ts_fontNamerp, 10.0!, System.Drawing.FontStyle.Bold)
        End If

        rp.lblNgayin.Text = ts_diadanh & ", ngày " & strngay & " tháng " & strthang & " năm " & Now.Year

        ' The version shows only major and minor parts, so version 2.3 prints as "2.3".
        rp.lblVerSion.Text = "Phần mềm " & tenphanmem & " version: " & _
            String.Format("{0}.{1:0}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        rp.lblTaikhoan.Text = "Tài khoản in: " & tennvdn
        ' A logo is loaded only when a logo path is set.
        If ts_pathlogo <> "" Then rp.plogo.Image = Image.FromFile(ts_pathlogo)

        rp.PrintableComponentContainer1.PrintableComponent = gv1
        Dim reportPrintTool1 As New DevExpress.XtraReports.UI.ReportPrintTool(rp)
        reportPrintTool1.ShowPreview()
    End Sub

    Private Sub cmdIn_Click(sender As Object, e As EventArgs) Handles cmdIn.Click
        InBaoCao()
    End Sub
End Class
