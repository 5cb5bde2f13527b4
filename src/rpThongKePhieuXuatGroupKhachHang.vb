''' <summary>
''' Thống kê phiếu xuất theo khách hàng (frmThongKeXuat, tab 2): the lines of vThongKeXuatGroupKhachHang (query named vThongKeXuatGroupPhieu) grouped by customer, with each customer's total and the grand total.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKePhieuXuatGroupKhachHang

End Class
