''' <summary>
''' The system log (tbl_nhatky), newest first, opened from Hệ thống > Nhật ký hệ thống.
''' </summary>
Public Class frmNhatKy

    ''' <summary>
    ''' Each LoadNhatKy call replaces the table, view and adapter, so the grid is always bound to
    ''' the view of the latest load.
    ''' </summary>
    Dim dt_table As New DataTable
    Dim dt_view As New DataView
    Dim dt_adapter As New SqlClient.SqlDataAdapter

    Private Sub SetFont()
        GridView1.Appearance.FocusedRow.BackColor = ts_colorGrid
        cmdDongLai.Left = cmdNapLai.Left + cmdNapLai.Width
    End Sub
    'Load nhật ký vào gridview
    Private Sub LoadNhatKy()
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        Application.DoEvents()
        ' The aliases become the grid's column captions, and sorting by time descending puts the
        ' latest entry at row handle 0.
        Dim sql As String = "select thoigian as [Thời gian], taikhoan as [Tài khoản], thaotac as [Thao tác], noidungcu as [Nội dung cũ], noidungmoi as [Nội dung mới] from tbl_nhatky order by thoigian desc"
        dt_adapter = New SqlClient.SqlDataAdapter(sql, connectstring)
        dt_table = New DataTable("tbl_nhatky")
        dt_adapter.Fill(dt_table)
        dt_view = New DataView(dt_table)
        gv1.DataSource = dt_view
        ' Column 0 is the first selected column, the time, so reordering the select would put this
        ' day-first, 24-hour format on another column.
        GridView1.Columns(0).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        GridView1.Columns(0).DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        ' The bounds 0 to 4 match the five selected columns, so a sixth column would need the
        ' upper bound raised.
        For i As Integer = 0 To 4
            GridView1.Columns.Item(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Next
        ' An empty log leaves the focus untouched.
        If GridView1.RowCount > 0 Then GridView1.FocusedRowHandle = 0
        GridView1.BestFitColumns()
        frmFlash.Close()
        Application.DoEvents()
    End Sub
    'Sự kiện thoát
    Private Sub frmNhatKy_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
    Private Sub frmNhatKy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFont()
        LoadNhatKy()
        gv1.Select()
    End Sub
    'Nạp lại
    Private Sub cmdNapLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdNapLai.Click
        ' The log is read again from the database, so entries written since the form opened
        ' appear, and the focus returns to the newest entry.
        LoadNhatKy()
    End Sub
    'Hàm vẽ số thứ tự
    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        ' Zero-based data rows are numbered from 1, and non-data rows keep their default text.
        If e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
    End Sub
    Private Sub cmdDongLai_Click(sender As System.Object, e As System.EventArgs) Handles cmdDongLai.Click
        Close()
    End Sub
End Class
