''' <summary>
''' Print preview window, opened as an MDI child of frmMain by the print code: DocumentViewer1
''' shows the report built by the caller. The callers enable or disable the HoaDon, UyNhiemChi
''' and GiayNopTien buttons; no code gives them an action.
''' </summary>
Public Class frmIn

End Class
