''' <summary>
''' Thống kê xe giao hàng theo xe (frmThongKeGiaoHang, tab 2): the lines of vThongKeGiaoHangGroupXeTai (query named vThongKeXuatGroupPhieu) grouped by truck, with each truck's total and the grand total.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKePhieuGiaoHangGroupXe

End Class
