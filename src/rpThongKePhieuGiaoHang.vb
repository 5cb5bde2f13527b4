''' <summary>
''' Thống kê xe giao hàng (frmThongKeGiaoHang, tab 0): one line per slip of vThongKeGiaoHangPhieu (query named vThongKeXuatPhieu), with the total amount.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKePhieuGiaoHang

End Class
