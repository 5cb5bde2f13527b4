''' <summary>
''' Thống kê chi tiết xe giao hàng (frmThongKeGiaoHang, tab 3): the item lines of vThongKeGiaoHangChiTiet (query named vThongKeXuatChiTiet), with the total quantity, promotion quantity and amount.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKeGiaoHangCT

End Class
