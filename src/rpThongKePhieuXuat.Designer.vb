<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpThongKePhieuXuat
    Inherits rpThongKe

    'NOTE: The bands and labels come from rpThongKe; this procedure sets the query and the columns.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataMember = "vThongKeXuatPhieu"
        Me.AddColumn("Số phiếu", 0.7R)
        Me.AddColumn("Ngày lập", 0.8R, "{0:dd/MM/yyyy}")
        Me.AddColumn("Mã KH", 0.6R)
        Me.AddColumn("Tên khách hàng", 1.5R)
        Me.AddColumn("Địa chỉ", 1.6R)
        Me.AddColumn("Hình thức TT", 0.9R)
        Me.AddColumn("Tổng tiền", 1.0R, "{0:n0}", True)
    End Sub
End Class
