''' <summary>
''' Thống kê phiếu xuất có nhóm (frmThongKeXuat, tab 1): the lines of vThongKeXuatGroupPhieu grouped by slip, with each slip's total and the grand total.
''' The layout is rpThongKe's; the columns are set in the designer part.
''' </summary>
Public Class rpThongKePhieuXuatGroup

End Class
