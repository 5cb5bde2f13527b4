''' <summary>
''' Phiếu giao hàng (frmPhieuXuat, In phiếu giao): what a truck's trip delivers, one line per item
''' of the query the caller names "CustomSqlQuery"; the caller fills the labels and the total.
''' </summary>
Public Class rpPhieuGiaoHang

End Class
