''' <summary>
''' Thống kê phiếu xuất (frmThongKeXuat, tab 0): one line per slip of vThongKeXuatPhieu, with the total amount.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKePhieuXuat

End Class
