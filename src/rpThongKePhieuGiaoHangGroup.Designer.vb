<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpThongKePhieuGiaoHangGroup
    Inherits rpThongKe

    'NOTE: The bands and labels come from rpThongKe; this procedure sets the query and the columns.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataMember = "vThongKeXuatGroupPhieu"
        Me.GroupBy("Số phiếu", "Số phiếu")
        Me.AddColumn("Ngày lập", 0.8R, "{0:dd/MM/yyyy}")
        Me.AddColumn("Xe tải", 1.3R)
        Me.AddColumn("Tên hàng", 1.7R)
        Me.AddColumn("ĐVT", 0.6R)
        Me.AddColumn("SL", 0.6R, "{0:n0}")
        Me.AddColumn("ĐG", 0.8R, "{0:n0}")
        Me.AddColumn("Tổng tiền", 1.0R, "{0:n0}", True)
    End Sub
End Class
