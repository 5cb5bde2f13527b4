' Filters rows from four SQL Server views by a chosen period and an optional customer code, and
' shows them in four grids. From there the current tab can be printed as a report or exported to
' an Excel file. The period type picked in cobLoai decides which date inputs are enabled.
' cmdXem_Click and cmdIn_Click each turn those inputs into a WHERE clause in dk and a caption in
' gd, which the grid loaders, report queries and Excel headers all reuse. Printing and exporting
' check the row count of the grid on the selected tab, so cmdXem_Click has to have filled that
' grid first; the export then writes the grid as it stands on screen.
Imports System.Data.SqlClient

Public Class frmThongKeXuat

    ''' <summary>
    ''' Each grid loader replaces these three fields, so after a refresh they point at the table
    ''' loaded last; every grid keeps its own DataView through its DataSource, so replacing the
    ''' fields does not empty earlier grids.
    ''' </summary>
    Private dt_table As DataTable = New DataTable
    Private dt_view As DataView = New DataView
    Private dt_adapter As New SqlDataAdapter
    ''' <summary>
    ''' dk holds a WHERE clause that starts with a space, is appended straight after a view name and
    ''' is followed by an ORDER BY; gd holds the period caption used on reports and in Excel row 2.
    ''' </summary>
    Dim gd, dk As String
    ''' <summary>
    ''' Besides colouring the focused grid rows and editors, this lays out the button row and the
    ''' quarter/year pair from the designer's current sizes, so it must run before the form is shown
    ''' in its final layout.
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

        ' Each button starts where the previous one ends, chaining cmdXem, cmdIn, cmdExcel and
        ' cmdThoat edge to edge.
        cmdIn.Left = cmdXem.Left + cmdXem.Width
        cmdExcel.Left = cmdIn.Left + cmdIn.Width
        cmdThoat.Left = cmdExcel.Left + cmdExcel.Width
        ' dNam sits right of cobQuy and takes the rest of cobLoai's width; with cobLoai 200 wide
        ' and cobQuy 80, dNam becomes 120 wide, so the pair spans exactly one cobLoai.
        dNam.Left = cobQuy.Left + cobQuy.Width
        dNam.Width = cobLoai.Width - cobQuy.Width
    End Sub
    ''' <summary>
    ''' Code held in txtMaKH when it last took focus; txtMaKH_Leave compares against it to see
    ''' whether the user changed the code.
    ''' </summary>
    Private makhcu As String
    ''' <summary>
    ''' The five item texts are matched literally by the Select Case blocks in the key handler, the
    ''' selection handler, cmdXem_Click and cmdIn_Click, so renaming one here means renaming it in
    ''' all of them.
    ''' </summary>
    Private Sub LoadLoai()
        Me.cobLoai.Properties.Items.Clear()
        Me.cobLoai.Properties.Items.Add("Ngày")
        Me.cobLoai.Properties.Items.Add("Tháng")
        Me.cobLoai.Properties.Items.Add("Giai đoạn")
        Me.cobLoai.Properties.Items.Add("Quý")
        Me.cobLoai.Properties.Items.Add("Năm")
        Me.cobLoai.Text = cobLoai.Properties.Items.Item(0)
    End Sub
    ''' <summary>
    ''' Items are the integers 1 to 4; cmdXem_Click and cmdIn_Click read them back with Val on the
    ''' text.
    ''' </summary>
    Private Sub LoadQuy()
        Me.cobQuy.Properties.Items.Clear()
        Me.cobQuy.Properties.Items.Add(1)
        Me.cobQuy.Properties.Items.Add(2)
        Me.cobQuy.Properties.Items.Add(3)
        Me.cobQuy.Properties.Items.Add(4)
    End Sub
    ''' <summary>
    ''' For keys typed inside child controls to reach this handler, the form's KeyPreview must be
    ''' on.
    ''' </summary>
    Private Sub frmThongKeXuat_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' SetFont runs first so the layout is set, then the lists are filled; the month and day
    ''' editors default to today.
    ''' </summary>
    Private Sub frmThongKeXuat_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        SetFont()
        LoadQuy()
        LoadLoai()
        dThang.EditValue = Now.Date
        dNgay.EditValue = Now.Date
        Me.XtraTabControl1.SelectedTabPageIndex = 0
        cmdXem.Select()
        ' When the global flag xuathdtudong is True, the statistics load at once, using the
        ' defaults just set and the first period type.
        If xuathdtudong = True Then
            cmdXem_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the first input of the chosen type.
    ''' </summary>
    Private Sub cobLoai_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cobLoai.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case Me.cobLoai.Text
                Case "Ngày"
                    Me.dNgay.Focus()
                Case "Tháng"
                    Me.dThang.Focus()
                Case "Giai đoạn"
                    Me.dTuThang.Focus()
                Case "Quý"
                    Me.cobQuy.Focus()
                Case "Năm"
                    Me.dNam.Focus()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Enables exactly one group of inputs per period type and, for most types, resets that group
    ''' to a default based on today, overwriting whatever the user had typed there.
    ''' </summary>
    Private Sub cobLoai_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cobLoai.SelectedIndexChanged
        Select Case Me.cobLoai.Text
            Case "Ngày"
                Me.dNgay.Enabled = True
                Me.dThang.Enabled = False
                Me.cobQuy.Enabled = False
                Me.dNam.Enabled = False
                Me.dTuThang.Enabled = False
                Me.dDenThang.Enabled = False
            Case "Tháng"
                Me.dNgay.Enabled = False
                Me.dThang.Enabled = True
                Me.cobQuy.Enabled = False
                Me.dNam.Enabled = False
                Me.dTuThang.Enabled = False
                Me.dDenThang.Enabled = False
            Case "Giai đoạn"
                Me.dNgay.Enabled = False
                Me.dThang.Enabled = False
                Me.cobQuy.Enabled = False
                Me.dNam.Enabled = False
                Me.dTuThang.Enabled = True
                Me.dDenThang.Enabled = True
                ' The range defaults to one month from today; for example, a start of 15 March
                ' gives an end of 15 April.
                dTuThang.EditValue = Now.Date
                dDenThang.EditValue = DateAdd(DateInterval.Month, 1, dTuThang.EditValue)
            Case "Quý"
                Me.dNgay.Enabled = False
                Me.dThang.Enabled = False
                Me.cobQuy.Enabled = True
                Me.dNam.Enabled = True
                Me.dTuThang.Enabled = False
                Me.dDenThang.Enabled = False
                ' Picks the quarter holding today's month; for month 8 neither of the first two
                ' tests holds, the third does, and cobQuy shows 3. Months 10 to 12 fall through to
                ' 4.
                If Now.Date.Month >= 1 And Now.Date.Month <= 3 Then
                    cobQuy.Text = 1
                Else
                    If Now.Date.Month >= 4 And Now.Date.Month <= 6 Then
                        cobQuy.Text = 2
                    Else
                        If Now.Date.Month >= 7 And Now.Date.Month <= 9 Then
                            cobQuy.Text = 3
                        Else
                            cobQuy.Text = 4
                        End If
                    End If
                End If
                ' Only the year of dNam is read later, so today's full date just serves as the
                ' current year.
                dNam.EditValue = Now.Date
            Case "Năm"
                Me.dNgay.Enabled = False
                Me.dThang.Enabled = False
                Me.cobQuy.Enabled = False
                Me.dNam.Enabled = True
                Me.dTuThang.Enabled = False
                Me.dDenThang.Enabled = False
                dNam.EditValue = Now.Date
        End Select
    End Sub

    ''' <summary>
    ''' Enter in the day editor moves to cmdXem; the other editors follow the same chain, with
    ''' cobQuy going to dNam and dTuThang going to dDenThang before cmdXem.
    ''' </summary>
    Private Sub dNgay_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dNgay.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub

    Private Sub cobQuy_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cobQuy.KeyDown
        If e.KeyCode = Keys.Enter Then
            dNam.Focus()
        End If
    End Sub

    Private Sub dThang_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dThang.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub

    Private Sub dTuThang_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dTuThang.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.dDenThang.Focus()
        End If
    End Sub

    Private Sub dDenThang_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dDenThang.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub

    Private Sub dNam_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dNam.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdXem.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Loads the per-row grid: the filter in dk is applied to the view, rows are ordered by id, and
    ''' columns are styled by position. The view must therefore keep at least ten columns in the
    ''' same order.
    ''' </summary>
    Private Sub ThongKeTheoPhieu()
        Dim i As Integer
        Dim str As String = "select * from vThongKeXuatPhieu" & dk & " order by id"
        dt_adapter = New SqlClient.SqlDataAdapter(str, connectstring)
        dt_table = New DataTable("vThongKeXuatPhieu")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        Me.gv1.DataSource = dt_view
        ' Columns 7 to 9 stay in the DataTable so the filter columns remain available, but they
        ' are hidden from the user.
        GridView1.Columns(7).Visible = False
        GridView1.Columns(8).Visible = False
        GridView1.Columns(9).Visible = False
        ' Switches the auto-filter row of every column, hidden ones included, to substring
        ' matching.
        For i = 0 To 9
            GridView1.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' Column 1 is taken as the date column and shown as day/month/year; column 6 gets
        ' thousands grouping with no decimals and a footer sum.
        GridView1.Columns(1).DisplayFormat.FormatString = "dd/MM/yyyy"
        GridView1.Columns(1).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.Columns(6).DisplayFormat.FormatString = "n0"
        GridView1.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.Columns(6).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView1.Columns(6).SummaryItem.DisplayFormat = "{0:n0}"
        GridView1.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Same load pattern as ThongKeTheoPhieu but on the grouped view, with eleven columns expected,
    ''' rows grouped under each "Số phiếu" value and a money subtotal per group.
    ''' </summary>
    Private Sub ThongKeGroupPhieu()
        Dim i As Integer
        Dim str As String = "select * from vThongKeXuatGroupPhieu" & dk & " order by id"
        dt_adapter = New SqlClient.SqlDataAdapter(str, connectstring)
        dt_table = New DataTable("vThongKeXuatGroupPhieu")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        Me.gv2.DataSource = dt_view
        GridView2.Columns(7).Visible = False
        GridView2.Columns(8).Visible = False
        GridView2.Columns(9).Visible = False
        GridView2.Columns(10).Visible = False
        For i = 0 To 10
            GridView2.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' Columns 4, 5 and 6 get whole-number formatting with grouping; only column 6 gets a grand
        ' total in the footer.
        GridView2.Columns(4).DisplayFormat.FormatString = "n0"
        GridView2.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(5).DisplayFormat.FormatString = "n0"
        GridView2.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(6).DisplayFormat.FormatString = "n0"
        GridView2.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView2.Columns(6).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView2.Columns(6).SummaryItem.DisplayFormat = "{0:n0}"
        ' The lookup is by field name, so the view must expose a column named exactly "Số phiếu"
        ' or this line fails.
        GridView2.Columns("Số phiếu").GroupIndex = 0

        ' The group summary sums "Tổng tiền" inside each group and shows it in the group footer
        ' under that same column.
        Dim item As New DevExpress.XtraGrid.GridGroupSummaryItem()
        item.FieldName = "Tổng tiền"
        item.SummaryType = DevExpress.Data.SummaryItemType.Sum
        item.DisplayFormat = "{0:n0}"
        item.ShowInGroupColumnFooter = GridView2.Columns("Tổng tiền")
        ' Clearing before adding keeps repeated clicks on Xem from stacking one more subtotal per
        ' run.
        GridView2.GroupSummary.Clear()
        GridView2.GroupSummary.Add(item)
        GridView2.ExpandAllGroups()
        GridView2.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Builds its own column list instead of select *, so the column positions used below are fixed
    ''' by this query and not by the view.
    ''' </summary>
    Private Sub ThongKeGroupKhachHang()
        Dim i As Integer
        Dim str As String
        ' Resulting columns are 0 Khách hàng, 1 Mã hàng, 2 Tên hàng, 3 ĐVT, 4 SL, 5 ĐG, 6 Tổng
        ' tiền, 7 Tháng, 8 Năm, 9 id and 10 Ngày lập. The ORDER BY turns [Mã KH] into int, so the
        ' query succeeds only while every matching code is numeric text. dk can still filter on
        ' [Mã KH] because WHERE is applied to the view's columns.
        str = "SELECT [Mã KH] + '-' + [Tên khách hàng] + '-' + [Địa chỉ] + '-' + [Điện thoại] AS [Khách hàng], [Mã hàng], [Tên hàng], ĐVT, SL, " & _
        "ĐG, [Tổng tiền], Tháng, Năm, id, [Ngày lập] FROM dbo.vThongKeXuatGroupKhachHang" & dk & " ORDER BY CONVERT(int, [Mã KH])"
        dt_adapter = New SqlClient.SqlDataAdapter(str, connectstring)
        dt_table = New DataTable("vThongKeXuatGroupKhachHang")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        Me.gv4.DataSource = dt_view
        ' Following the column list above, this hides Tháng, Năm, id and Ngày lập, and leaves the
        ' customer label, the goods columns and the amounts visible.
        GridView4.Columns(7).Visible = False
        GridView4.Columns(8).Visible = False
        GridView4.Columns(9).Visible = False
        GridView4.Columns(10).Visible = False
        For i = 0 To 10
            GridView4.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' SL, ĐG and Tổng tiern are formatted as whole numbers with grouping; only Tổng tiền is
        ' totalled.
        GridView4.Columns(4).DisplayFormat.FormatString = "n0"
        GridView4.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView4.Columns(5).DisplayFormat.FormatString = "n0"
        GridView4.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView4.Columns(6).DisplayFormat.FormatString = "n0"
        GridView4.Columns(6).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView4.Columns(6).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView4.Columns(6).SummaryItem.DisplayFormat = "{0:n0}"
        ' Rows are grouped by the combined label built in the query, so each distinct
        ' code/name/address/phone combination forms one group.
        GridView4.Columns("Khách hàng").GroupIndex = 0

        Dim item As New DevExpress.XtraGrid.GridGroupSummaryItem()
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
    ''' Loads the detail view ordered by goods name, expecting nine columns; columns 6 to 8 are
    ''' hidden and columns 3 and 5 get footer totals.
    ''' </summary>
    Private Sub ThongKeChiTiet()
        Dim i As Integer
        Dim str As String = "select * from vThongKeXuatChiTiet" & dk & " order by [Tên hàng]"
        dt_adapter = New SqlClient.SqlDataAdapter(str, connectstring)
        dt_table = New DataTable("vThongKeXuatChiTiet")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        Me.gv3.DataSource = dt_view
        GridView3.Columns(6).Visible = False
        GridView3.Columns(7).Visible = False
        GridView3.Columns(8).Visible = False
        For i = 0 To 8
            GridView3.Columns(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' Columns 3, 4 and 5 are shown as whole numbers; totals are summed only for 3 and 5, and
        ' column 4 is left without a total.
        GridView3.Columns(3).DisplayFormat.FormatString = "n0"
        GridView3.Columns(3).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(3).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView3.Columns(3).SummaryItem.DisplayFormat = "{0:n0}"
        GridView3.Columns(4).DisplayFormat.FormatString = "n0"
        GridView3.Columns(4).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(5).DisplayFormat.FormatString = "n0"
        GridView3.Columns(5).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView3.Columns(5).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        GridView3.Columns(5).SummaryItem.DisplayFormat = "{0:n0}"
        GridView3.BestFitColumns()
    End Sub
    ''' <summary>
    ''' Turns the chosen period type and customer into dk and gd, stopping with a message when an
    ''' input is empty or invalid, then reloads all four grids.
    ''' </summary>
    Private Sub cmdXem_Click(sender As Object, e As System.EventArgs) Handles cmdXem.Click
        Dim txtngay, txtthang, strCan As String
        Dim quy As Double
        ' The customer filter is added only while txtTenKH holds a name, and the lookups fill it
        ' only for a code found in tbl_khachhang. The value compared is the text of txtMaKH, with
        ' single quotes doubled for the SQL literal.
        If Me.txtTenKH.Text = "" Then
            strCan = ""
        Else
            strCan = " and [Mã KH]=N'" & Replace(Me.txtMaKH.Text, "'", "''") & "'"
        End If
        Select Case Me.cobLoai.Text
            Case "Ngày"
                If Me.dNgay.Text = "" Then
                    MsgBox("Chưa chọn ngày")
                    Me.dNgay.Focus()
                    Exit Sub
                End If
                ' CONVERT style 103 gives [Ngày lập] as dd/mm/yyyy text, so rows match only when
                ' dNgay.Text has that same shape, for example 05/03/2024. The time of day is
                ' dropped by the conversion, so every row of that date matches.
                dk = " where CONVERT (VARCHAR(10), [Ngày lập], 103)=N'" & Me.dNgay.Text & "'" & strCan
                gd = "Ngày " & Me.dNgay.Text
            Case "Tháng"
                If Me.dThang.Text = "" Then
                    MsgBox("Chưa chọn tháng")
                    Me.dThang.Focus()
                    Exit Sub
                End If
                ' Compares the view's own month and year columns; any day in August 2024 picked in
                ' dThang gives [Tháng]=8 and [Năm]=2024.
                dk = " where [Tháng]=" & Me.dThang.DateTime.Month & " and [Năm]=" & Me.dThang.DateTime.Year & strCan
                gd = "Tháng " & Me.dThang.Text
            Case "Giai đoạn"
                If Me.dTuThang.Text = "" Then
                    MsgBox("Chưa chọn ngày bắt đầu")
                    Me.dTuThang.Focus()
                    Exit Sub
                End If
                If Me.dDenThang.Text = "" Then
                    MsgBox("Chưa chọn ngày kết thúc")
                    Me.dDenThang.Focus()
                    Exit Sub
                End If
                ' Only the date parts are compared, so an equal start and end is allowed and
                ' selects a single day.
                If Me.dTuThang.DateTime.Date > Me.dDenThang.DateTime.Date Then
                    MsgBox("Ngày bắt đầu và ngày kết thúc không hợp lệ")
                    Me.dTuThang.Focus()
                    Exit Sub
                End If
                ' Both ends are built as yyyyMMdd with zero padding, the shape of CONVERT style
                ' 112 in the WHERE clause. For example, day 5 of month 3 of 2024 becomes
                ' "20240305". Without the padding, "202435" would not line up with the text SQL
                ' produces.
                If Me.dTuThang.DateTime.Day < 10 Then
                    txtngay = "0" & Me.dTuThang.DateTime.Day
                Else
                    txtngay = Me.dTuThang.DateTime.Day
                End If
                If Me.dTuThang.DateTime.Month < 10 Then
                    txtthang = "0" & Me.dTuThang.DateTime.Month
                Else
                    txtthang = Me.dTuThang.DateTime.Month
                End If
                Dim bdau As String = Me.dTuThang.DateTime.Year & txtthang & txtngay
                If Me.dDenThang.DateTime.Day < 10 Then
                    txtngay = "0" & Me.dDenThang.DateTime.Day
                Else
                    txtngay = Me.dDenThang.DateTime.Day
                End If
                If Me.dDenThang.DateTime.Month < 10 Then
                    txtthang = "0" & Me.dDenThang.DateTime.Month
                Else
                    txtthang = Me.dDenThang.DateTime.Month
                End If
                Dim kthuc As String = Me.dDenThang.DateTime.Year & txtthang & txtngay
                ' BETWEEN compares two strings of year/month/day text (CONVERT style 112), so the
                ' ordering by characters is the ordering by date.
                dk = " where (CONVERT (VARCHAR(8), [Ngày lập], 112) between '" & bdau & "' and '" & kthuc & "')" & strCan
                gd = "Từ ngày " & Me.dTuThang.Text & " đến ngày " & Me.dDenThang.Text
            Case "Quý"
                ' Val returns 0 for empty or non-numeric text, so a blank quarter is caught here.
                If Val(Me.cobQuy.Text) <= 0 Then
                    MsgBox("Quý không hợp lệ")
                    Me.cobQuy.Focus()
                    Exit Sub
                End If
                If Me.dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    Me.dNam.Focus()
                    Exit Sub
                End If
                ' Text "2" gives quy = 2, and that branch keeps months 4 to 6 of dNam's year; the
                ' day and month in dNam are ignored.
                quy = Val(Me.cobQuy.Text)
                If quy = 1 Then
                    dk = " where [Tháng]>=1 and [Tháng]<= 3 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 1 năm " & Me.dNam.DateTime.Year
                ElseIf quy = 2 Then
                    dk = " where [Tháng]>=4 and [Tháng]<= 6 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 2 năm " & Me.dNam.DateTime.Year
                ElseIf quy = 3 Then
                    dk = " where [Tháng]>=7 and [Tháng]<= 9 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 3 năm " & Me.dNam.DateTime.Year
                ElseIf quy = 4 Then
                    dk = " where [Tháng]>=10 and [Tháng]<= 12 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 4 năm " & Me.dNam.DateTime.Year
                End If
            Case "Năm"
                If Me.dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    Me.dNam.Focus()
                    Exit Sub
                End If
                ' Every year filter compares with [Năm] only, so all months of that year are
                ' included.
                dk = " where [Năm]=" & Me.dNam.DateTime.Year & strCan
                gd = "Năm " & Me.dNam.DateTime.Year
        End Select

        ' The flash form is shown and DoEvents lets it paint before the four blocking queries run
        ' on the UI thread.
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        ' All four grids are reloaded with the same dk, so every tab shows the same period and
        ' customer; each loader opens its own adapter and query.
        ThongKeTheoPhieu()
        ThongKeGroupPhieu()
        ThongKeGroupKhachHang()
        ThongKeChiTiet()
        frmFlash.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds dk and gd from the current inputs exactly as cmdXem_Click does, then prints the
    ''' selected tab. The report runs its own query with the new dk, while the empty check reads the
    ''' grid filled by the last Xem.
    ''' </summary>
    Private Sub cmdIn_Click(sender As Object, e As System.EventArgs) Handles cmdIn.Click
        Dim txtngay, txtthang, strCan As String
        Dim quy As Double
        If Me.txtTenKH.Text = "" Then
            strCan = ""
        Else
            strCan = " and [Mã KH]=N'" & Replace(Me.txtMaKH.Text, "'", "''") & "'"
        End If
        Select Case Me.cobLoai.Text
            Case "Ngày"
                If Me.dNgay.Text = "" Then
                    MsgBox("Chưa chọn ngày")
                    Me.dNgay.Focus()
                    Exit Sub
                End If
                dk = " where CONVERT (VARCHAR(10), [Ngày lập], 103)=N'" & Me.dNgay.Text & "'" & strCan
                gd = "Ngày " & Me.dNgay.Text
            Case "Tháng"
                If Me.dThang.Text = "" Then
                    MsgBox("Chưa chọn tháng")
                    Me.dThang.Focus()
                    Exit Sub
                End If
                dk = " where [Tháng]=" & Me.dThang.DateTime.Month & " and [Năm]=" & Me.dThang.DateTime.Year & strCan
                gd = "Tháng " & Me.dThang.Text
            Case "Giai đoạn"
                If Me.dTuThang.Text = "" Then
                    MsgBox("Chưa chọn ngày bắt đầu")
                    Me.dTuThang.Focus()
                    Exit Sub
                End If
                If Me.dDenThang.Text = "" Then
                    MsgBox("Chưa chọn ngày kết thúc")
                    Me.dDenThang.Focus()
                    Exit Sub
                End If
                If Me.dTuThang.DateTime.Date > Me.dDenThang.DateTime.Date Then
                    MsgBox("Ngày bắt đầu và ngày kết thúc không hợp lệ")
                    Me.dTuThang.Focus()
                    Exit Sub
                End If
                If Me.dTuThang.DateTime.Day < 10 Then
                    txtngay = "0" & Me.dTuThang.DateTime.Day
                Else
                    txtngay = Me.dTuThang.DateTime.Day
                End If
                If Me.dTuThang.DateTime.Month < 10 Then
                    txtthang = "0" & Me.dTuThang.DateTime.Month
                Else
                    txtthang = Me.dTuThang.DateTime.Month
                End If
                Dim bdau As String = Me.dTuThang.DateTime.Year & txtthang & txtngay
                If Me.dDenThang.DateTime.Day < 10 Then
                    txtngay = "0" & Me.dDenThang.DateTime.Day
                Else
                    txtngay = Me.dDenThang.DateTime.Day
                End If
                If Me.dDenThang.DateTime.Month < 10 Then
                    txtthang = "0" & Me.dDenThang.DateTime.Month
                Else
                    txtthang = Me.dDenThang.DateTime.Month
                End If
                Dim kthuc As String = Me.dDenThang.DateTime.Year & txtthang & txtngay
                ' BETWEEN includes both ends, so rows dated on the start day and on the end day
                ' are both printed.
                dk = " where (CONVERT (VARCHAR(8), [Ngày lập], 112) between '" & bdau & "' and '" & kthuc & "')" & strCan
                gd = "Từ ngày " & Me.dTuThang.Text & " đến ngày " & Me.dDenThang.Text
            Case "Quý"
                If Val(Me.cobQuy.Text) <= 0 Then
                    MsgBox("Quý không hợp lệ")
                    Me.cobQuy.Focus()
                    Exit Sub
                End If
                If Me.dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    Me.dNam.Focus()
                    Exit Sub
                End If
                quy = Val(Me.cobQuy.Text)
                If quy = 1 Then
                    dk = " where [Tháng]>=1 and [Tháng]<= 3 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 1 năm " & Me.dNam.DateTime.Year
                ElseIf quy = 2 Then
                    dk = " where [Tháng]>=4 and [Tháng]<= 6 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 2 năm " & Me.dNam.DateTime.Year
                ElseIf quy = 3 Then
                    dk = " where [Tháng]>=7 and [Tháng]<= 9 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 3 năm " & Me.dNam.DateTime.Year
                ElseIf quy = 4 Then
                    dk = " where [Tháng]>=10 and [Tháng]<= 12 and [Năm]=" & Me.dNam.DateTime.Year & strCan
                    gd = "Quý 4 năm " & Me.dNam.DateTime.Year
                End If
            Case "Năm"
                If Me.dNam.Text = "" Then
                    MsgBox("Năm không hợp lệ")
                    Me.dNam.Focus()
                    Exit Sub
                End If
                dk = " where [Năm]=" & Me.dNam.DateTime.Year & strCan
                gd = "Năm " & Me.dNam.DateTime.Year
        End Select

        ' Tab indexes map to grids as 0 to GridView1, 1 to GridView2, 2 to GridView4 and 3 to
        ' GridView3, so the order of the tab pages must follow this mapping.
        Select Case Me.XtraTabControl1.SelectedTabPageIndex
            Case 0
                ' No report is built when the grid on this tab has no rows.
                If GridView1.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()
                Dim rpt As New rpThongKePhieuXuat
                rpt.lblTuaDe.Text = "THỐNG KÊ PHIẾU XUẤT"
                ' The report gets its own data source, built from the global server, database and
                ' SQL Server login values, and not from connectstring used by the grids.
                Dim MsSqlConnectionParameters1 As New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.SqlServer)
                Dim SqlDataSource1 As New DevExpress.DataAccess.Sql.SqlDataSource(MsSqlConnectionParameters1)
                ' The report query mirrors the grid query, view, dk and ordering alike, so the
                ' printout lists the same rows the grid would show for these inputs.
                Dim CustomSqlQuery1 As New DevExpress.DataAccess.Sql.CustomSqlQuery
                CustomSqlQuery1.Name = "vThongKeXuatPhieu"
                CustomSqlQuery1.Sql = "select * from vThongKeXuatPhieu" & dk & " order by id"
                SqlDataSource1.Queries.Add(CustomSqlQuery1)
                rpt.DataSource = SqlDataSource1
                ' DataMember must equal the query's Name, not the view name, for the report to
                ' bind to this query's rows.
                rpt.DataMember = "vThongKeXuatPhieu"
                rpt.lblDonVi.Text = ts_tendonvi
                rpt.lblDiaChi.Text = ts_diachidonvi
                rpt.lblDienThoai.Text = ts_dienthoaidv
                rpt.lblGiaiDoan.Text = gd
                ' The place-and-date line always takes its date from dNgay, whatever period type
                ' is chosen; dNgay holds today unless the user changed it.
                rpt.lblNgay.Text = ts_diadanh & ", ngày " & Me.dNgay.DateTime.Day & " tháng " _
                    & Me.dNgay.DateTime.Month & " năm " & Me.dNgay.DateTime.Year
                ' The document is generated here, while the flash form is still showing, before it
                ' is handed to the viewer.
                rpt.CreateDocument()
                Dim frm As New frmIn
                frm.Text = "In TK phiếu xuất"
                frm.DocumentViewer1.DocumentSource = rpt
                ' In this print window the three extra buttons are all turned off; only the detail
                ' report turns HoaDon on.
                frm.HoaDon.Enabled = False
                frm.UyNhiemChi.Enabled = False
                frm.GiayNopTien.Enabled = False
                ' The viewer opens as a child window of frmMain and not as a modal dialog, so this
                ' handler returns as soon as it is shown.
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
                Dim rpt As New rpThongKePhieuXuatGroup
                rpt.lblTuaDe.Text = "THỐNG KÊ PHIẾU XUẤT CÓ NHÓM"
                Dim MsSqlConnectionParameters1 As New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.SqlServer)
                Dim SqlDataSource1 As New DevExpress.DataAccess.Sql.SqlDataSource(MsSqlConnectionParameters1)
                Dim CustomSqlQuery1 As New DevExpress.DataAccess.Sql.CustomSqlQuery
                CustomSqlQuery1.Name = "vThongKeXuatGroupPhieu"
                CustomSqlQuery1.Sql = "select * from vThongKeXuatGroupPhieu" & dk & " order by id"
                SqlDataSource1.Queries.Add(CustomSqlQuery1)
                rpt.DataSource = SqlDataSource1
                rpt.DataMember = "vThongKeXuatGroupPhieu"
                rpt.lblDonVi.Text = ts_tendonvi
                rpt.lblDiaChi.Text = ts_diachidonvi
                rpt.lblDienThoai.Text = ts_dienthoaidv
                rpt.lblGiaiDoan.Text = gd
                rpt.lblNgay.Text = ts_diadanh & ", ngày " & Me.dNgay.DateTime.Day & " tháng " _
                    & Me.dNgay.DateTime.Month & " năm " & Me.dNgay.DateTime.Year
                rpt.CreateDocument()
                Dim frm As New frmIn
                frm.Text = "In TK phiếu xuất"
                frm.DocumentViewer1.DocumentSource = rpt
                frm.HoaDon.Enabled = False
                frm.UyNhiemChi.Enabled = False
                frm.GiayNopTien.Enabled = False
                frm.MdiParent = frmMain
                frm.Show()
                frm.Focus()
                frmFlash.Close()
                Application.DoEvents()
            Case 2
                ' Tab index 2 holds the customer grouping, so the check uses GridView4 here.
                If GridView4.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()
                Dim rpt As New rpThongKePhieuXuatGroupKhachHang
                rpt.lblTuaDe.Text = "THỐNG KÊ PHIẾU XUẤT THEO KHÁCH HÀNG"
                Dim MsSqlConnectionParameters1 As New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.SqlServer)
                Dim SqlDataSource1 As New DevExpress.DataAccess.Sql.SqlDataSource(MsSqlConnectionParameters1)
                Dim CustomSqlQuery1 As New DevExpress.DataAccess.Sql.CustomSqlQuery
                ' The query is named "vThongKeXuatGroupPhieu" although it reads the customer view;
                ' the DataMember below uses the same name, which is what binds them.
                CustomSqlQuery1.Name = "vThongKeXuatGroupPhieu"
                ' The report orders by id and reads the view's own columns, not the combined
                ' customer label built for GridView4.
                CustomSqlQuery1.Sql = "select * from vThongKeXuatGroupKhachHang" & dk & " order by id"
                SqlDataSource1.Queries.Add(CustomSqlQuery1)
                rpt.DataSource = SqlDataSource1
                rpt.DataMember = "vThongKeXuatGroupPhieu"
                rpt.lblDonVi.Text = ts_tendonvi
                rpt.lblDiaChi.Text = ts_diachidonvi
                rpt.lblDienThoai.Text = ts_dienthoaidv
                rpt.lblGiaiDoan.Text = gd
                rpt.lblNgay.Text = ts_diadanh & ", ngày " & Me.dNgay.DateTime.Day & " tháng " _
                    & Me.dNgay.DateTime.Month & " năm " & Me.dNgay.DateTime.Year
                rpt.CreateDocument()
                Dim frm As New frmIn
                frm.Text = "In TK phiếu xuất"
                frm.DocumentViewer1.DocumentSource = rpt
                frm.HoaDon.Enabled = False
                frm.UyNhiemChi.Enabled = False
                frm.GiayNopTien.Enabled = False
                frm.MdiParent = frmMain
                frm.Show()
                frm.Focus()
                frmFlash.Close()
                Application.DoEvents()
            Case 3
                ' Tab index 3 holds the detail view, so the check uses GridView3.
                If GridView3.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()
                Dim rpt As New rpThongKeXuatCT
                rpt.lblTuaDe.Text = "THỐNG KÊ CHI TIẾT PHIẾU XUẤT"
                Dim MsSqlConnectionParameters1 As New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.SqlServer)
                Dim SqlDataSource1 As New DevExpress.DataAccess.Sql.SqlDataSource(MsSqlConnectionParameters1)
                Dim CustomSqlQuery1 As New DevExpress.DataAccess.Sql.CustomSqlQuery
                CustomSqlQuery1.Name = "vThongKeXuatChiTiet"
                CustomSqlQuery1.Sql = "select * from vThongKeXuatChiTiet" & dk & " order by [Tên hàng]"
                SqlDataSource1.Queries.Add(CustomSqlQuery1)
                rpt.DataSource = SqlDataSource1
                rpt.DataMember = "vThongKeXuatChiTiet"
                rpt.lblDonVi.Text = ts_tendonvi
                rpt.lblDiaChi.Text = ts_diachidonvi
                rpt.lblDienThoai.Text = ts_dienthoaidv
                rpt.lblGiaiDoan.Text = gd
                rpt.lblNgay.Text = ts_diadanh & ", ngày " & Me.dNgay.DateTime.Day & " tháng " _
                    & Me.dNgay.DateTime.Month & " năm " & Me.dNgay.DateTime.Year
                rpt.CreateDocument()
                Dim frm As New frmIn
                frm.Text = "In TK phiếu xuất"
                frm.DocumentViewer1.DocumentSource = rpt
                ' The detail report is the only one that enables HoaDon in the print window.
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

    Private Sub cmdThoat_Click(sender As Object, e As System.EventArgs) Handles cmdThoat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes one cell through late binding; column "A" and row 1 address cell "A1".
    ''' </summary>
    Public Sub Set_Range_Value(tSheet As Object, Column_Label As String, Row_Num As Integer, tValue As Object)
        tSheet.Range(Column_Label & Row_Num).Value = tValue
    End Sub

    ''' <summary>
    ''' Exports the grid of the selected tab to an .xls file, then reopens it in Excel to add a
    ''' title row and the gd caption above the data.
    ''' </summary>
    Private Sub cmdExcel_Click(sender As Object, e As System.EventArgs) Handles cmdExcel.Click
        Dim strLuu As String
        Select Case Me.XtraTabControl1.SelectedTabPageIndex
            Case 0
                If GridView1.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()
                ' Only the .xls filter is offered, matching the format that ExportToXls writes.
                Me.SaveFileDialog1.Filter = "Excel|*.xls"
                Me.SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                ' If the dialog is cancelled, the flash form is closed in the Else branch and no
                ' file is written.
                If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strLuu = SaveFileDialog1.FileName
                    ' The file holds the grid as currently displayed, including any filtering or
                    ' grouping the user applied on screen.
                    GridView1.ExportToXls(strLuu)
                    Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
                    ' Late-bound Excel calls made under a non-en-US thread culture are known to
                    ' fail on some Excel installations. The culture is therefore switched before
                    ' Excel is started, and put back when the export is done.
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim appExcel As Object
                    appExcel = CreateObject("Excel.Application")
                    Dim mybook As Object = appExcel.Workbooks.Open(strLuu)
                    Dim mysheet As Object = mybook.Worksheets(1)
                    ' First insert: a blank row 1 pushes the exported header to row 2, and the
                    ' title goes into A1. Second insert: a blank row 2 pushes the header to row 3,
                    ' and gd goes into A2. The sheet ends as title, period, header, data.
                    mysheet.Rows(1).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 1, "THỐNG KÊ PHIẾU XUẤT HÀNG")
                    mysheet.Rows(2).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 2, gd)
                    ' The workbook is saved in place under the chosen path, overwriting the
                    ' exported file with the two extra rows.
                    mybook.Save()
                    frmFlash.Close()
                    MsgBox("Export excel thành công")
                    ' Excel is left running and visible with the workbook open, so the user sees
                    ' the result; the process is not closed here.
                    mysheet.application.visible = True
                    ' Puts back the culture saved before the switch, once Excel work is done.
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
                Me.SaveFileDialog1.Filter = "Excel|*.xls"
                Me.SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strLuu = SaveFileDialog1.FileName
                    GridView2.ExportToXls(strLuu)
                    Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim appExcel As Object
                    appExcel = CreateObject("Excel.Application")
                    Dim mybook As Object = appExcel.Workbooks.Open(strLuu)
                    Dim mysheet As Object = mybook.Worksheets(1)
                    mysheet.Rows(1).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 1, "THỐNG KÊ PHIẾU XUẤT HÀNG CÓ NHÓM")
                    mysheet.Rows(2).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 2, gd)
                    mybook.Save()
                    frmFlash.Close()
                    MsgBox("Export excel thành công")
                    mysheet.application.visible = True
                    System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
                Else
                    frmFlash.Close()
                End If
            Case 2
                ' Tab index 2 exports GridView4, which is the customer-grouped grid.
                If GridView4.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()
                Me.SaveFileDialog1.Filter = "Excel|*.xls"
                Me.SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strLuu = SaveFileDialog1.FileName
                    GridView4.ExportToXls(strLuu)
                    Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim appExcel As Object
                    appExcel = CreateObject("Excel.Application")
                    Dim mybook As Object = appExcel.Workbooks.Open(strLuu)
                    Dim mysheet As Object = mybook.Worksheets(1)
                    mysheet.Rows(1).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 1, "THỐNG KÊ PHIẾU XUẤT HÀNG THEO KHÁCH HÀNG")
                    mysheet.Rows(2).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 2, gd)
                    mybook.Save()
                    frmFlash.Close()
                    MsgBox("Export excel thành công")
                    mysheet.application.visible = True
                    System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
                Else
                    frmFlash.Close()
                End If
            Case 3
                ' Tab index 3 exports GridView3, which is the detail grid.
                If GridView3.RowCount <= 0 Then
                    MsgBox("Không có dữ liệu in")
                    Exit Sub
                End If
                nhanflash = "Đang nạp dữ liệu..."
                frmFlash.Show()
                Application.DoEvents()
                Me.SaveFileDialog1.Filter = "Excel|*.xls"
                Me.SaveFileDialog1.Title = "Chọn đường dẫn lưu file"
                If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strLuu = SaveFileDialog1.FileName
                    GridView3.ExportToXls(strLuu)
                    Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                    Dim appExcel As Object
                    appExcel = CreateObject("Excel.Application")
                    Dim mybook As Object = appExcel.Workbooks.Open(strLuu)
                    Dim mysheet As Object = mybook.Worksheets(1)
                    mysheet.Rows(1).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 1, "THỐNG KÊ CHI TIẾT PHIẾU XUẤT HÀNG")
                    mysheet.Rows(2).Resize(1).insert()
                    Set_Range_Value(mysheet, "A", 2, gd)
                    mybook.Save()
                    frmFlash.Close()
                    MsgBox("Export excel thành công")
                    mysheet.application.visible = True
                    System.Threading.Thread.CurrentThread.CurrentCulture = oldCulture
                Else
                    frmFlash.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Data rows have handles from 0, so handle 0 shows "1" and handle 4 shows "5"; negative
    ''' handles, such as group rows, keep their default indicator text. The same logic is repeated
    ''' for the other three grids.
    ''' </summary>
    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle()
        If i >= 0 Then
            i = i + 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub
    Private Sub GridView2_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView2.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle()
        If i >= 0 Then
            i = i + 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub

    Private Sub GridView3_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView3.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle()
        If i >= 0 Then
            i = i + 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub
    Private Sub GridView4_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView4.CustomDrawRowIndicator
        Dim i As Integer = e.RowHandle()
        If i >= 0 Then
            i = i + 1
            e.Info.DisplayText = i.ToString
        End If
    End Sub
    ''' <summary>
    ''' Records the code as focus arrives and clears the global cochon; txtMaKH_Leave reads both to
    ''' decide whether to look the code up.
    ''' </summary>
    Private Sub txtMaKH_Enter(sender As Object, e As System.EventArgs) Handles txtMaKH.Enter
        cochon = False
        makhcu = txtMaKH.Text
    End Sub

    ''' <summary>
    ''' Enter with an empty code opens the customer picker; Enter with a code moves on to cmdXem,
    ''' and the Leave handler validates the code as focus goes.
    ''' </summary>
    Private Sub txtMaKH_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMaKH.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtMaKH.Text = "" Then
                ' The picker is opened as a modal dialog after bienchonloai is set, and its choice
                ' is read back from maloaichon and tenloaichon once it closes.
                bienchonloai = "thongkephieuxuat"
                Dim frm As New frmKhachHang
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.ShowDialog()
                ' Setting the code fires txtMaKH_TextChanged, which looks the code up again and
                ' fills or clears the name.
                txtMaKH.Text = maloaichon
                txtTenKH.Text = tenloaichon
            End If
            Me.cmdXem.Focus()
        Else
            ' At the start of the field, Left steps back to the type list.
            If e.KeyCode = Keys.Left And txtMaKH.SelectionStart <= 0 Then
                Me.cobLoai.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates a non-empty code as focus leaves, but only while cochon is False. It looks the
    ''' code up when it differs from the value at Enter, or when it is unchanged but no name has
    ''' been resolved yet.
    ''' </summary>
    Private Sub txtMaKH_Leave(sender As Object, e As System.EventArgs) Handles txtMaKH.Leave
        If txtMaKH.Text <> "" Then
            If txtMaKH.Text <> makhcu Then
                If cochon = False Then
                    Dim dtdsClassc As New ClsDuLieu
                    Dim drdsReaderc As SqlDataReader
                    Dim strSqlc As String

                    ' GetString on either column needs a non-null string value there; single
                    ' quotes in the code are doubled for the literal.
                    strSqlc = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
                    drdsReaderc = dtdsClassc.ExeCuteReader(strSqlc)
                    If drdsReaderc.Read Then
                        txtMaKH.Text = drdsReaderc.GetString(0)
                        txtTenKH.Text = drdsReaderc.GetString(1)
                        drdsReaderc.Close()
                    Else
                        drdsReaderc.Close()
                        MsgBox("Không tìm thấy khách hàng có mã số: " & txtMaKH.Text)
                        ' Clearing the code fires txtMaKH_TextChanged, which also clears txtTenKH,
                        ' so the customer filter in cmdXem_Click drops out.
                        txtMaKH.Text = ""
                    End If
                End If
            Else
                ' An unchanged code with an empty name gets the same lookup, so a code left
                ' unresolved on an earlier visit is checked again.
                If txtTenKH.Text = "" Then
                    If cochon = False Then
                        Dim dtdsClassc As New ClsDuLieu
                        Dim drdsReaderc As SqlDataReader
                        Dim strSqlc As String
                        strSqlc = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
                        drdsReaderc = dtdsClassc.ExeCuteReader(strSqlc)
                        If drdsReaderc.Read Then
                            txtMaKH.Text = drdsReaderc.GetString(0)
                            txtTenKH.Text = drdsReaderc.GetString(1)
                            drdsReaderc.Close()
                        Else
                            drdsReaderc.Close()
                            MsgBox("Không tìm thấy khách hàng có mã số: " & txtMaKH.Text)
                            txtMaKH.Text = ""
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a lookup on every change of the code, so the name follows the typing. A code not found
    ''' only clears the name, without a message; the message comes from the Leave handler.
    ''' </summary>
    Private Sub txtMaKH_TextChanged(sender As Object, e As System.EventArgs) Handles txtMaKH.TextChanged
        If txtMaKH.Text = "" Then
            txtTenKH.Text = ""
        Else
            Dim dtdsClassc As New ClsDuLieu
            Dim drdsReaderc As SqlDataReader
            Dim strSqlc As String
            strSqlc = "select makh, tenkh from tbl_khachhang where makh=N'" & Replace(txtMaKH.Text, "'", "''") & "'"
            drdsReaderc = dtdsClassc.ExeCuteReader(strSqlc)
            If drdsReaderc.Read Then
                ' Writes the stored code back into the box, so the text takes the form held in
                ' tbl_khachhang once a match is found.
                txtMaKH.Text = drdsReaderc.GetString(0)
                txtTenKH.Text = drdsReaderc.GetString(1)
                drdsReaderc.Close()
            Else
                drdsReaderc.Close()
                txtTenKH.Text = ""
            End If
        End If
    End Sub
End Class
