''' <summary>
''' Thống kê xe giao hàng có nhóm (frmThongKeGiaoHang, tab 1): the lines of vThongKeGiaoHangGroupPhieu (query named vThongKeXuatGroupPhieu) grouped by slip, with each slip's total and the grand total.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKePhieuGiaoHangGroup

End Class
