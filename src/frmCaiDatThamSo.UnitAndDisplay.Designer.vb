Partial Class frmCaiDatThamSo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblTenDV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTenDV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDiachiDV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiachi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDienthoaiDV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDienthoai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDiadanh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiadanh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pathHinhnen As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblHinhnen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHinhLogo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pathHinhlogo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents pMauGrid As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents lblMaugrid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMauText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pMauText As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog

    Friend WithEvents lblFontHT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btFontHT As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblChuHT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCochuHT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblChuRP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCochuRP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFontRP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btFontRP As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblTPrp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCapnhat As System.Windows.Forms.Button
    Friend WithEvents cmdThoat As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    Friend WithEvents lblSole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSole As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPTrp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDinhdang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cobDinhdang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblKieusort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cobKieusort As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblLenMaMH As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLenMaMH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSaoluu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pathSaoluu As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblMST As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMST As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSoTK As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSoTK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkHienSTK As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkHienMST As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTenBH As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTenBH As DevExpress.XtraEditors.TextEdit
End Class
