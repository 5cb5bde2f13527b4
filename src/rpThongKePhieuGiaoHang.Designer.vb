<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpThongKePhieuGiaoHang
    Inherits rpThongKe

    'NOTE: The bands and labels come from rpThongKe; this procedure sets the query and the columns.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataMember = "vThongKeXuatPhieu"
        Me.AddColumn("Số phiếu", 0.7R)
        Me.AddColumn("Ngày lập", 0.8R, "{0:dd/MM/yyyy}")
        Me.AddColumn("Xe tải", 1.4R)
        Me.AddColumn("Chuyến", 0.6R)
        Me.AddColumn("Tên khách hàng", 1.8R)
        Me.AddColumn("Tổng tiền", 1.0R, "{0:n0}", True)
    End Sub
End Class
