<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpPhieuXuatA5TL
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpPhieuXuatA5TL))
        Dim ConnectionParameters1 As DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters = New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters()
        Dim TableQuery1 As DevExpress.DataAccess.Sql.TableQuery = New DevExpress.DataAccess.Sql.TableQuery()
        Dim TableInfo1 As DevExpress.DataAccess.Sql.TableInfo = New DevExpress.DataAccess.Sql.TableInfo()
        Dim ColumnInfo1 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo11 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo12 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo13 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo14 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo15 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo16 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo17 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo18 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo2 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo3 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo4 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo5 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo6 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo7 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim ColumnInfo8 As DevExpress.DataAccess.Sql.ColumnInfo = New DevExpress.DataAccess.Sql.ColumnInfo()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.tableDetail = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.txtTT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.tableTuaDe = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblTuaDe = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNgaylap = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblKD = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSXNTK = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDonvimua = New DevExpress.XtraReports.UI.XRLabel()
        Me.plogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.lblDiaChi = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDienThoai = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDonVi = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDT = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDiaChiMua = New DevExpress.XtraReports.UI.XRLabel()
        Me.SqlDataSource1 = New DevExpress.DataAccess.Sql.SqlDataSource()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblTangqua = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNguoiKyNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNguoiNhanHang = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLapBang = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTongCong = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtTongCong = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        CType(Me.tableDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tableTuaDe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tableDetail})
        Me.Detail.HeightF = 27.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'tableDetail
        '
        Me.tableDetail.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tableDetail.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tableDetail.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.tableDetail.Name = "tableDetail"
        Me.tableDetail.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.tableDetail.SizeF = New System.Drawing.SizeF(538.2846!, 27.0!)
        Me.tableDetail.StylePriority.UseBorders = False
        Me.tableDetail.StylePriority.UseFont = False
        Me.tableDetail.StylePriority.UseTextAlignment = False
        Me.tableDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell4, Me.XrTableCell5, Me.XrTableCell6, Me.XrTableCell11, Me.XrTableCell13, Me.XrTableCell8, Me.txtTT})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.stt")})
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:n0}"
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.XrTableCell4.Summary = XrSummary1
        Me.XrTableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell4.Weight = 0.42423248024828253R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.Tên MH")})
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Padding = New DevExpress.XtraPrinting.PaddingInfo(3, 0, 0, 0, 100.0!)
        Me.XrTableCell5.StylePriority.UsePadding = False
        Me.XrTableCell5.Weight = 1.8043957791462202R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.ĐVT")})
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StylePriority.UseTextAlignment = False
        Me.XrTableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell6.Weight = 0.7224040559286147R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.sl", "{0:n0}")})
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseTextAlignment = False
        Me.XrTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell11.Weight = 0.5905176618667548R
        '
        'XrTableCell13
        '
        Me.XrTableCell13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.Đơn giá", "{0:n0}")})
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.StylePriority.UseTextAlignment = False
        Me.XrTableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell13.Weight = 0.8542904499904745R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.KM", "{0:n1}")})
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell8.Weight = 0.6434544215167753R
        '
        'txtTT
        '
        Me.txtTT.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.Thành tiền", "{0:n0}")})
        Me.txtTT.Name = "txtTT"
        Me.txtTT.StylePriority.UseTextAlignment = False
        Me.txtTT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.txtTT.Weight = 1.3180365694420675R
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 32.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tableTuaDe})
        Me.PageHeader.HeightF = 41.58332!
        Me.PageHeader.Name = "PageHeader"
        '
        'tableTuaDe
        '
        Me.tableTuaDe.BackColor = System.Drawing.Color.LightGray
        Me.tableTuaDe.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tableTuaDe.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tableTuaDe.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 2.083333!)
        Me.tableTuaDe.Name = "tableTuaDe"
        Me.tableTuaDe.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.tableTuaDe.SizeF = New System.Drawing.SizeF(538.2847!, 39.49998!)
        Me.tableTuaDe.StylePriority.UseBackColor = False
        Me.tableTuaDe.StylePriority.UseBorders = False
        Me.tableTuaDe.StylePriority.UseFont = False
        Me.tableTuaDe.StylePriority.UseTextAlignment = False
        Me.tableTuaDe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1, Me.XrTableCell2, Me.XrTableCell3, Me.XrTableCell9, Me.XrTableCell10, Me.XrTableCell7, Me.XrTableCell12})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Text = "Số TT"
        Me.XrTableCell1.Weight = 0.42423238506097205R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Text = "Tên hàng hoá"
        Me.XrTableCell2.Weight = 1.804395467762016R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Text = "ĐVT"
        Me.XrTableCell3.Weight = 0.7224038400606064R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Text = "Số lượng"
        Me.XrTableCell9.Weight = 0.5905175220693208R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.Text = "Đơn giá"
        Me.XrTableCell10.Weight = 0.854290158051892R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Text = "Khuyến mãi"
        Me.XrTableCell7.Weight = 0.6434546658870428R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.Text = "Thành tiền"
        Me.XrTableCell12.Weight = 1.3180366049468464R
        '
        'lblTuaDe
        '
        Me.lblTuaDe.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTuaDe.LocationFloat = New DevExpress.Utils.PointFloat(100.153!, 80.45832!)
        Me.lblTuaDe.Name = "lblTuaDe"
        Me.lblTuaDe.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTuaDe.SizeF = New System.Drawing.SizeF(329.7202!, 30.00002!)
        Me.lblTuaDe.StylePriority.UseFont = False
        Me.lblTuaDe.StylePriority.UseTextAlignment = False
        Me.lblTuaDe.Text = "HOÁ ĐƠN BÁN HÀNG"
        Me.lblTuaDe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNgaylap
        '
        Me.lblNgaylap.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNgaylap.LocationFloat = New DevExpress.Utils.PointFloat(299.8683!, 27.00005!)
        Me.lblNgaylap.Name = "lblNgaylap"
        Me.lblNgaylap.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNgaylap.SizeF = New System.Drawing.SizeF(238.4168!, 19.99999!)
        Me.lblNgaylap.StylePriority.UseFont = False
        Me.lblNgaylap.StylePriority.UseTextAlignment = False
        Me.lblNgaylap.Text = "Ngày lập"
        Me.lblNgaylap.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblKD, Me.lblSXNTK, Me.lblDonvimua, Me.plogo, Me.lblDiaChi, Me.lblDienThoai, Me.lblDonVi, Me.lblDT, Me.lblDiaChiMua, Me.lblTuaDe})
        Me.ReportHeader.HeightF = 162.3749!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblKD
        '
        Me.lblKD.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKD.LocationFloat = New DevExpress.Utils.PointFloat(332.5168!, 46.00003!)
        Me.lblKD.Name = "lblKD"
        Me.lblKD.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblKD.SizeF = New System.Drawing.SizeF(205.7682!, 23.0!)
        Me.lblKD.StylePriority.UseFont = False
        Me.lblKD.StylePriority.UseTextAlignment = False
        Me.lblKD.Text = "Kinh doanh: Xăn dầu - Gas"
        Me.lblKD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblSXNTK
        '
        Me.lblSXNTK.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSXNTK.LocationFloat = New DevExpress.Utils.PointFloat(332.5168!, 23.00002!)
        Me.lblSXNTK.Name = "lblSXNTK"
        Me.lblSXNTK.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSXNTK.SizeF = New System.Drawing.SizeF(205.7682!, 23.0!)
        Me.lblSXNTK.StylePriority.UseFont = False
        Me.lblSXNTK.StylePriority.UseTextAlignment = False
        Me.lblSXNTK.Text = "Sản xuất nước tinh khiết"
        Me.lblSXNTK.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblDonvimua
        '
        Me.lblDonvimua.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDonvimua.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 122.3749!)
        Me.lblDonvimua.Name = "lblDonvimua"
        Me.lblDonvimua.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDonvimua.SizeF = New System.Drawing.SizeF(538.285!, 20.0!)
        Me.lblDonvimua.StylePriority.UseFont = False
        Me.lblDonvimua.StylePriority.UseTextAlignment = False
        Me.lblDonvimua.Text = "Đơn vị mua"
        Me.lblDonvimua.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'plogo
        '
        Me.plogo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.plogo.Image = CType(resources.GetObject("plogo.Image"), System.Drawing.Image)
        Me.plogo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.plogo.Name = "plogo"
        Me.plogo.SizeF = New System.Drawing.SizeF(70.33332!, 68.99997!)
        Me.plogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        Me.plogo.StylePriority.UseBorders = False
        '
        'lblDiaChi
        '
        Me.lblDiaChi.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiaChi.LocationFloat = New DevExpress.Utils.PointFloat(70.33332!, 23.00002!)
        Me.lblDiaChi.Name = "lblDiaChi"
        Me.lblDiaChi.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDiaChi.SizeF = New System.Drawing.SizeF(262.1835!, 23.0!)
        Me.lblDiaChi.StylePriority.UseFont = False
        Me.lblDiaChi.StylePriority.UseTextAlignment = False
        Me.lblDiaChi.Text = "Địa chỉ"
        Me.lblDiaChi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDienThoai
        '
        Me.lblDienThoai.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDienThoai.LocationFloat = New DevExpress.Utils.PointFloat(70.33339!, 45.99997!)
        Me.lblDienThoai.Name = "lblDienThoai"
        Me.lblDienThoai.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDienThoai.SizeF = New System.Drawing.SizeF(262.1832!, 23.0!)
        Me.lblDienThoai.StylePriority.UseFont = False
        Me.lblDienThoai.StylePriority.UseTextAlignment = False
        Me.lblDienThoai.Text = "Điện thoại"
        Me.lblDienThoai.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDonVi
        '
        Me.lblDonVi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDonVi.LocationFloat = New DevExpress.Utils.PointFloat(70.33332!, 0.0!)
        Me.lblDonVi.Name = "lblDonVi"
        Me.lblDonVi.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDonVi.SizeF = New System.Drawing.SizeF(262.1835!, 23.0!)
        Me.lblDonVi.StylePriority.UseFont = False
        Me.lblDonVi.StylePriority.UseTextAlignment = False
        Me.lblDonVi.Text = "Đơn vị"
        Me.lblDonVi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDT
        '
        Me.lblDT.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDT.LocationFloat = New DevExpress.Utils.PointFloat(363.6775!, 142.3749!)
        Me.lblDT.Name = "lblDT"
        Me.lblDT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDT.SizeF = New System.Drawing.SizeF(174.6072!, 20.0!)
        Me.lblDT.StylePriority.UseFont = False
        Me.lblDT.StylePriority.UseTextAlignment = False
        Me.lblDT.Text = "Điện thoại"
        Me.lblDT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDiaChiMua
        '
        Me.lblDiaChiMua.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiaChiMua.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 142.3749!)
        Me.lblDiaChiMua.Name = "lblDiaChiMua"
        Me.lblDiaChiMua.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDiaChiMua.SizeF = New System.Drawing.SizeF(363.6775!, 20.0!)
        Me.lblDiaChiMua.StylePriority.UseFont = False
        Me.lblDiaChiMua.StylePriority.UseTextAlignment = False
        Me.lblDiaChiMua.Text = "Địa chỉ"
        Me.lblDiaChiMua.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'SqlDataSource1
        '
        Me.SqlDataSource1.ConnectionName = "localhost_pharmaConnection"
        ConnectionParameters1.AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.Windows
        ConnectionParameters1.DatabaseName = "pharma"
        ConnectionParameters1.ServerName = "localhost"
        Me.SqlDataSource1.ConnectionParameters = ConnectionParameters1
        Me.SqlDataSource1.Name = "SqlDataSource1"
        TableQuery1.Name = "CustomSqlQuery"
        TableInfo1.Name = "vPhieuXuat"
        ColumnInfo1.Name = "id"
        ColumnInfo11.Name = "Số phiếu"
        ColumnInfo12.Name = "Ngày lập"
        ColumnInfo13.Name = "Đơn vị"
        ColumnInfo14.Name = "mst"
        ColumnInfo15.Name = "Địa chỉ"
        ColumnInfo16.Name = "Số TK"
        ColumnInfo17.Name = "Tổng tiền"
        ColumnInfo18.Name = "Mã MH"
        ColumnInfo2.Name = "Tên MH"
        ColumnInfo3.Name = "ĐVT"
        ColumnInfo4.Name = "sl"
        ColumnInfo5.Name = "KM"
        ColumnInfo6.Name = "Đơn giá"
        ColumnInfo7.Name = "Thành tiền"
        ColumnInfo8.Name = "stt"
        TableInfo1.SelectedColumns.AddRange(New DevExpress.DataAccess.Sql.ColumnInfo() {ColumnInfo1, ColumnInfo11, ColumnInfo12, ColumnInfo13, ColumnInfo14, ColumnInfo15, ColumnInfo16, ColumnInfo17, ColumnInfo18, ColumnInfo2, ColumnInfo3, ColumnInfo4, ColumnInfo5, ColumnInfo6, ColumnInfo7, ColumnInfo8})
        TableQuery1.Tables.AddRange(New DevExpress.DataAccess.Sql.TableInfo() {TableInfo1})
        Me.SqlDataSource1.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {TableQuery1})
        Me.SqlDataSource1.ResultSchemaSerializable = resources.GetString("SqlDataSource1.ResultSchemaSerializable")
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTangqua, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLine3, Me.XrLine2, Me.XrLine1, Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.lblNguoiKyNo, Me.lblNguoiNhanHang, Me.lblLapBang, Me.lblTongCong, Me.txtTongCong, Me.lblNgaylap})
        Me.ReportFooter.HeightF = 188.8126!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTangqua
        '
        Me.lblTangqua.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTangqua.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblTangqua.Name = "lblTangqua"
        Me.lblTangqua.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTangqua.SizeF = New System.Drawing.SizeF(299.8682!, 47.0!)
        Me.lblTangqua.StylePriority.UseFont = False
        Me.lblTangqua.StylePriority.UseTextAlignment = False
        Me.lblTangqua.Text = "Người nhận hàng"
        Me.lblTangqua.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(242.7299!, 126.8542!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(98.61272!, 20.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Ký nợ ->"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(242.7299!, 147.8125!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(98.61272!, 20.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Ký nợ ->"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(242.7299!, 168.8125!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(98.61272!, 20.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Ký nợ ->"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine3
        '
        Me.XrLine3.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLine3.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(98.61272!, 180.4791!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(144.1171!, 8.333435!)
        Me.XrLine3.StylePriority.UseBorderDashStyle = False
        '
        'XrLine2
        '
        Me.XrLine2.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLine2.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(98.61272!, 161.4792!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(144.1171!, 6.333282!)
        Me.XrLine2.StylePriority.UseBorderDashStyle = False
        '
        'XrLine1
        '
        Me.XrLine1.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dot
        Me.XrLine1.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 141.6041!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(142.7299!, 2.0!)
        Me.XrLine1.StylePriority.UseBorderDashStyle = False
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(6.357829E-05!, 126.8543!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(98.61272!, 20.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "NỢ VỎ GAS:"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 147.8125!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(98.61272!, 20.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "NỢ VỎ BIA:"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 168.8126!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(98.61272!, 20.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "NỢ BÌNH:"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNguoiKyNo
        '
        Me.lblNguoiKyNo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNguoiKyNo.LocationFloat = New DevExpress.Utils.PointFloat(167.6853!, 47.0!)
        Me.lblNguoiKyNo.Name = "lblNguoiKyNo"
        Me.lblNguoiKyNo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNguoiKyNo.SizeF = New System.Drawing.SizeF(132.183!, 23.0!)
        Me.lblNguoiKyNo.StylePriority.UseFont = False
        Me.lblNguoiKyNo.StylePriority.UseTextAlignment = False
        Me.lblNguoiKyNo.Text = "Người ký nợ tiền"
        Me.lblNguoiKyNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNguoiNhanHang
        '
        Me.lblNguoiNhanHang.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNguoiNhanHang.LocationFloat = New DevExpress.Utils.PointFloat(6.357829E-05!, 47.0!)
        Me.lblNguoiNhanHang.Name = "lblNguoiNhanHang"
        Me.lblNguoiNhanHang.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNguoiNhanHang.SizeF = New System.Drawing.SizeF(136.9999!, 23.0!)
        Me.lblNguoiNhanHang.StylePriority.UseFont = False
        Me.lblNguoiNhanHang.StylePriority.UseTextAlignment = False
        Me.lblNguoiNhanHang.Text = "Người nhận hàng"
        Me.lblNguoiNhanHang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblLapBang
        '
        Me.lblLapBang.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLapBang.LocationFloat = New DevExpress.Utils.PointFloat(299.8683!, 47.0!)
        Me.lblLapBang.Name = "lblLapBang"
        Me.lblLapBang.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLapBang.SizeF = New System.Drawing.SizeF(238.4167!, 23.0!)
        Me.lblLapBang.StylePriority.UseFont = False
        Me.lblLapBang.StylePriority.UseTextAlignment = False
        Me.lblLapBang.Text = "Người viết hoá đơn"
        Me.lblLapBang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTongCong
        '
        Me.lblTongCong.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTongCong.LocationFloat = New DevExpress.Utils.PointFloat(299.8682!, 0.0!)
        Me.lblTongCong.Name = "lblTongCong"
        Me.lblTongCong.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTongCong.SizeF = New System.Drawing.SizeF(77.07913!, 27.00001!)
        Me.lblTongCong.StylePriority.UseFont = False
        Me.lblTongCong.StylePriority.UseTextAlignment = False
        Me.lblTongCong.Text = "Cộng:"
        Me.lblTongCong.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtTongCong
        '
        Me.txtTongCong.BackColor = System.Drawing.Color.Transparent
        Me.txtTongCong.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CustomSqlQuery.Thành tiền")})
        Me.txtTongCong.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTongCong.LocationFloat = New DevExpress.Utils.PointFloat(376.9473!, 0.0!)
        Me.txtTongCong.Name = "txtTongCong"
        Me.txtTongCong.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtTongCong.SizeF = New System.Drawing.SizeF(161.3375!, 27.00001!)
        Me.txtTongCong.StylePriority.UseBackColor = False
        Me.txtTongCong.StylePriority.UseFont = False
        Me.txtTongCong.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n0}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.txtTongCong.Summary = XrSummary2
        Me.txtTongCong.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpPhieuXuatA5TL
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.ReportHeader, Me.ReportFooter, Me.PageFooter})
        Me.ComponentStorage.Add(Me.SqlDataSource1)
        Me.DataMember = "CustomSqlQuery"
        Me.DataSource = Me.SqlDataSource1
        Me.Margins = New System.Drawing.Printing.Margins(22, 0, 32, 0)
        Me.PageHeight = 827
        Me.PageWidth = 583
        Me.PaperKind = System.Drawing.Printing.PaperKind.A5
        Me.Version = "14.2"
        CType(Me.tableDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tableTuaDe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTuaDe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNgaylap As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblDT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDiaChiMua As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tableDetail As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents txtTT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableTuaDe As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SqlDataSource1 As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTongCong As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtTongCong As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblLapBang As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents plogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblDiaChi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDienThoai As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDonVi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDonvimua As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKD As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSXNTK As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNguoiKyNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNguoiNhanHang As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblTangqua As DevExpress.XtraReports.UI.XRLabel
End Class
