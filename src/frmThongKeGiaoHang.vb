' Builds delivery statistics for a chosen day, month, date range, quarter or year, optionally
' narrowed to one truck, and shows them four ways: by receipt, grouped by receipt, grouped by
' truck, and line detail. cmdXem_Click and cmdIn_Click first turn the input boxes into a SQL
' filter held in the field dk and a period caption held in gd. The four ThongKe methods then
' append dk to their view queries to fill the grids, and the report builders in cmdIn_Click append
' it to their own queries. cmdExcel_Click reads gd from whichever click last set it. Tab index
' maps to grids as 0 to GridView1, 1 to GridView2, 2 to GridView4 and 3 to GridView3.
Imports DevExpress.DataAccess.Sql
Imports DevExpress.DataAccess.ConnectionParameters
Public Class frmThongKeGiaoHang
    ''' <summary>
    ''' Each ThongKe method replaces these three objects with new instances, so after cmdXem_Click
    ''' they hold the data of the last query run, the detail view.
    ''' </summary>
    Dim dt_table As DataTable = New DataTable
    Dim dt_view As DataView = New DataView
    Dim dt_adapter As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' dk is a filter that starts with " where" and is appended directly after a view name. gd is
    ''' the readable period label used for the report header and for row 2 of the Excel export. Both
    ''' keep their last values between clicks; before the first click dk is Nothing, which
    ''' concatenates as an empty string.
    ''' </summary>
    Dim gd As String, dk As String
    ''' <summary>
    ''' Applies the shared focus colours to the four grids and the input boxes, then lays out
    ''' controls from the widths of their neighbours.
    ''' </summary>
    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        GridView2.Appearance.FocusedRow.BackColor = ts_colorGrid
        GridView3.Appearance.FocusedRow.BackColor = ts_colorGrid
        GridView4.Appearance.FocusedRow.BackColor = ts_colorGrid
        cobLoai.Properties.AppearanceFocused.BackColor = ts_colorText
        cobQuy.Properties.AppearanceFocused.BackColor = ts_colorText
        dNam.Properties.AppearanceFocused.BackColor = ts_colorText
        dNgay.Properties.AppearanceFocused.BackColor = ts_colorText
        dThang.Properties.AppearanceFocused.BackColor = ts_colorText
        dTuThang.Properties.AppearanceFocused.BackColor = ts_colorText
        dDenThang.Properties.AppearanceFocused.BackColor = ts_colorText
        ' Each button's Left is set to the right edge of the button before it, so the four buttons
        ' sit side by side with no gap, whatever their widths.
        cmdIn.Left = cmdXem.Left + cmdXem.Width
        cmdExcel.Left = cmdIn.Left + cmdIn.Width
        cmdThoat.Left = cmdExcel.Left + cmdExcel.Width
        ' dNam starts where cobQuy ends and fills the rest of cobLoai's width. For example, with
        ' cobLoai 200 wide and cobQuy 80 wide, dNam gets width 120 at cobQuy.Left + 80.
        dNam.Left = cobQuy.Left + cobQuy.Width
        dNam.Width = cobLoai.Width - cobQuy.Width
    End Sub
    ''' <summary>
    ''' The five item texts are matched literally by the Select Case blocks in cobLoai_KeyDown,
    ''' cobLoai_SelectedIndexChanged, cmdXem_Click and cmdIn_Click, so a renamed item must be
    ''' renamed in all of them.
    ''' </summary>
    Private Sub LoadLoai()
        cobLoai.Properties.Items.Clear()
        cobLoai.Properties.Items.Add("Ngày")
        cobLoai.Properties.Items.Add("Tháng")
        cobLoai.Properties.Items.Add("Giai đoạn")
        cobLoai.Properties.Items.Add("Quý")
        cobLoai.Properties.Items.Add("Năm")
        ' The form starts on the day report type.
        cobLoai.Text = cobLoai.Properties.Items(0)
    End Sub
    ''' <summary>
    ''' The quarters are added as integers; cmdXem_Click and cmdIn_Click read them back through
    ''' Val(cobQuy.Text).
    ''' </summary>
    Private Sub LoadQuy()
        cobQuy.Properties.Items.Clear()
        cobQuy.Properties.Items.Add(1)
        cobQuy.Properties.Items.Add(2)
        cobQuy.Properties.Items.Add(3)
        cobQuy.Properties.Items.Add(4)
    End Sub
    ''' <summary>
    ''' Fills the visible truck-name list and the truck-code list from the same rows, so item i of
    ''' cobXeTai and item i of cobMaXeTai always belong to the same truck.
    ''' cobXeTai_SelectedIndexChanged depends on that pairing.
    ''' </summary>
    Private Sub LoadXeTai()
        Dim cls As ClsDuLieu = New ClsDuLieu
        Dim sql As String = "select maxe,tenxe from tbl_xetai"
        Dim re As SqlClient.SqlDataReader
        re = cls.ExeCuteReader(sql)
        cobXeTai.Properties.Items.Clear()
        cobMaXeTai.Properties.Items.Clear()
        ' Both columns must hold non-null text, because SqlDataReader.GetString throws on a
        ' database null.
        While re.Read
            cobXeTai.Properties.Items.Add(re.GetString(1))
            cobMaXeTai.Properties.Items.Add(re.GetString(0))
        End While
        ' The reader is closed once all rows are read.
        re.Close()
    End Sub
    Private Sub frmThongKeGiaoHang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    ''' <summary>
    ''' The combo lists are filled before any date is set. No query runs here, so the grids stay
    ''' empty until Xem is clicked.
    ''' </summary>
    Private Sub frmThongKeGiaoHang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        LoadQuy()
        LoadLoai()
        LoadXeTai()
        ' The day and month boxes default to today. The range, quarter and year boxes get their
        ' defaults only when their report type is chosen in cobLoai_SelectedIndexChanged.
        dThang.EditValue = Now.Date
        dNgay.EditValue = Now.Date
        XtraTabControl1.SelectedTabPageIndex = 0
        Call cmdXem.Select()
    End Sub
    Private Sub cobLoai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cobLoai.KeyDown
        ' Enter moves focus to the first date or quarter box that belongs to the chosen report
        ' type.
        If e.KeyCode = Keys.Enter Then
            Select Case cobLoai.Text
                Case "Ngày"
                    dNgay.Focus()
                Case "Tháng"
                    dThang.Focus()
                Case "Giai đoạn"
                    dTuThang.Focus()
                Case "Quý"
                    cobQuy.Focus()
                Case "Năm"
                    dNam.Focus()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Enables only the inputs the chosen report type uses and disables the rest. cmdXem_Click
    ''' reads only the boxes that belong to the chosen type.
    ''' </summary>
    Private Sub cobLoai_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cobLoai.SelectedIndexChanged
        Select Case cobLoai.Text
            Case "Ngày"
                dNgay.Enabled = True
                dThang.Enabled = False
                cobQuy.Enabled = False
                dNam.Enabled = False
                dTuThang.Enabled = False
                dDenThang.Enabled = False
            Case "Tháng"
                dNgay.Enabled = False
                dThang.Enabled = True
                cobQuy.Enabled = False
                dNam.Enabled = False
                dTuThang.Enabled = False
                dDenThang.Enabled = False
            Case "Giai đoạn"
                dNgay.Enabled = False
                dThang.Enabled = False
                cobQuy.Enabled = False
                dNam.Enabled = False
                dTuThang.Enabled = True
                dDenThang.Enabled = True
                ' The range defaults to today through one month later. DateAdd clamps to the last
                ' day of the target month, so 31 January 2024 gives 29 February 2024.
                dTuThang.EditValue = Now.Date
                dDenThang.EditValue = DateAdd(DateInterval.Month, 1, dTuThang.EditValue)
            Case "Quý"
                dNgay.Enabled = False
                dThang.Enabled = False
                cobQuy.Enabled = True
                dNam.Enabled = True
                dTuThang.Enabled = False
                dDenThang.Enabled = False

                ' Maps the current month to its quarter. For example, month 8 fails the first two
                ' tests and gives quarter 3, and months 10 to 12 fall through to the Else branch
                ' and give quarter 4.
                If Now.Date.Month >= 1 And Now.Date.Month <= 3 Then
                    cobQuy.Text = 1
                ElseIf Now.Date.Month >= 4 And Now.Date.Month <= 6 Then
                    cobQuy.Text = 2
                ElseIf Now.Date.Month >= 7 And Now.Date.Month <= 9 Then
                    cobQuy.Text = 3
                Else
                    cobQuy.Text = 4
                End If
                ' dNam holds a full date, but only its Year is used when the filter is built.
                dNam.EditValue = Now.Date
            Case "Năm"
                dNgay.Enabled = False
                dThang.Enabled = False
                cobQuy.Enabled = False
                dNam.Enabled = True
                dTuThang.Enabled = False
                dDenThang.Enabled = False
                dNam.EditValue = Now.Date
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves focus along each input chain: the day and month boxes go straight to Xem,
    ''' quarter goes to year and then to Xem, and range start goes to range end and then to Xem.
    ''' </summary>
    Private Sub dNgay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dNgay.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub
    Private Sub cobQuy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cobQuy.KeyDown
        If e.KeyCode = Keys.Enter Then
            dNam.Focus()
        End If
    End Sub

    Private Sub dThang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dThang.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub
    Private Sub dTuThang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dTuThang.KeyDown
        If e.KeyCode = Keys.Enter Then
            dDenThang.Focus()
        End If
    End Sub
    Private Sub dDenThang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dDenThang.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub

    Private Sub dNam_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dNam.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fills gv1 from the per-receipt view, filtered by whatever dk holds at call time. The column
    ''' settings below are positional, so they assume the view returns at least nine columns in a
    ''' fixed order.
    ''' </summary>
    Private Sub ThongKeTheoPhieu()
        ' CONVERT(int, ...) sorts receipt numbers numerically, so "10" comes after "9" rather than
        ' after "1". Every value in that column must convert to an integer, or the query fails.
        Dim s As String = "select * from vThongKeGiaoHangPhieu" + dk + " ORDER BY CONVERT(int, [Số phiếu])"
        ' Chuỗi ket nối với database  
        dt_adapter = New SqlClient.SqlDataAdapter(s, connectstring)
        ''Bảng dữ liệu sẽ đưa vào 
        dt_table = New DataTable("vThongKeGiaoHangPhieu")
        ''Nạp dữ liệu vào bảng  
        dt_adapter.Fill(dt_table)
        ''Khởi tạo view 
        dt_view = New DataView(dt_table)

        ''Gán dữ liệu vào control 
        gv1.DataSource = dt_view
        ' Columns 6 to 8 stay in the data source but are hidden from view.
        GridView1.Columns(6).Visible = False
        GridView1.Columns(7).Visible = False
        GridView1.Columns(8).Visible = False


        ' Sets the auto-filter row on all nine columns to Contains, so a typed value matches
        ' anywhere in the cell text.
        For i As Integer = 0 To 8 Step 1
            GridView1.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' Column 1 is shown as a day/month/year date.
        GridView1.Columns(1).DisplayFormat.FormatString = "dd/MM/yyyy"
        GridView1.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        ' "n0" shows whole numbers with group separators and no decimals, for example 1234567.5
        ' shows as 1,234,568 under an en-US culture. The footer shows the column total in the same
        ' format.
        GridView1.Columns(5).DisplayFormat.FormatString = "n0"
        GridView1.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.Columns(5).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView1.Columns(5).SummaryItem.DisplayFormat = "{0:n0}"
        ' Column widths are fitted after the formats are set, so they match the formatted text.
        GridView1.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Fills gv2 from the grouped-receipt view and groups its rows by receipt number, with a
    ''' per-receipt sum of the total amount and a grand total under column 7. Indexes 0 to 10 assume
    ''' eleven columns in the view's order.
    ''' </summary>
    Private Sub ThongKeGroupPhieu()
        Dim s As String = "select * from vThongKeGiaoHangGroupPhieu" + dk + " ORDER BY CONVERT(int, [Số phiếu])"
        ' Chuỗi ket nối với database  
        dt_adapter = New SqlClient.SqlDataAdapter(s, connectstring)
        ''Bảng dữ liệu sẽ đưa vào 
        dt_table = New DataTable("vThongKeGiaoHangGroupPhieu")
        ''Nạp dữ liệu vào bảng  
        dt_adapter.Fill(dt_table)
        ''Khởi tạo view 
        dt_view = New DataView(dt_table)
        ''Gán dữ liệu vào control 
        gv2.DataSource = dt_view
        GridView2.Columns(8).Visible = False
        GridView2.Columns(9).Visible = False
        GridView2.Columns(10).Visible = False
        For i As Integer = 0 To 10 Step 1
            GridView2.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        GridView2.Columns(5).DisplayFormat.FormatString = "n0"
        GridView2.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        GridView2.Columns(6).DisplayFormat.FormatString = "n0"
        GridView2.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        GridView2.Columns(7).DisplayFormat.FormatString = "n0"
        GridView2.Columns(7).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(7).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView2.Columns(7).SummaryItem.DisplayFormat = "{0:n0}"

        ' The grouping column is found by field name rather than by position, so it does not
        ' depend on column order.
        GridView2.Columns("Số phiếu").GroupIndex = 0
        Dim item As New DevExpress.XtraGrid.GridGroupSummaryItem
        item.FieldName = "Tổng tiền"
        item.SummaryType = DevExpress.Data.SummaryItemType.Sum
        item.DisplayFormat = "{0:n0}"
        ' Places the group sum under the "Tổng tiền" column in each group footer rather than in
        ' the group row.
        item.ShowInGroupColumnFooter = GridView2.Columns("Tổng tiền")
        ' This method runs on every Xem click, so the old group summaries are cleared first.
        ' Without the clear, each click would add another identical sum line.
        GridView2.GroupSummary.Clear()
        GridView2.GroupSummary.Add(item)

        ' Groups start collapsed by default, so all of them are expanded to show every line at
        ' once.
        GridView2.ExpandAllGroups()
        GridView2.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Same pattern as ThongKeGroupPhieu, but the rows come from the truck view and are grouped by
    ''' truck name. Indexes 0 to 11 assume twelve columns, with column 6 carrying the amount that is
    ''' summed.
    ''' </summary>
    Private Sub ThongKeGroupXeTai()
        Dim s As String = "select * from vThongKeGiaoHangGroupXeTai" + dk + " ORDER BY CONVERT(int, [Số phiếu])"
        ' Chuỗi ket nối với database  
        dt_adapter = New SqlClient.SqlDataAdapter(s, connectstring)
        ''Bảng dữ liệu sẽ đưa vào 
        dt_table = New DataTable("vThongKeGiaoHangGroupXeTai")
        ''Nạp dữ liệu vào bảng  
        dt_adapter.Fill(dt_table)
        ''Khởi tạo view 
        dt_view = New DataView(dt_table)
        ''Gán dữ liệu vào control 
        gv4.DataSource = dt_view
        GridView4.Columns(7).Visible = False
        GridView4.Columns(8).Visible = False
        GridView4.Columns(9).Visible = False
        GridView4.Columns(10).Visible = False
        GridView4.Columns(11).Visible = False
        For i As Integer = 0 To 11 Step 1
            GridView4.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        GridView4.Columns(4).DisplayFormat.FormatString = "n0"
        GridView4.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        GridView4.Columns(5).DisplayFormat.FormatString = "n0"
        GridView4.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

        GridView4.Columns(6).DisplayFormat.FormatString = "n0"
        GridView4.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView4.Columns(6).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView4.Columns(6).SummaryItem.DisplayFormat = "{0:n0}"

        ' Grouping is by the "Xe tải" field name. Rows come from the query already ordered by
        ' receipt number.
        GridView4.Columns("Xe tải").GroupIndex = 0
        Dim item As New DevExpress.XtraGrid.GridGroupSummaryItem
        item.FieldName = "Tổng tiền"
        item.SummaryType = DevExpress.Data.SummaryItemType.Sum
        item.DisplayFormat = "{0:n0}"
        item.ShowInGroupColumnFooter = GridView4.Columns("Tổng tiền")
        GridView4.GroupSummary.Clear()
        GridView4.GroupSummary.Add(item)

        GridView4.ExpandAllGroups()
        GridView4.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Fills gv3 with item-level lines ordered by item name. Columns 3, 4 and 5 each get a
    ''' thousands format and a footer total, and columns 6 to 9 are hidden.
    ''' </summary>
    Private Sub ThongKeChiTiet()
        Dim s As String = "select * from vThongKeGiaoHangChiTiet" + dk + " order by [Tên hàng]"
        ' Chuỗi ket nối với database  
        dt_adapter = New SqlClient.SqlDataAdapter(s, connectstring)
        ''Bảng dữ liệu sẽ đưa vào 
        dt_table = New DataTable("vThongKeXuatChiTiet")
        ''Nạp dữ liệu vào bảng  
        dt_adapter.Fill(dt_table)
        ''Khởi tạo view 
        dt_view = New DataView(dt_table)
        ''Gán dữ liệu vào control 
        gv3.DataSource = dt_view
        GridView3.Columns(6).Visible = False
        GridView3.Columns(7).Visible = False
        GridView3.Columns(8).Visible = False
        GridView3.Columns(9).Visible = False
        For i As Integer = 0 To 9 Step 1
            GridView3.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        GridView3.Columns(3).DisplayFormat.FormatString = "n0"
        GridView3.Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(3).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView3.Columns(3).SummaryItem.DisplayFormat = "{0:n0}"

        GridView3.Columns(4).DisplayFormat.FormatString = "n0"
        GridView3.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(4).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView3.Columns(4).SummaryItem.DisplayFormat = "{0:n0}"

        GridView3.Columns(5).DisplayFormat.FormatString = "n0"
        GridView3.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(5).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView3.Columns(5).SummaryItem.DisplayFormat = "{0:n0}"
        GridView3.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Checks the inputs for the chosen report type, builds dk and gd, and then refreshes all four
    ''' grids, not just the one on the visible tab. A failed check shows a message, moves focus to
    ''' the bad box and returns before any query runs.
    ''' </summary>
    Private Sub cmdXem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXem.Click
        Dim sqlxt As String
        ' The truck filter uses the code from the hidden cobMaXeTai, not the visible name. Any
        ' single quote is doubled, so O'B becomes O''B inside the N'...' literal.
        If cobXeTai.Text = "" Then
            sqlxt = ""
        Else
            sqlxt = " and [Mã xe]=N'" + Replace(cobMaXeTai.Text, "'", "''") + "'"
        End If
        Select Case cobLoai.Text
            Case "Ngày"
                If dNgay.Text = "" Then
                    MsgBox("Chưa chọn ngày")
                    dNgay.Focus()
                    Exit Sub
                End If
                ' Converts the stored date to style 103, which is dd/mm/yyyy, and compares it as
                ' text with dNgay.Text. This only matches when the edit shows its date as, for
                ' example, 05/03/2024.
                dk = " where CONVERT (VARCHAR(10), [Ngày lập], 103)=N'" + Replace(dNgay.Text, "'", "''") + "'" & sqlxt
                gd = "Ngày " & dNgay.Text
            Case "Tháng"
                If dThang.Text = "" Then
                    MsgBox("Chưa chọn tháng")
                    dThang.Focus()
                    Exit Sub
                End If
                ' Filters on the view's own month and year columns. March 2024 gives " where
                ' [Tháng]=3 and [Năm]=2024".
                dk = " where [Tháng]=" & dThang.DateTime.Month & " and [Năm]=" & dThang.DateTime.Year & sqlxt
                gd = "Tháng " & dThang.Text
            Case "Giai đoạn"
                If dTuThang.Text = "" Then
                    MsgBox("Chưa chọn ngày bắt đầu")
                    dTuThang.Focus()
                    Exit Sub
                End If
                If dDenThang.Text = "" Then
                    MsgBox("Chưa chọn ngày kết thúc")
                    dDenThang.Focus()
                    Exit Sub
                End If
                ' Only the date parts are compared, so a range that starts and ends on the same
                ' day is accepted.
                If dTuThang.DateTime.Date > dDenThang.DateTime.Date Then
                    MsgBox("Ngày bắt đầu và ngày kết thúc không hợp lệ")
                    dTuThang.Focus()
                    Exit Sub
                End If
                Dim kthuc, txtngay, txtthang, bdau As String
                ' txtngay and txtthang are Strings, so the integer Day and Month are turned into
                ' text when assigned.
                If dTuThang.DateTime.Day < 10 Then
                    txtngay = "0" & dTuThang.DateTime.Day
                Else
                    txtngay = dTuThang.DateTime.Day
                End If
                If dTuThang.DateTime.Month < 10 Then
                    txtthang = "0" & dTuThang.DateTime.Month
                Else
                    txtthang = dTuThang.DateTime.Month
                End If
                ' Builds the start date as yyyyMMdd with zero padding so it has the same shape
                ' as CONVERT style 112 and sorts as a date. For example, day 5, month 3, year 2024
                ' gives "20240305".
                bdau = dTuThang.DateTime.Year & txtthang & txtngay

                ' The end date gets the same padding in the reused variables. For example, 5 April
                ' 2024 gives kthuc "20240405".
                If dDenThang.DateTime.Day < 10 Then
                    txtngay = "0" & dDenThang.DateTime.Day
                Else
                    txtngay = dDenThang.DateTime.Day
                End If
                If dDenThang.DateTime.Month < 10 Then
                    txtthang = "0" & dDenThang.DateTime.Month
                Else
                    txtthang = dDenThang.DateTime.Month
                End If

                kthuc = dDenThang.DateTime.Year & txtthang & txtngay

                ' BETWEEN includes both ends. Because both sides have the fixed eight-character
                ' yyyyMMdd form, comparing them as text gives date order: '20240305' to '20240405'
                ' keeps every row from 5 March through 5 April.
                dk = " where (CONVERT (VARCHAR(8), [Ngày lập], 112) between '" & bdau & "' and '" & kthuc + "')" & sqlxt
                gd = "Từ tháng " & dTuThang.Text & " đến tháng " & dDenThang.Text
            Case "Quý"
                ' Val returns 0 for empty or non-numeric text, so either one is rejected here.
                If Val(cobQuy.Text) <= 0 Then
                    MsgBox("Quý không hợp lệ")
                    cobQuy.Focus()
                    Exit Sub
                End If

                If dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    dNam.Focus()
                    Exit Sub
                End If
                ' Quarter q covers months 3q-2 through 3q. For example, q = 2 gives months 4 to 6
                ' of the year taken from dNam.
                Select Case Val(cobQuy.Text)
                    Case 1
                        dk = " where [Tháng]>=1 and [Tháng]<= 3 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 1 năm " & dNam.DateTime.Year
                    Case 2
                        dk = " where [Tháng]>=4 and [Tháng]<= 6 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 2 năm " & dNam.DateTime.Year
                    Case 3
                        dk = " where [Tháng]>=7 and [Tháng]<= 9 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 3 năm " & dNam.DateTime.Year
                    Case 4
                        dk = " where [Tháng]>=10 and [Tháng]<= 12 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 4 năm " & dNam.DateTime.Year
                End Select
            Case "Năm"
                If dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    dNam.Focus()
                    Exit Sub
                End If
                ' The year filter uses only the Year part of dNam's date.
                dk = " where [Năm]=" & dNam.DateTime.Year & sqlxt
                gd = "Năm " & dNam.DateTime.Year
        End Select
        ' nhanflash is set before frmFlash.Show. DoEvents lets the splash form paint before the
        ' four queries block the UI thread.
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        ' Each of the four calls replaces dt_adapter, dt_table and dt_view, so they run one after
        ' another and the last call's data stays in those fields.
        Call ThongKeTheoPhieu()
        Call ThongKeGroupPhieu()
        Call ThongKeGroupXeTai()
        Call ThongKeChiTiet()
        frmFlash.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds dk and gd from the current inputs using the same rules as cmdXem_Click, so a change
    ''' to one filter must be made in both. It then prints the visible tab. The row-count check
    ''' reads the grid from the last Xem, but the report runs its own query with the dk just built.
    ''' </summary>
    Private Sub cmdIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIn.Click
        Dim sqlxt As String

        If cobXeTai.Text = "" Then
            sqlxt = ""
        Else
            sqlxt = " and [Mã xe]=N'" + Replace(cobMaXeTai.Text, "'", "''") + "'"
        End If
        Select Case cobLoai.Text
            Case "Ngày"
                If dNgay.Text = "" Then
                    MsgBox("Chưa chọn ngày")
                    dNgay.Focus()
                    Exit Sub
                End If
                dk = " where CONVERT (VARCHAR(10), [Ngày lập], 103)=N'" + Replace(dNgay.Text, "'", "''") + "'" & sqlxt
                gd = "Ngày " & dNgay.Text
            Case "Tháng"
                If dThang.Text = "" Then
                    MsgBox("Chưa chọn tháng")
                    dThang.Focus()
                    Exit Sub
                End If
                dk = " where [Tháng]=" & dThang.DateTime.Month & " and [Năm]=" & dThang.DateTime.Year & sqlxt
                gd = "Tháng " & dThang.Text
            Case "Giai đoạn"
                If dTuThang.Text = "" Then
                    MsgBox("Chưa chọn ngày bắt đầu")
                    dTuThang.Focus()
                    Exit Sub
                End If
                If dDenThang.Text = "" Then
                    MsgBox("Chưa chọn ngày kết thúc")
                    dDenThang.Focus()
                    Exit Sub
                End If
                If dTuThang.DateTime.Date > dDenThang.DateTime.Date Then
                    MsgBox("Ngày bắt đầu và ngày kết thúc không hợp lệ")
                    dTuThang.Focus()
                    Exit Sub
                End If
                Dim kthuc, txtngay, txtthang, bdau As String
                If dTuThang.DateTime.Day < 10 Then
                    txtngay = "0" & dTuThang.DateTime.Day
                Else
                    txtngay = dTuThang.DateTime.Day
                End If
                If dTuThang.DateTime.Month < 10 Then
                    txtthang = "0" & dTuThang.DateTime.Month
                Else
                    txtthang = dTuThang.DateTime.Month
                End If
                bdau = dTuThang.DateTime.Year & txtthang & txtngay

                If dDenThang.DateTime.Day < 10 Then
                    txtngay = "0" & dDenThang.DateTime.Day
                Else
                    txtngay = dDenThang.DateTime.Day
                End If
                If dDenThang.DateTime.Month < 10 Then
                    txtthang = "0" & dDenThang.DateTime.Month
                Else
                    txtthang = dDenThang.DateTime.Month
                End If

                kthuc = dDenThang.DateTime.Year & txtthang & txtngay

                dk = " where (CONVERT (VARCHAR(8), [Ngày lập], 112) between '" & bdau & "' and '" & kthuc + "')" & sqlxt
                gd = "Từ tháng " & dTuThang.Text & " đến tháng " & dDenThang.Text
            Case "Quý"
                If Val(cobQuy.Text) <= 0 Then
                    MsgBox("Quý không hợp lệ")
                    cobQuy.Focus()
                    Exit Sub
                End If

                If dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    dNam.Focus()
                    Exit Sub
                End If
                Select Case Val(cobQuy.Text)
                    Case 1
                        dk = " where [Tháng]>=1 and [Tháng]<= 3 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 1 năm " & dNam.DateTime.Year
                    Case 2
                        dk = " where [Tháng]>=4 and [Tháng]<= 6 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 2 năm " & dNam.DateTime.Year
                    Case 3
                        dk = " where [Tháng]>=7 and [Tháng]<= 9 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 3 năm " & dNam.DateTime.Year
                    Case 4
                        dk = " where [Tháng]>=10 and [Tháng]<= 12 and [Năm]=" & dNam.DateTime.Year & sqlxt
                        gd = "Quý 4 năm " & dNam.DateTime.Year
                End Select
            Case "Năm"
                If dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    dNam.Focus()
                    Exit Sub
                End If
                dk = " where [Năm]=" & dNam.DateTime.Year & sqlxt
                gd = "Năm " & dNam.DateTime.Year
        End Select
        ' Tab index 2 is checked against GridView4 and tab index 3 against GridView3, matching the
        ' grids each tab page shows.
        Select Case XtraTabControl1.SelectedTabPageIndex
            Case 0
                If GridView1.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()


                Dim rp As rpThongKePhieuGiaoHang = New rpThongKePhieuGiaoHang
                rp.lblTuaDe.Text = "THỐNG KÊ XE GIAO HÀNG"
                '-----Tạo kết nối------
                Dim connectionParameters As MsSqlConnectionParameters
                ' The report gets its own SQL Server connection from the shared server, database
                ' and login values, using SQL Server authentication, and reads its data again
                ' instead of taking it from the grid.
                connectionParameters = New MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, MsSqlAuthorizationType.SqlServer)
                ''-----Tạo sql datasource-------
                Dim ds As New SqlDataSource(connectionParameters)
                '-----Tạo câu lệnh-----
                Dim sq As New CustomSqlQuery
                ' The query Name must equal rp.DataMember, so the report binds to this query's
                ' rows.
                sq.Name = "vThongKeXuatPhieu"
                sq.Sql = "select * from vThongKeGiaoHangPhieu" & dk & " ORDER BY CONVERT(int, [Số phiếu])"
                ds.Queries.Add(sq)
                rp.DataSource = ds
                rp.DataMember = "vThongKeXuatPhieu"
                rp.lblDonVi.Text = ts_tendonvi
                rp.lblDiaChi.Text = ts_diachidonvi
                rp.lblDienThoai.Text = ts_dienthoaidv
                rp.lblGiaiDoan.Text = gd

                ' Builds the place-and-date line without zero padding, for example ", ngày 5 tháng
                ' 3 năm 2024" after the place name.
                rp.lblNgay.Text = ts_diadanh & ", ngày " & Now.Date.Day & " tháng " & Now.Date.Month & " năm " & Now.Date.Year
                ' CreateDocument builds the pages before the report is handed to the preview form.
                rp.CreateDocument()
                Dim frm As frmIn = New frmIn
                frm.Text = "In TK xe giao hàng"
                frm.DocumentViewer1.DocumentSource = rp
                ' The three extra document buttons on the preview form are disabled for the
                ' summary reports. Only the detail report in tab 3 enables HoaDon.
                frm.HoaDon.Enabled = False
                frm.UyNhiemChi.Enabled = False
                frm.GiayNopTien.Enabled = False
                ' The preview opens as a non-modal MDI child of frmMain, so this method returns
                ' while the preview stays open. The splash is closed only after the preview is
                ' shown.
                frm.MdiParent = frmMain
                frm.Show()
                frm.Focus()
                frmFlash.Close()
                Application.DoEvents()
            Case 1
                If GridView2.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()

                Dim rp As rpThongKePhieuGiaoHangGroup = New rpThongKePhieuGiaoHangGroup
                rp.lblTuaDe.Text = "THỐNG KÊ XE GIAO HÀNG CÓ NHÓM"
                '-----Tạo kết nối------
                Dim connectionParameters As MsSqlConnectionParameters
                connectionParameters = New MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, MsSqlAuthorizationType.SqlServer)
                ''-----Tạo sql datasource-------
                Dim ds As New SqlDataSource(connectionParameters)
                '-----Tạo câu lệnh-----
                Dim sq As New CustomSqlQuery
                sq.Name = "vThongKeXuatGroupPhieu"
                sq.Sql = "select * from vThongKeGiaoHangGroupPhieu" & dk & " ORDER BY CONVERT(int, [Số phiếu])"
                ds.Queries.Add(sq)
                rp.DataSource = ds
                rp.DataMember = "vThongKeXuatGroupPhieu"
                rp.lblDonVi.Text = ts_tendonvi
                rp.lblDiaChi.Text = ts_diachidonvi
                rp.lblDienThoai.Text = ts_dienthoaidv
                rp.lblGiaiDoan.Text = gd

                rp.lblNgay.Text = ts_diadanh & ", ngày " & Now.Date.Day & " tháng " & Now.Date.Month & " năm " & Now.Date.Year
                rp.CreateDocument()
                Dim frm As frmIn = New frmIn
                frm.Text = "In TK xe giao hàng"
                frm.DocumentViewer1.DocumentSource = rp
                frm.HoaDon.Enabled = False
                frm.UyNhiemChi.Enabled = False
                frm.GiayNopTien.Enabled = False
                frm.MdiParent = frmMain
                frm.Show()
                frm.Focus()
                frmFlash.Close()
                Application.DoEvents()
            Case 2
                If GridView4.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()

                Dim rp As rpThongKePhieuGiaoHangGroupXe = New rpThongKePhieuGiaoHangGroupXe
                rp.lblTuaDe.Text = "THỐNG KÊ XE GIAO HÀNG THEO XE"
                '-----Tạo kết nối------
                Dim connectionParameters As MsSqlConnectionParameters
                connectionParameters = New MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, MsSqlAuthorizationType.SqlServer)
                ''-----Tạo sql datasource-------
                Dim ds As New SqlDataSource(connectionParameters)
                '-----Tạo câu lệnh-----
                Dim sq As New CustomSqlQuery
                ' This query name is the same as in tab 1, which works because each report gets
                ' its own SqlDataSource, and it matches the DataMember set below.
                sq.Name = "vThongKeXuatGroupPhieu"
                sq.Sql = "select * from vThongKeGiaoHangGroupXeTai" & dk & " ORDER BY CONVERT(int, [Số phiếu])"
                ds.Queries.Add(sq)
                rp.DataSource = ds
                rp.DataMember = "vThongKeXuatGroupPhieu"
                rp.lblDonVi.Text = ts_tendonvi
                rp.lblDiaChi.Text = ts_diachidonvi
                rp.lblDienThoai.Text = ts_dienthoaidv
                rp.lblGiaiDoan.Text = gd

                rp.lblNgay.Text = ts_diadanh & ", ngày " & Now.Date.Day & " tháng " & Now.Date.Month & " năm " & Now.Date.Year
                rp.CreateDocument()
                Dim frm As frmIn = New frmIn
                frm.Text = "In TK xe giao hàng"
                frm.DocumentViewer1.DocumentSource = rp
                frm.HoaDon.Enabled = False
                frm.UyNhiemChi.Enabled = False
                frm.GiayNopTien.Enabled = False
                frm.MdiParent = frmMain
                frm.Show()
                frm.Focus()
                frmFlash.Close()
                Application.DoEvents()
            Case 3
                If GridView3.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()

                Dim rp As rpThongKeGiaoHangCT = New rpThongKeGiaoHangCT
                rp.lblTuaDe.Text = "THỐNG KÊ CHI TIẾT XE GIAO HÀNG"
                '-----Tạo kết nối------
                Dim connectionParameters As MsSqlConnectionParameters
                connectionParameters = New MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, MsSqlAuthorizationType.SqlServer)
                ''-----Tạo sql datasource-------
                Dim ds As New SqlDataSource(connectionParameters)
                '-----Tạo câu lệnh-----
                Dim sq As New CustomSqlQuery
                sq.Name = "vThongKeXuatChiTiet"
                sq.Sql = "select * from vThongKeGiaoHangChiTiet" & dk & " order by [Tên hàng]"
                ds.Queries.Add(sq)
                rp.DataSource = ds
                rp.DataMember = "vThongKeXuatChiTiet"
                rp.lblDonVi.Text = ts_tendonvi
                rp.lblDiaChi.Text = ts_diachidonvi
                rp.lblDienThoai.Text = ts_dienthoaidv
                rp.lblGiaiDoan.Text = gd

                rp.lblNgay.Text = ts_diadanh & ", ngày " & Now.Date.Day & " tháng " & Now.Date.Month & " năm " & Now.Date.Year
                rp.CreateDocument()
                Dim frm As frmIn = New frmIn
                frm.Text = "In TK xe giao hàng"
                frm.DocumentViewer1.DocumentSource = rp
                ' The detail report is the only one that enables HoaDon on the preview form.
                frm.HoaDon.Enabled = True
                frm.UyNhiemChi.Enabled = False
                frm.GiayNopTien.Enabled = False
                frm.MdiParent = frmMain
                frm.Show()
                frm.Focus()
                frmFlash.Close()
                Application.DoEvents()
        End Select

    End Sub
    Private Sub cmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThoat.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes one cell through late binding on any sheet object. The address is built by joining
    ''' the letter and the row number, so "A" and 2 give "A2".
    ''' </summary>
    Public Sub Set_Range_Value(ByVal tSheet As Object, ByVal Column_Label As String, ByVal Row_Num As Integer, ByVal tValue As Object)
        ' Lưu giá trị vào 1 cell trong 1 sheet nào đó của Excel
        ' Tham số truyền vào:
        ' tSheet: Đối tượng sheet sẽ lưu trữ giá trị
        ' Column_Label: Tên cột trong sheet
        ' Row_Num: Số thứ tự của dòng trong sheet
        ' tValue: Giá trị sẽ được lưu trữ vào cell.
        tSheet.Range(Column_Label & Row_Num).Value = tValue
    End Sub
    ''' <summary>
    ''' Exports the grid on the visible tab to an .xls file, then opens that file in Excel through
    ''' late-bound COM, adds a title row and a period row on top, saves it, and shows Excel. The
    ''' period row uses gd from the last Xem or print click, not from the current inputs.
    ''' </summary>
    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Dim filename As String
        Dim oldCulture As Globalization.CultureInfo
        Select Case XtraTabControl1.SelectedTabPageIndex
            Case 0
                If GridView1.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()

                ' The dialog offers only the .xls type, which matches the ExportToXls format.
                SaveFileDialog1.Filter = "Excel|*.xls"
                SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                ' Cancelling the dialog closes the splash, and nothing is written.
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    GridView1.ExportToXls(filename)
                    ' The thread culture is switched to en-US only for the Excel automation calls
                    ' and is put back after Excel is shown.
                    oldCulture = System.Threading.Thread.CurrentThread.CurrentCulture
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim ExcelApp As Object = CreateObject("Excel.Application")
                    Dim ExcelBook As Object = ExcelApp.Workbooks.Open(filename)
                    Dim tSheet As Object = ExcelBook.Worksheets(1)
                    ' Inserts a blank row above row 1 and writes the title into A1. This pushes
                    ' the exported header row down to row 2.
                    Dim Range As Object = tSheet.Rows(1)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 1, "THỐNG KÊ PHIẾU GIAO HÀNG")
                    ' A second blank row is inserted at row 2, which pushes the exported header to
                    ' row 3. The period caption goes into A2, so the sheet reads title, period,
                    ' then the grid export.
                    Range = tSheet.Rows(2)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 2, gd)
                    ExcelBook.Save()
                    frmFlash.Close()

                    MsgBox("Export excel thành công")
                    ' Excel is made visible only after the save, so the user sees the finished
                    ' workbook, and the Excel instance stays open.
                    tSheet.application.visible = True
                    System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
                Else
                    frmFlash.Close()
                End If

            Case 1
                If GridView2.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()

                SaveFileDialog1.Filter = "Excel|*.xls"
                SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    ' Tab 1 exports GridView2, the view grouped by receipt.
                    GridView2.ExportToXls(filename)
                    oldCulture = System.Threading.Thread.CurrentThread.CurrentCulture
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim ExcelApp As Object = CreateObject("Excel.Application")
                    Dim ExcelBook As Object = ExcelApp.Workbooks.Open(filename)
                    Dim tSheet As Object = ExcelBook.Worksheets(1)
                    Dim Range As Object = tSheet.Rows(1)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 1, "THỐNG KÊ PHIẾU GIAO HÀNG CÓ NHÓM")
                    Range = tSheet.Rows(2)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 2, gd)
                    ExcelBook.Save()
                    frmFlash.Close()

                    MsgBox("Export excel thành công")
                    tSheet.application.visible = True
                    System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
                Else
                    frmFlash.Close()
                End If
            Case 2
                If GridView4.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()

                SaveFileDialog1.Filter = "Excel|*.xls"
                SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    ' Tab 2 exports GridView4, the view grouped by truck, in line with the tab
                    ' mapping used in cmdIn_Click.
                    GridView4.ExportToXls(filename)
                    oldCulture = System.Threading.Thread.CurrentThread.CurrentCulture
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim ExcelApp As Object = CreateObject("Excel.Application")
                    Dim ExcelBook As Object = ExcelApp.Workbooks.Open(filename)
                    Dim tSheet As Object = ExcelBook.Worksheets(1)
                    Dim Range As Object = tSheet.Rows(1)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 1, "THỐNG KÊ PHIẾU GIAO HÀNG THEO XE")
                    Range = tSheet.Rows(2)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 2, gd)
                    ExcelBook.Save()
                    frmFlash.Close()

                    MsgBox("Export excel thành công")
                    tSheet.application.visible = True
                    System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
                Else
                    frmFlash.Close()
                End If
            Case 3
                If GridView3.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()

                SaveFileDialog1.Filter = "Excel|*.xls"
                SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    filename = SaveFileDialog1.FileName
                    ' Tab 3 exports GridView3, the detail lines.
                    GridView3.ExportToXls(filename)
                    oldCulture = System.Threading.Thread.CurrentThread.CurrentCulture
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim ExcelApp As Object = CreateObject("Excel.Application")
                    Dim ExcelBook As Object = ExcelApp.Workbooks.Open(filename)
                    Dim tSheet As Object = ExcelBook.Worksheets(1)
                    Dim Range As Object = tSheet.Rows(1)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 1, "THỐNG KÊ CHI TIẾT PHIẾU GIAO HÀNG")
                    Range = tSheet.Rows(2)
                    Range.Resize(1).insert
                    Set_Range_Value(tSheet, "A", 2, gd)
                    ExcelBook.Save()
                    frmFlash.Close()

                    MsgBox("Export excel thành công")
                    tSheet.application.visible = True
                    System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
                Else
                    frmFlash.Close()
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Numbers data rows in the row indicator starting at 1, so row handle 0 shows "1". Negative
    ''' handles, such as group rows, keep their default indicator text.
    ''' </summary>
    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle
        If i >= 0 Then
            i += 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub
    ''' <summary>
    ''' Same 1-based row numbering for the grid grouped by receipt.
    ''' </summary>
    Private Sub GridView2_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView2.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle
        If i >= 0 Then
            i += 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub
    ''' <summary>
    ''' Same 1-based row numbering for the detail grid.
    ''' </summary>
    Private Sub GridView3_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView3.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle
        If i >= 0 Then
            i += 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub
    ''' <summary>
    ''' Same 1-based row numbering for the grid grouped by truck.
    ''' </summary>
    Private Sub GridView4_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView4.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle
        If i >= 0 Then
            i += 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub
    Private Sub cobXeTai_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cobXeTai.SelectedIndexChanged
        ' Clearing the truck name also clears its code. cmdXem_Click and cmdIn_Click then add no
        ' truck filter, because they check the name box for empty text.
        If cobXeTai.Text = "" Then
            cobMaXeTai.Text = ""
        ElseIf cobXeTai.SelectedIndex >= 0 Then
            ' The hidden cobMaXeTai list is filled in the same order as cobXeTai, so the selected
            ' name's index picks out its truck code. If the user types a name that is not in the
            ' list, SelectedIndex is -1 and the code box is emptied, so no truck matches.
            cobMaXeTai.Text = cobMaXeTai.Properties.Items(cobXeTai.SelectedIndex)
        Else
            cobMaXeTai.Text = ""
        End If
    End Sub
End Class
