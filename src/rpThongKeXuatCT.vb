''' <summary>
''' Thống kê chi tiết phiếu xuất (frmThongKeXuat, tab 3): the item lines of vThongKeXuatChiTiet, with the total quantity and amount.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKeXuatCT

End Class
