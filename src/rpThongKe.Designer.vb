<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpThongKe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblDonVi = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDiaChi = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDienThoai = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTuaDe = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGiaiDoan = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.tableTuaDe = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.tableDetail = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.tableTong = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lblNgay = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLapBang = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me.tableTuaDe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tableDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tableTong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 30.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDonVi, Me.lblDiaChi, Me.lblDienThoai, Me.lblTuaDe, Me.lblGiaiDoan})
        Me.ReportHeader.HeightF = 130.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblDonVi
        '
        Me.lblDonVi.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDonVi.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblDonVi.Name = "lblDonVi"
        Me.lblDonVi.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDonVi.SizeF = New System.Drawing.SizeF(450.0!, 23.0!)
        Me.lblDonVi.StylePriority.UseFont = False
        Me.lblDonVi.StylePriority.UseTextAlignment = False
        Me.lblDonVi.Text = "Đơn vị"
        Me.lblDonVi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDiaChi
        '
        Me.lblDiaChi.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lblDiaChi.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 23.0!)
        Me.lblDiaChi.Name = "lblDiaChi"
        Me.lblDiaChi.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDiaChi.SizeF = New System.Drawing.SizeF(450.0!, 20.0!)
        Me.lblDiaChi.StylePriority.UseFont = False
        Me.lblDiaChi.StylePriority.UseTextAlignment = False
        Me.lblDiaChi.Text = "Địa chỉ"
        Me.lblDiaChi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDienThoai
        '
        Me.lblDienThoai.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lblDienThoai.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 43.0!)
        Me.lblDienThoai.Name = "lblDienThoai"
        Me.lblDienThoai.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDienThoai.SizeF = New System.Drawing.SizeF(450.0!, 20.0!)
        Me.lblDienThoai.StylePriority.UseFont = False
        Me.lblDienThoai.StylePriority.UseTextAlignment = False
        Me.lblDienThoai.Text = "Điện thoại"
        Me.lblDienThoai.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTuaDe
        '
        Me.lblTuaDe.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblTuaDe.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 75.0!)
        Me.lblTuaDe.Name = "lblTuaDe"
        Me.lblTuaDe.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTuaDe.SizeF = New System.Drawing.SizeF(747.0!, 30.0!)
        Me.lblTuaDe.StylePriority.UseFont = False
        Me.lblTuaDe.StylePriority.UseTextAlignment = False
        Me.lblTuaDe.Text = "THỐNG KÊ"
        Me.lblTuaDe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblGiaiDoan
        '
        Me.lblGiaiDoan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblGiaiDoan.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 105.0!)
        Me.lblGiaiDoan.Name = "lblGiaiDoan"
        Me.lblGiaiDoan.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblGiaiDoan.SizeF = New System.Drawing.SizeF(747.0!, 20.0!)
        Me.lblGiaiDoan.StylePriority.UseFont = False
        Me.lblGiaiDoan.StylePriority.UseTextAlignment = False
        Me.lblGiaiDoan.Text = "Giai đoạn"
        Me.lblGiaiDoan.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tableTuaDe})
        Me.PageHeader.HeightF = 30.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'tableTuaDe
        '
        Me.tableTuaDe.BackColor = System.Drawing.Color.LightGray
        Me.tableTuaDe.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.tableTuaDe.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tableTuaDe.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.tableTuaDe.Name = "tableTuaDe"
        Me.tableTuaDe.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.tableTuaDe.SizeF = New System.Drawing.SizeF(747.0!, 30.0!)
        Me.tableTuaDe.StylePriority.UseBackColor = False
        Me.tableTuaDe.StylePriority.UseBorders = False
        Me.tableTuaDe.StylePriority.UseFont = False
        Me.tableTuaDe.StylePriority.UseTextAlignment = False
        Me.tableTuaDe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tableDetail})
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'tableDetail
        '
        Me.tableDetail.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tableDetail.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tableDetail.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.tableDetail.Name = "tableDetail"
        Me.tableDetail.Padding = New DevExpress.XtraPrinting.PaddingInfo(3, 3, 0, 0, 100.0!)
        Me.tableDetail.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.tableDetail.SizeF = New System.Drawing.SizeF(747.0!, 25.0!)
        Me.tableDetail.StylePriority.UseBorders = False
        Me.tableDetail.StylePriority.UseFont = False
        Me.tableDetail.StylePriority.UsePadding = False
        Me.tableDetail.StylePriority.UseTextAlignment = False
        Me.tableDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tableTong, Me.lblNgay, Me.lblLapBang})
        Me.ReportFooter.HeightF = 90.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'tableTong
        '
        Me.tableTong.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tableTong.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tableTong.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.tableTong.Name = "tableTong"
        Me.tableTong.Padding = New DevExpress.XtraPrinting.PaddingInfo(3, 3, 0, 0, 100.0!)
        Me.tableTong.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.tableTong.SizeF = New System.Drawing.SizeF(747.0!, 25.0!)
        Me.tableTong.StylePriority.UseBorders = False
        Me.tableTong.StylePriority.UseFont = False
        Me.tableTong.StylePriority.UsePadding = False
        Me.tableTong.StylePriority.UseTextAlignment = False
        Me.tableTong.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'lblNgay
        '
        Me.lblNgay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic)
        Me.lblNgay.LocationFloat = New DevExpress.Utils.PointFloat(447.0!, 40.0!)
        Me.lblNgay.Name = "lblNgay"
        Me.lblNgay.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNgay.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.lblNgay.StylePriority.UseFont = False
        Me.lblNgay.StylePriority.UseTextAlignment = False
        Me.lblNgay.Text = "Ngày"
        Me.lblNgay.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblLapBang
        '
        Me.lblLapBang.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblLapBang.LocationFloat = New DevExpress.Utils.PointFloat(447.0!, 60.0!)
        Me.lblLapBang.Name = "lblLapBang"
        Me.lblLapBang.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLapBang.SizeF = New System.Drawing.SizeF(300.0!, 23.0!)
        Me.lblLapBang.StylePriority.UseFont = False
        Me.lblLapBang.StylePriority.UseTextAlignment = False
        Me.lblLapBang.Text = "Người lập bảng"
        Me.lblLapBang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 30.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'rpThongKe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.ReportHeader, Me.PageHeader, Me.Detail, Me.ReportFooter, Me.BottomMargin})
        Me.Margins = New System.Drawing.Printing.Margins(40, 40, 30, 30)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "14.2"
        CType(Me.tableTuaDe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tableDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tableTong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblDonVi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDiaChi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDienThoai As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTuaDe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGiaiDoan As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents tableTuaDe As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents tableDetail As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents tableTong As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblNgay As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLapBang As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
End Class
