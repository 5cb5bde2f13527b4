<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpThongKePhieuGiaoHangGroupXe
    Inherits rpThongKe

    'NOTE: The bands and labels come from rpThongKe; this procedure sets the query and the columns.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataMember = "vThongKeXuatGroupPhieu"
        Me.GroupBy("Xe tải", "Xe tải")
        Me.AddColumn("Mã hàng", 0.8R)
        Me.AddColumn("Tên hàng", 2.0R)
        Me.AddColumn("ĐVT", 0.6R)
        Me.AddColumn("SL", 0.6R, "{0:n0}")
        Me.AddColumn("ĐG", 0.9R, "{0:n0}")
        Me.AddColumn("Tổng tiền", 1.0R, "{0:n0}", True)
    End Sub
End Class
