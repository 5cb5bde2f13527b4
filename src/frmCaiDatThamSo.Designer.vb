Partial Class frmCaiDatThamSo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCaiDatThamSo))
        Me.lblTenDV = New DevExpress.XtraEditors.LabelControl()
        Me.txtTenDV = New DevExpress.XtraEditors.TextEdit()
        Me.lblDiachiDV = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiachi = New DevExpress.XtraEditors.TextEdit()
        Me.lblDienthoaiDV = New DevExpress.XtraEditors.LabelControl()
        Me.txtDienthoai = New DevExpress.XtraEditors.TextEdit()
        Me.lblDiadanh = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiadanh = New DevExpress.XtraEditors.TextEdit()
        Me.pathHinhnen = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblHinhnen = New DevExpress.XtraEditors.LabelControl()
        Me.lblHinhLogo = New DevExpress.XtraEditors.LabelControl()
        Me.pathHinhlogo = New DevExpress.XtraEditors.ButtonEdit()
        Me.pMauGrid = New DevExpress.XtraEditors.ColorPickEdit()
        Me.lblMaugrid = New DevExpress.XtraEditors.LabelControl()
        Me.lblMauText = New DevExpress.XtraEditors.LabelControl()
        Me.pMauText = New DevExpress.XtraEditors.ColorPickEdit()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.lblFontHT = New DevExpress.XtraEditors.LabelControl()
        Me.btFontHT = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblChuHT = New DevExpress.XtraEditors.LabelControl()
        Me.txtCochuHT = New DevExpress.XtraEditors.TextEdit()
        Me.lblChuRP = New DevExpress.XtraEditors.LabelControl()
        Me.txtCochuRP = New DevExpress.XtraEditors.TextEdit()
        Me.lblFontRP = New DevExpress.XtraEditors.LabelControl()
        Me.btFontRP = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblTPrp = New DevExpress.XtraEditors.LabelControl()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblSole = New DevExpress.XtraEditors.LabelControl()
        Me.txtSole = New DevExpress.XtraEditors.TextEdit()
        Me.cmdThoat = New System.Windows.Forms.Button()
        Me.cmdCapnhat = New System.Windows.Forms.Button()
        Me.txtPTrp = New DevExpress.XtraEditors.TextEdit()
        Me.lblDinhdang = New DevExpress.XtraEditors.LabelControl()
        Me.cobDinhdang = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblKieusort = New DevExpress.XtraEditors.LabelControl()
        Me.cobKieusort = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblLenMaMH = New DevExpress.XtraEditors.LabelControl()
        Me.txtLenMaMH = New DevExpress.XtraEditors.TextEdit()
        Me.lblSaoluu = New DevExpress.XtraEditors.LabelControl()
        Me.pathSaoluu = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblMST = New DevExpress.XtraEditors.LabelControl()
        Me.txtMST = New DevExpress.XtraEditors.TextEdit()
        Me.lblSoTK = New DevExpress.XtraEditors.LabelControl()
        Me.txtSoTK = New DevExpress.XtraEditors.TextEdit()
        Me.chkHienSTK = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHienMST = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTenBH = New DevExpress.XtraEditors.LabelControl()
        Me.txtTenBH = New DevExpress.XtraEditors.TextEdit()
        Me.lblTenTT = New DevExpress.XtraEditors.LabelControl()
        Me.txtTenTT = New DevExpress.XtraEditors.TextEdit()
        Me.chkHTTT = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHTBH = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTinhtruoc = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTKHD = New DevExpress.XtraEditors.LabelControl()
        Me.txtTKHD = New DevExpress.XtraEditors.TextEdit()
        Me.lblTKPH = New DevExpress.XtraEditors.LabelControl()
        Me.txtTKPH = New DevExpress.XtraEditors.TextEdit()
        Me.lblMKHD = New DevExpress.XtraEditors.LabelControl()
        Me.txtMKHD = New DevExpress.XtraEditors.TextEdit()
        Me.lblMKPH = New DevExpress.XtraEditors.LabelControl()
        Me.txtMKPH = New DevExpress.XtraEditors.TextEdit()
        Me.lblServicePublish = New DevExpress.XtraEditors.LabelControl()
        Me.txtServicepublish = New DevExpress.XtraEditors.TextEdit()
        Me.lblChuKS = New DevExpress.XtraEditors.LabelControl()
        Me.txtChuKS = New DevExpress.XtraEditors.TextEdit()
        Me.lblMauHD = New DevExpress.XtraEditors.LabelControl()
        Me.txtMauHD = New DevExpress.XtraEditors.TextEdit()
        Me.lblKHHD = New DevExpress.XtraEditors.LabelControl()
        Me.txtKHHD = New DevExpress.XtraEditors.TextEdit()
        Me.chkTinhsau = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDangnhap = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNhapgia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkChonNgayNX = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNhapHanDung = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNhapSoLo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTrukhoHD = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTrukhohang = New DevExpress.XtraEditors.CheckEdit()
        Me.chkXuatChuavat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkXuatCoVat = New DevExpress.XtraEditors.CheckEdit()
        Me.lblServiceProtalcal = New DevExpress.XtraEditors.LabelControl()
        Me.txtServiceProtalcal = New DevExpress.XtraEditors.TextEdit()
        Me.lblServiceBusiness = New DevExpress.XtraEditors.LabelControl()
        Me.txtServiceBusiness = New DevExpress.XtraEditors.TextEdit()
        Me.chkRangBuotTienMat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHDDT = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.txtTenDV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiachi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDienthoai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiadanh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pathHinhnen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pathHinhlogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pMauGrid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pMauText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btFontHT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCochuHT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCochuRP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btFontRP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPTrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobDinhdang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobKieusort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLenMaMH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pathSaoluu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoTK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHienSTK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHienMST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHTTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHTBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTinhtruoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTKHD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTKPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMKHD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMKPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServicepublish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChuKS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMauHD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKHHD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTinhsau.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDangnhap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNhapgia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChonNgayNX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNhapHanDung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNhapSoLo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTrukhoHD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTrukhohang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkXuatChuavat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkXuatCoVat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceProtalcal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceBusiness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRangBuotTienMat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHDDT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTenDV
        '
        Me.lblTenDV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTenDV.Location = New System.Drawing.Point(14, 18)
        Me.lblTenDV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTenDV.Name = "lblTenDV"
        Me.lblTenDV.Size = New System.Drawing.Size(63, 14)
        Me.lblTenDV.TabIndex = 0
        Me.lblTenDV.Text = "Tên đơn vị:"
        '
        'txtTenDV
        '
        Me.txtTenDV.Location = New System.Drawing.Point(112, 15)
        Me.txtTenDV.Name = "txtTenDV"
        Me.txtTenDV.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenDV.Properties.Appearance.Options.UseFont = True
        Me.txtTenDV.Properties.MaxLength = 100
        Me.txtTenDV.Size = New System.Drawing.Size(426, 20)
        Me.txtTenDV.TabIndex = 0
        '
        'lblDiachiDV
        '
        Me.lblDiachiDV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiachiDV.Location = New System.Drawing.Point(14, 40)
        Me.lblDiachiDV.Name = "lblDiachiDV"
        Me.lblDiachiDV.Size = New System.Drawing.Size(39, 14)
        Me.lblDiachiDV.TabIndex = 2
        Me.lblDiachiDV.Text = "Địa chỉ:"
        '
        'txtDiachi
        '
        Me.txtDiachi.Location = New System.Drawing.Point(112, 37)
        Me.txtDiachi.Name = "txtDiachi"
        Me.txtDiachi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiachi.Properties.Appearance.Options.UseFont = True
        Me.txtDiachi.Properties.MaxLength = 100
        Me.txtDiachi.Size = New System.Drawing.Size(426, 20)
        Me.txtDiachi.TabIndex = 1
        '
        'lblDienthoaiDV
        '
        Me.lblDienthoaiDV.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDienthoaiDV.Location = New System.Drawing.Point(14, 62)
        Me.lblDienthoaiDV.Name = "lblDienthoaiDV"
        Me.lblDienthoaiDV.Size = New System.Drawing.Size(59, 14)
        Me.lblDienthoaiDV.TabIndex = 2
        Me.lblDienthoaiDV.Text = "Điện thoại:"
        '
        'txtDienthoai
        '
        Me.txtDienthoai.Location = New System.Drawing.Point(112, 59)
        Me.txtDienthoai.Name = "txtDienthoai"
        Me.txtDienthoai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDienthoai.Properties.Appearance.Options.UseFont = True
        Me.txtDienthoai.Properties.MaxLength = 50
        Me.txtDienthoai.Size = New System.Drawing.Size(174, 20)
        Me.txtDienthoai.TabIndex = 2
        '
        'lblDiadanh
        '
        Me.lblDiadanh.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiadanh.Location = New System.Drawing.Point(292, 62)
        Me.lblDiadanh.Name = "lblDiadanh"
        Me.lblDiadanh.Size = New System.Drawing.Size(51, 14)
        Me.lblDiadanh.TabIndex = 2
        Me.lblDiadanh.Text = "Địa danh:"
        '
        'txtDiadanh
        '
        Me.txtDiadanh.Location = New System.Drawing.Point(364, 59)
        Me.txtDiadanh.Name = "txtDiadanh"
        Me.txtDiadanh.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiadanh.Properties.Appearance.Options.UseFont = True
        Me.txtDiadanh.Properties.MaxLength = 50
        Me.txtDiadanh.Size = New System.Drawing.Size(174, 20)
        Me.txtDiadanh.TabIndex = 3
        '
        'pathHinhnen
        '
        Me.pathHinhnen.Location = New System.Drawing.Point(112, 282)
        Me.pathHinhnen.Name = "pathHinhnen"
        Me.pathHinhnen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pathHinhnen.Properties.Appearance.Options.UseFont = True
        Me.pathHinhnen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pathHinhnen.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.pathHinhnen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pathHinhnen.Size = New System.Drawing.Size(426, 20)
        Me.pathHinhnen.TabIndex = 18
        '
        'lblHinhnen
        '
        Me.lblHinhnen.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinhnen.Location = New System.Drawing.Point(14, 285)
        Me.lblHinhnen.Name = "lblHinhnen"
        Me.lblHinhnen.Size = New System.Drawing.Size(53, 14)
        Me.lblHinhnen.TabIndex = 2
        Me.lblHinhnen.Text = "Hình nền:"
        '
        'lblHinhLogo
        '
        Me.lblHinhLogo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinhLogo.Location = New System.Drawing.Point(14, 353)
        Me.lblHinhLogo.Name = "lblHinhLogo"
        Me.lblHinhLogo.Size = New System.Drawing.Size(59, 14)
        Me.lblHinhLogo.TabIndex = 2
        Me.lblHinhLogo.Text = "Hình Logo:"
        '
        'pathHinhlogo
        '
        Me.pathHinhlogo.Location = New System.Drawing.Point(112, 350)
        Me.pathHinhlogo.Name = "pathHinhlogo"
        Me.pathHinhlogo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pathHinhlogo.Properties.Appearance.Options.UseFont = True
        Me.pathHinhlogo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pathHinhlogo.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.pathHinhlogo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pathHinhlogo.Size = New System.Drawing.Size(426, 20)
        Me.pathHinhlogo.TabIndex = 23
        '
        'pMauGrid
        '
        Me.pMauGrid.EditValue = System.Drawing.Color.Empty
        Me.pMauGrid.Location = New System.Drawing.Point(364, 373)
        Me.pMauGrid.Name = "pMauGrid"
        Me.pMauGrid.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pMauGrid.Properties.Appearance.Options.UseFont = True
        Me.pMauGrid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pMauGrid.Size = New System.Drawing.Size(174, 20)
        Me.pMauGrid.TabIndex = 25
        '
        'lblMaugrid
        '
        Me.lblMaugrid.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaugrid.Location = New System.Drawing.Point(292, 376)
        Me.lblMaugrid.Name = "lblMaugrid"
        Me.lblMaugrid.Size = New System.Drawing.Size(49, 14)
        Me.lblMaugrid.TabIndex = 2
        Me.lblMaugrid.Text = "Màu lưới:"
        '
        'lblMauText
        '
        Me.lblMauText.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMauText.Location = New System.Drawing.Point(14, 376)
        Me.lblMauText.Name = "lblMauText"
        Me.lblMauText.Size = New System.Drawing.Size(80, 14)
        Me.lblMauText.TabIndex = 2
        Me.lblMauText.Text = "Màu trên text:"
        '
        'pMauText
        '
        Me.pMauText.EditValue = System.Drawing.Color.Empty
        Me.pMauText.Location = New System.Drawing.Point(112, 373)
        Me.pMauText.Name = "pMauText"
        Me.pMauText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pMauText.Properties.Appearance.Options.UseFont = True
        Me.pMauText.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pMauText.Size = New System.Drawing.Size(174, 20)
        Me.pMauText.TabIndex = 24
        '
        'lblFontHT
        '
        Me.lblFontHT.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFontHT.Location = New System.Drawing.Point(14, 309)
        Me.lblFontHT.Name = "lblFontHT"
        Me.lblFontHT.Size = New System.Drawing.Size(84, 14)
        Me.lblFontHT.TabIndex = 2
        Me.lblFontHT.Text = "Font hệ thống:"
        '
        'btFontHT
        '
        Me.btFontHT.Location = New System.Drawing.Point(112, 306)
        Me.btFontHT.Name = "btFontHT"
        Me.btFontHT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFontHT.Properties.Appearance.Options.UseFont = True
        Me.btFontHT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btFontHT.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btFontHT.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.btFontHT.Size = New System.Drawing.Size(174, 20)
        Me.btFontHT.TabIndex = 19
        '
        'lblChuHT
        '
        Me.lblChuHT.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChuHT.Location = New System.Drawing.Point(341, 309)
        Me.lblChuHT.Name = "lblChuHT"
        Me.lblChuHT.Size = New System.Drawing.Size(98, 14)
        Me.lblChuHT.TabIndex = 2
        Me.lblChuHT.Text = "Cở chữ hệ thống:"
        '
        'txtCochuHT
        '
        Me.txtCochuHT.Enabled = False
        Me.txtCochuHT.Location = New System.Drawing.Point(455, 306)
        Me.txtCochuHT.Name = "txtCochuHT"
        Me.txtCochuHT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCochuHT.Properties.Appearance.Options.UseFont = True
        Me.txtCochuHT.Size = New System.Drawing.Size(83, 20)
        Me.txtCochuHT.TabIndex = 20
        '
        'lblChuRP
        '
        Me.lblChuRP.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChuRP.Location = New System.Drawing.Point(341, 331)
        Me.lblChuRP.Name = "lblChuRP"
        Me.lblChuRP.Size = New System.Drawing.Size(81, 14)
        Me.lblChuRP.TabIndex = 2
        Me.lblChuRP.Text = "Cở chữ report:"
        '
        'txtCochuRP
        '
        Me.txtCochuRP.Enabled = False
        Me.txtCochuRP.Location = New System.Drawing.Point(455, 328)
        Me.txtCochuRP.Name = "txtCochuRP"
        Me.txtCochuRP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCochuRP.Properties.Appearance.Options.UseFont = True
        Me.txtCochuRP.Size = New System.Drawing.Size(83, 20)
        Me.txtCochuRP.TabIndex = 22
        '
        'lblFontRP
        '
        Me.lblFontRP.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFontRP.Location = New System.Drawing.Point(14, 331)
        Me.lblFontRP.Name = "lblFontRP"
        Me.lblFontRP.Size = New System.Drawing.Size(85, 14)
        Me.lblFontRP.TabIndex = 2
        Me.lblFontRP.Text = "Font hệ report:"
        '
        'btFontRP
        '
        Me.btFontRP.Location = New System.Drawing.Point(112, 328)
        Me.btFontRP.Name = "btFontRP"
        Me.btFontRP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btFontRP.Properties.Appearance.Options.UseFont = True
        Me.btFontRP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btFontRP.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btFontRP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.btFontRP.Size = New System.Drawing.Size(174, 20)
        Me.btFontRP.TabIndex = 21
        '
        'lblTPrp
        '
        Me.lblTPrp.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTPrp.Location = New System.Drawing.Point(14, 400)
        Me.lblTPrp.Name = "lblTPrp"
        Me.lblTPrp.Size = New System.Drawing.Size(85, 14)
        Me.lblTPrp.TabIndex = 2
        Me.lblTPrp.Text = "Tỷ lệ % report:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblSole
        '
        Me.lblSole.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSole.Location = New System.Drawing.Point(180, 400)
        Me.lblSole.Name = "lblSole"
        Me.lblSole.Size = New System.Drawing.Size(31, 14)
        Me.lblSole.TabIndex = 2
        Me.lblSole.Text = "Số lẽ:"
        '
        'txtSole
        '
        Me.txtSole.Location = New System.Drawing.Point(239, 397)
        Me.txtSole.Name = "txtSole"
        Me.txtSole.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSole.Properties.Appearance.Options.UseFont = True
        Me.txtSole.Properties.Mask.EditMask = "n0"
        Me.txtSole.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSole.Properties.MaxLength = 2
        Me.txtSole.Size = New System.Drawing.Size(47, 20)
        Me.txtSole.TabIndex = 27
        '
        'cmdThoat
        '
        Me.cmdThoat.AutoSize = True
        Me.cmdThoat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThoat.Image = CType(resources.GetObject("cmdThoat.Image"), System.Drawing.Image)
        Me.cmdThoat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdThoat.Location = New System.Drawing.Point(462, 468)
        Me.cmdThoat.Name = "cmdThoat"
        Me.cmdThoat.Size = New System.Drawing.Size(76, 26)
        Me.cmdThoat.TabIndex = 50
        Me.cmdThoat.Text = "Đóng lại"
        Me.cmdThoat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdThoat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdThoat.UseVisualStyleBackColor = True
        '
        'cmdCapnhat
        '
        Me.cmdCapnhat.AutoSize = True
        Me.cmdCapnhat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapnhat.Image = CType(resources.GetObject("cmdCapnhat.Image"), System.Drawing.Image)
        Me.cmdCapnhat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCapnhat.Location = New System.Drawing.Point(350, 468)
        Me.cmdCapnhat.Name = "cmdCapnhat"
        Me.cmdCapnhat.Size = New System.Drawing.Size(99, 26)
        Me.cmdCapnhat.TabIndex = 49
        Me.cmdCapnhat.Text = "Cập nhật"
        Me.cmdCapnhat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCapnhat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCapnhat.UseVisualStyleBackColor = True
        '
        'txtPTrp
        '
        Me.txtPTrp.Location = New System.Drawing.Point(112, 397)
        Me.txtPTrp.Name = "txtPTrp"
        Me.txtPTrp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPTrp.Properties.Appearance.Options.UseFont = True
        Me.txtPTrp.Properties.Mask.EditMask = "n0"
        Me.txtPTrp.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPTrp.Properties.MaxLength = 3
        Me.txtPTrp.Size = New System.Drawing.Size(51, 20)
        Me.txtPTrp.TabIndex = 26
        '
        'lblDinhdang
        '
        Me.lblDinhdang.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDinhdang.Location = New System.Drawing.Point(14, 424)
        Me.lblDinhdang.Name = "lblDinhdang"
        Me.lblDinhdang.Size = New System.Drawing.Size(86, 14)
        Me.lblDinhdang.TabIndex = 2
        Me.lblDinhdang.Text = "Định dạng text:"
        '
        'cobDinhdang
        '
        Me.cobDinhdang.Location = New System.Drawing.Point(112, 421)
        Me.cobDinhdang.Name = "cobDinhdang"
        Me.cobDinhdang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cobDinhdang.Properties.Appearance.Options.UseFont = True
        Me.cobDinhdang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobDinhdang.Properties.Items.AddRange(New Object() {"Chữ hoa", "Chữ thường", "Hoa đầu từ", "Bình thường"})
        Me.cobDinhdang.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobDinhdang.Size = New System.Drawing.Size(174, 20)
        Me.cobDinhdang.TabIndex = 29
        '
        'lblKieusort
        '
        Me.lblKieusort.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKieusort.Location = New System.Drawing.Point(292, 427)
        Me.lblKieusort.Name = "lblKieusort"
        Me.lblKieusort.Size = New System.Drawing.Size(52, 14)
        Me.lblKieusort.TabIndex = 2
        Me.lblKieusort.Text = "Kiểu sort:"
        '
        'cobKieusort
        '
        Me.cobKieusort.Location = New System.Drawing.Point(364, 421)
        Me.cobKieusort.Name = "cobKieusort"
        Me.cobKieusort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cobKieusort.Properties.Appearance.Options.UseFont = True
        Me.cobKieusort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobKieusort.Properties.Items.AddRange(New Object() {"Tăng dần", "Giảm dần"})
        Me.cobKieusort.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobKieusort.Size = New System.Drawing.Size(174, 20)
        Me.cobKieusort.TabIndex = 30
        '
        'lblLenMaMH
        '
        Me.lblLenMaMH.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLenMaMH.Location = New System.Drawing.Point(292, 400)
        Me.lblLenMaMH.Name = "lblLenMaMH"
        Me.lblLenMaMH.Size = New System.Drawing.Size(130, 14)
        Me.lblLenMaMH.TabIndex = 2
        Me.lblLenMaMH.Text = "Độ dài mã số mặt hàng:"
        '
        'txtLenMaMH
        '
        Me.txtLenMaMH.Location = New System.Drawing.Point(455, 397)
        Me.txtLenMaMH.Name = "txtLenMaMH"
        Me.txtLenMaMH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLenMaMH.Properties.Appearance.Options.UseFont = True
        Me.txtLenMaMH.Properties.Mask.EditMask = "n0"
        Me.txtLenMaMH.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLenMaMH.Properties.MaxLength = 2
        Me.txtLenMaMH.Size = New System.Drawing.Size(83, 20)
        Me.txtLenMaMH.TabIndex = 28
        '
        'lblSaoluu
        '
        Me.lblSaoluu.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaoluu.Location = New System.Drawing.Point(14, 449)
        Me.lblSaoluu.Name = "lblSaoluu"
        Me.lblSaoluu.Size = New System.Drawing.Size(149, 14)
        Me.lblSaoluu.TabIndex = 2
        Me.lblSaoluu.Text = "Đường dẫn sao lưu dữ liệu:"
        '
        'pathSaoluu
        '
        Me.pathSaoluu.Location = New System.Drawing.Point(188, 446)
        Me.pathSaoluu.Name = "pathSaoluu"
        Me.pathSaoluu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pathSaoluu.Properties.Appearance.Options.UseFont = True
        Me.pathSaoluu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pathSaoluu.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.pathSaoluu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pathSaoluu.Size = New System.Drawing.Size(350, 20)
        Me.pathSaoluu.TabIndex = 31
        '
        'lblMST
        '
        Me.lblMST.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMST.Location = New System.Drawing.Point(14, 84)
        Me.lblMST.Name = "lblMST"
        Me.lblMST.Size = New System.Drawing.Size(65, 14)
        Me.lblMST.TabIndex = 2
        Me.lblMST.Text = "Mã số thuế:"
        '
        'txtMST
        '
        Me.txtMST.EditValue = ""
        Me.txtMST.Location = New System.Drawing.Point(112, 81)
        Me.txtMST.Name = "txtMST"
        Me.txtMST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMST.Properties.Appearance.Options.UseFont = True
        Me.txtMST.Properties.MaxLength = 50
        Me.txtMST.Size = New System.Drawing.Size(174, 20)
        Me.txtMST.TabIndex = 4
        '
        'lblSoTK
        '
        Me.lblSoTK.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoTK.Location = New System.Drawing.Point(292, 84)
        Me.lblSoTK.Name = "lblSoTK"
        Me.lblSoTK.Size = New System.Drawing.Size(37, 14)
        Me.lblSoTK.TabIndex = 2
        Me.lblSoTK.Text = "Số TK:"
        '
        'txtSoTK
        '
        Me.txtSoTK.EditValue = ""
        Me.txtSoTK.Location = New System.Drawing.Point(364, 81)
        Me.txtSoTK.Name = "txtSoTK"
        Me.txtSoTK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoTK.Properties.Appearance.Options.UseFont = True
        Me.txtSoTK.Properties.MaxLength = 50
        Me.txtSoTK.Size = New System.Drawing.Size(174, 20)
        Me.txtSoTK.TabIndex = 5
        '
        'chkHienSTK
        '
        Me.chkHienSTK.Location = New System.Drawing.Point(552, 38)
        Me.chkHienSTK.Name = "chkHienSTK"
        Me.chkHienSTK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkHienSTK.Properties.Appearance.Options.UseFont = True
        Me.chkHienSTK.Properties.Caption = "Hiện số TK"
        Me.chkHienSTK.Size = New System.Drawing.Size(163, 19)
        Me.chkHienSTK.TabIndex = 33
        '
        'chkHienMST
        '
        Me.chkHienMST.Location = New System.Drawing.Point(552, 16)
        Me.chkHienMST.Name = "chkHienMST"
        Me.chkHienMST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkHienMST.Properties.Appearance.Options.UseFont = True
        Me.chkHienMST.Properties.Caption = "Hiện MST"
        Me.chkHienMST.Size = New System.Drawing.Size(163, 19)
        Me.chkHienMST.TabIndex = 32
        '
        'lblTenBH
        '
        Me.lblTenBH.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTenBH.Location = New System.Drawing.Point(14, 107)
        Me.lblTenBH.Name = "lblTenBH"
        Me.lblTenBH.Size = New System.Drawing.Size(81, 14)
        Me.lblTenBH.TabIndex = 2
        Me.lblTenBH.Text = "Tên bán hàng:"
        '
        'txtTenBH
        '
        Me.txtTenBH.EditValue = ""
        Me.txtTenBH.Location = New System.Drawing.Point(112, 104)
        Me.txtTenBH.Name = "txtTenBH"
        Me.txtTenBH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenBH.Properties.Appearance.Options.UseFont = True
        Me.txtTenBH.Properties.MaxLength = 50
        Me.txtTenBH.Size = New System.Drawing.Size(174, 20)
        Me.txtTenBH.TabIndex = 6
        '
        'lblTenTT
        '
        Me.lblTenTT.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTenTT.Location = New System.Drawing.Point(292, 107)
        Me.lblTenTT.Name = "lblTenTT"
        Me.lblTenTT.Size = New System.Drawing.Size(46, 14)
        Me.lblTenTT.TabIndex = 2
        Me.lblTenTT.Text = "Tên TT:"
        '
        'txtTenTT
        '
        Me.txtTenTT.EditValue = ""
        Me.txtTenTT.Location = New System.Drawing.Point(364, 104)
        Me.txtTenTT.Name = "txtTenTT"
        Me.txtTenTT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenTT.Properties.Appearance.Options.UseFont = True
        Me.txtTenTT.Properties.MaxLength = 50
        Me.txtTenTT.Size = New System.Drawing.Size(174, 20)
        Me.txtTenTT.TabIndex = 7
        '
        'chkHTTT
        '
        Me.chkHTTT.Location = New System.Drawing.Point(552, 82)
        Me.chkHTTT.Name = "chkHTTT"
        Me.chkHTTT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkHTTT.Properties.Appearance.Options.UseFont = True
        Me.chkHTTT.Properties.Caption = "Hiện tên thủ trưởng"
        Me.chkHTTT.Size = New System.Drawing.Size(163, 19)
        Me.chkHTTT.TabIndex = 35
        '
        'chkHTBH
        '
        Me.chkHTBH.Location = New System.Drawing.Point(552, 60)
        Me.chkHTBH.Name = "chkHTBH"
        Me.chkHTBH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkHTBH.Properties.Appearance.Options.UseFont = True
        Me.chkHTBH.Properties.Caption = "Hiện tên bán hàng"
        Me.chkHTBH.Size = New System.Drawing.Size(163, 19)
        Me.chkHTBH.TabIndex = 34
        '
        'chkTinhtruoc
        '
        Me.chkTinhtruoc.Location = New System.Drawing.Point(552, 263)
        Me.chkTinhtruoc.Name = "chkTinhtruoc"
        Me.chkTinhtruoc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkTinhtruoc.Properties.Appearance.Options.UseFont = True
        Me.chkTinhtruoc.Properties.Caption = "Tính trước làm tròn"
        Me.chkTinhtruoc.Size = New System.Drawing.Size(163, 19)
        Me.chkTinhtruoc.TabIndex = 43
        '
        'lblTKHD
        '
        Me.lblTKHD.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTKHD.Location = New System.Drawing.Point(14, 129)
        Me.lblTKHD.Name = "lblTKHD"
        Me.lblTKHD.Size = New System.Drawing.Size(77, 14)
        Me.lblTKHD.TabIndex = 2
        Me.lblTKHD.Text = "Tài khoản HĐ:"
        '
        'txtTKHD
        '
        Me.txtTKHD.EditValue = ""
        Me.txtTKHD.Location = New System.Drawing.Point(112, 126)
        Me.txtTKHD.Name = "txtTKHD"
        Me.txtTKHD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTKHD.Properties.Appearance.Options.UseFont = True
        Me.txtTKHD.Size = New System.Drawing.Size(174, 20)
        Me.txtTKHD.TabIndex = 8
        '
        'lblTKPH
        '
        Me.lblTKPH.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTKPH.Location = New System.Drawing.Point(14, 151)
        Me.lblTKPH.Name = "lblTKPH"
        Me.lblTKPH.Size = New System.Drawing.Size(92, 14)
        Me.lblTKPH.TabIndex = 2
        Me.lblTKPH.Text = "Tài khoản PHHĐ:"
        '
        'txtTKPH
        '
        Me.txtTKPH.EditValue = ""
        Me.txtTKPH.Location = New System.Drawing.Point(112, 148)
        Me.txtTKPH.Name = "txtTKPH"
        Me.txtTKPH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTKPH.Properties.Appearance.Options.UseFont = True
        Me.txtTKPH.Size = New System.Drawing.Size(174, 20)
        Me.txtTKPH.TabIndex = 10
        '
        'lblMKHD
        '
        Me.lblMKHD.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMKHD.Location = New System.Drawing.Point(292, 129)
        Me.lblMKHD.Name = "lblMKHD"
        Me.lblMKHD.Size = New System.Drawing.Size(54, 14)
        Me.lblMKHD.TabIndex = 2
        Me.lblMKHD.Text = "Mật khẩu:"
        '
        'txtMKHD
        '
        Me.txtMKHD.EditValue = ""
        Me.txtMKHD.Location = New System.Drawing.Point(364, 126)
        Me.txtMKHD.Name = "txtMKHD"
        Me.txtMKHD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMKHD.Properties.Appearance.Options.UseFont = True
        Me.txtMKHD.Properties.UseSystemPasswordChar = True
        Me.txtMKHD.Size = New System.Drawing.Size(174, 20)
        Me.txtMKHD.TabIndex = 9
        '
        'lblMKPH
        '
        Me.lblMKPH.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMKPH.Location = New System.Drawing.Point(292, 151)
        Me.lblMKPH.Name = "lblMKPH"
        Me.lblMKPH.Size = New System.Drawing.Size(54, 14)
        Me.lblMKPH.TabIndex = 2
        Me.lblMKPH.Text = "Mật khẩu:"
        '
        'txtMKPH
        '
        Me.txtMKPH.EditValue = ""
        Me.txtMKPH.Location = New System.Drawing.Point(364, 148)
        Me.txtMKPH.Name = "txtMKPH"
        Me.txtMKPH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMKPH.Properties.Appearance.Options.UseFont = True
        Me.txtMKPH.Properties.UseSystemPasswordChar = True
        Me.txtMKPH.Size = New System.Drawing.Size(174, 20)
        Me.txtMKPH.TabIndex = 11
        '
        'lblServicePublish
        '
        Me.lblServicePublish.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServicePublish.Location = New System.Drawing.Point(14, 173)
        Me.lblServicePublish.Name = "lblServicePublish"
        Me.lblServicePublish.Size = New System.Drawing.Size(84, 14)
        Me.lblServicePublish.TabIndex = 2
        Me.lblServicePublish.Text = "Service publish:"
        '
        'txtServicepublish
        '
        Me.txtServicepublish.EditValue = ""
        Me.txtServicepublish.Location = New System.Drawing.Point(112, 170)
        Me.txtServicepublish.Name = "txtServicepublish"
        Me.txtServicepublish.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServicepublish.Properties.Appearance.Options.UseFont = True
        Me.txtServicepublish.Size = New System.Drawing.Size(426, 20)
        Me.txtServicepublish.TabIndex = 12
        '
        'lblChuKS
        '
        Me.lblChuKS.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChuKS.Location = New System.Drawing.Point(14, 239)
        Me.lblChuKS.Name = "lblChuKS"
        Me.lblChuKS.Size = New System.Drawing.Size(58, 14)
        Me.lblChuKS.TabIndex = 2
        Me.lblChuKS.Text = "Chữ ký số:"
        '
        'txtChuKS
        '
        Me.txtChuKS.EditValue = ""
        Me.txtChuKS.Location = New System.Drawing.Point(112, 236)
        Me.txtChuKS.Name = "txtChuKS"
        Me.txtChuKS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChuKS.Properties.Appearance.Options.UseFont = True
        Me.txtChuKS.Size = New System.Drawing.Size(426, 20)
        Me.txtChuKS.TabIndex = 15
        '
        'lblMauHD
        '
        Me.lblMauHD.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMauHD.Location = New System.Drawing.Point(14, 262)
        Me.lblMauHD.Name = "lblMauHD"
        Me.lblMauHD.Size = New System.Drawing.Size(75, 14)
        Me.lblMauHD.TabIndex = 2
        Me.lblMauHD.Text = "Mẫu hoá đơn:"
        '
        'txtMauHD
        '
        Me.txtMauHD.EditValue = ""
        Me.txtMauHD.Location = New System.Drawing.Point(112, 259)
        Me.txtMauHD.Name = "txtMauHD"
        Me.txtMauHD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMauHD.Properties.Appearance.Options.UseFont = True
        Me.txtMauHD.Properties.MaxLength = 15
        Me.txtMauHD.Size = New System.Drawing.Size(174, 20)
        Me.txtMauHD.TabIndex = 16
        '
        'lblKHHD
        '
        Me.lblKHHD.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKHHD.Location = New System.Drawing.Point(292, 262)
        Me.lblKHHD.Name = "lblKHHD"
        Me.lblKHHD.Size = New System.Drawing.Size(35, 14)
        Me.lblKHHD.TabIndex = 2
        Me.lblKHHD.Text = "KHHĐ:"
        '
        'txtKHHD
        '
        Me.txtKHHD.EditValue = ""
        Me.txtKHHD.Location = New System.Drawing.Point(364, 259)
        Me.txtKHHD.Name = "txtKHHD"
        Me.txtKHHD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKHHD.Properties.Appearance.Options.UseFont = True
        Me.txtKHHD.Properties.MaxLength = 10
        Me.txtKHHD.Size = New System.Drawing.Size(174, 20)
        Me.txtKHHD.TabIndex = 17
        '
        'chkTinhsau
        '
        Me.chkTinhsau.Location = New System.Drawing.Point(552, 285)
        Me.chkTinhsau.Name = "chkTinhsau"
        Me.chkTinhsau.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkTinhsau.Properties.Appearance.Options.UseFont = True
        Me.chkTinhsau.Properties.Caption = "Tính sau làm tròn"
        Me.chkTinhsau.Size = New System.Drawing.Size(163, 19)
        Me.chkTinhsau.TabIndex = 44
        '
        'chkDangnhap
        '
        Me.chkDangnhap.Location = New System.Drawing.Point(552, 239)
        Me.chkDangnhap.Name = "chkDangnhap"
        Me.chkDangnhap.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkDangnhap.Properties.Appearance.Options.UseFont = True
        Me.chkDangnhap.Properties.Caption = "Sử dụng đăng nhập"
        Me.chkDangnhap.Size = New System.Drawing.Size(163, 19)
        Me.chkDangnhap.TabIndex = 42
        '
        'chkNhapgia
        '
        Me.chkNhapgia.Location = New System.Drawing.Point(552, 216)
        Me.chkNhapgia.Name = "chkNhapgia"
        Me.chkNhapgia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkNhapgia.Properties.Appearance.Options.UseFont = True
        Me.chkNhapgia.Properties.Caption = "Cho phép nhập giá"
        Me.chkNhapgia.Size = New System.Drawing.Size(163, 19)
        Me.chkNhapgia.TabIndex = 41
        '
        'chkChonNgayNX
        '
        Me.chkChonNgayNX.Location = New System.Drawing.Point(552, 193)
        Me.chkChonNgayNX.Name = "chkChonNgayNX"
        Me.chkChonNgayNX.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkChonNgayNX.Properties.Appearance.Options.UseFont = True
        Me.chkChonNgayNX.Properties.Caption = "Chọn ngày nhập xuất"
        Me.chkChonNgayNX.Size = New System.Drawing.Size(163, 19)
        Me.chkChonNgayNX.TabIndex = 40
        '
        'chkNhapHanDung
        '
        Me.chkNhapHanDung.Location = New System.Drawing.Point(552, 171)
        Me.chkNhapHanDung.Name = "chkNhapHanDung"
        Me.chkNhapHanDung.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkNhapHanDung.Properties.Appearance.Options.UseFont = True
        Me.chkNhapHanDung.Properties.Caption = "Buột nhập hạn dùng"
        Me.chkNhapHanDung.Size = New System.Drawing.Size(163, 19)
        Me.chkNhapHanDung.TabIndex = 39
        '
        'chkNhapSoLo
        '
        Me.chkNhapSoLo.Location = New System.Drawing.Point(552, 149)
        Me.chkNhapSoLo.Name = "chkNhapSoLo"
        Me.chkNhapSoLo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkNhapSoLo.Properties.Appearance.Options.UseFont = True
        Me.chkNhapSoLo.Properties.Caption = "Buột nhập số lô"
        Me.chkNhapSoLo.Size = New System.Drawing.Size(163, 19)
        Me.chkNhapSoLo.TabIndex = 38
        '
        'chkTrukhoHD
        '
        Me.chkTrukhoHD.Location = New System.Drawing.Point(552, 127)
        Me.chkTrukhoHD.Name = "chkTrukhoHD"
        Me.chkTrukhoHD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkTrukhoHD.Properties.Appearance.Options.UseFont = True
        Me.chkTrukhoHD.Properties.Caption = "Sử dụng kho hoá đơn"
        Me.chkTrukhoHD.Size = New System.Drawing.Size(163, 19)
        Me.chkTrukhoHD.TabIndex = 37
        '
        'chkTrukhohang
        '
        Me.chkTrukhohang.Location = New System.Drawing.Point(552, 105)
        Me.chkTrukhohang.Name = "chkTrukhohang"
        Me.chkTrukhohang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkTrukhohang.Properties.Appearance.Options.UseFont = True
        Me.chkTrukhohang.Properties.Caption = "Sử dụng kho hàng"
        Me.chkTrukhohang.Size = New System.Drawing.Size(163, 19)
        Me.chkTrukhohang.TabIndex = 36
        '
        'chkXuatChuavat
        '
        Me.chkXuatChuavat.Location = New System.Drawing.Point(552, 307)
        Me.chkXuatChuavat.Name = "chkXuatChuavat"
        Me.chkXuatChuavat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkXuatChuavat.Properties.Appearance.Options.UseFont = True
        Me.chkXuatChuavat.Properties.Caption = "Xuất giá chưa Vat"
        Me.chkXuatChuavat.Size = New System.Drawing.Size(163, 19)
        Me.chkXuatChuavat.TabIndex = 45
        '
        'chkXuatCoVat
        '
        Me.chkXuatCoVat.Location = New System.Drawing.Point(552, 330)
        Me.chkXuatCoVat.Name = "chkXuatCoVat"
        Me.chkXuatCoVat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkXuatCoVat.Properties.Appearance.Options.UseFont = True
        Me.chkXuatCoVat.Properties.Caption = "Xuất giá có Vat"
        Me.chkXuatCoVat.Size = New System.Drawing.Size(163, 19)
        Me.chkXuatCoVat.TabIndex = 46
        '
        'lblServiceProtalcal
        '
        Me.lblServiceProtalcal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceProtalcal.Location = New System.Drawing.Point(14, 195)
        Me.lblServiceProtalcal.Name = "lblServiceProtalcal"
        Me.lblServiceProtalcal.Size = New System.Drawing.Size(92, 14)
        Me.lblServiceProtalcal.TabIndex = 2
        Me.lblServiceProtalcal.Text = "Service protalcal:"
        '
        'txtServiceProtalcal
        '
        Me.txtServiceProtalcal.EditValue = ""
        Me.txtServiceProtalcal.Location = New System.Drawing.Point(112, 192)
        Me.txtServiceProtalcal.Name = "txtServiceProtalcal"
        Me.txtServiceProtalcal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceProtalcal.Properties.Appearance.Options.UseFont = True
        Me.txtServiceProtalcal.Size = New System.Drawing.Size(426, 20)
        Me.txtServiceProtalcal.TabIndex = 13
        '
        'lblServiceBusiness
        '
        Me.lblServiceBusiness.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceBusiness.Location = New System.Drawing.Point(14, 217)
        Me.lblServiceBusiness.Name = "lblServiceBusiness"
        Me.lblServiceBusiness.Size = New System.Drawing.Size(92, 14)
        Me.lblServiceBusiness.TabIndex = 2
        Me.lblServiceBusiness.Text = "Service business:"
        '
        'txtServiceBusiness
        '
        Me.txtServiceBusiness.EditValue = ""
        Me.txtServiceBusiness.Location = New System.Drawing.Point(112, 214)
        Me.txtServiceBusiness.Name = "txtServiceBusiness"
        Me.txtServiceBusiness.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceBusiness.Properties.Appearance.Options.UseFont = True
        Me.txtServiceBusiness.Size = New System.Drawing.Size(426, 20)
        Me.txtServiceBusiness.TabIndex = 14
        '
        'chkRangBuotTienMat
        '
        Me.chkRangBuotTienMat.Location = New System.Drawing.Point(552, 351)
        Me.chkRangBuotTienMat.Name = "chkRangBuotTienMat"
        Me.chkRangBuotTienMat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkRangBuotTienMat.Properties.Appearance.Options.UseFont = True
        Me.chkRangBuotTienMat.Properties.Caption = "Ràng buột tiền mặt"
        Me.chkRangBuotTienMat.Size = New System.Drawing.Size(163, 19)
        Me.chkRangBuotTienMat.TabIndex = 47
        '
        'chkHDDT
        '
        Me.chkHDDT.Location = New System.Drawing.Point(552, 374)
        Me.chkHDDT.Name = "chkHDDT"
        Me.chkHDDT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.chkHDDT.Properties.Appearance.Options.UseFont = True
        Me.chkHDDT.Properties.Caption = "Sử dụng hoá đơn ĐT"
        Me.chkHDDT.Size = New System.Drawing.Size(163, 19)
        Me.chkHDDT.TabIndex = 48
        '
        'frmCaiDatThamSo
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 503)
        Me.Controls.Add(Me.chkHTBH)
        Me.Controls.Add(Me.chkHienMST)
        Me.Controls.Add(Me.chkHDDT)
        Me.Controls.Add(Me.chkRangBuotTienMat)
        Me.Controls.Add(Me.chkXuatCoVat)
        Me.Controls.Add(Me.chkXuatChuavat)
        Me.Controls.Add(Me.chkTinhsau)
        Me.Controls.Add(Me.chkTrukhohang)
        Me.Controls.Add(Me.chkTrukhoHD)
        Me.Controls.Add(Me.chkNhapSoLo)
        Me.Controls.Add(Me.chkNhapHanDung)
        Me.Controls.Add(Me.chkChonNgayNX)
        Me.Controls.Add(Me.chkNhapgia)
        Me.Controls.Add(Me.chkDangnhap)
        Me.Controls.Add(Me.chkTinhtruoc)
        Me.Controls.Add(Me.chkHTTT)
        Me.Controls.Add(Me.chkHienSTK)
        Me.Controls.Add(Me.cobKieusort)
        Me.Controls.Add(Me.cobDinhdang)
        Me.Controls.Add(Me.cmdThoat)
        Me.Controls.Add(Me.cmdCapnhat)
        Me.Controls.Add(Me.pMauText)
        Me.Controls.Add(Me.pMauGrid)
        Me.Controls.Add(Me.btFontRP)
        Me.Controls.Add(Me.btFontHT)
        Me.Controls.Add(Me.pathSaoluu)
        Me.Controls.Add(Me.pathHinhlogo)
        Me.Controls.Add(Me.txtKHHD)
        Me.Controls.Add(Me.txtMKPH)
        Me.Controls.Add(Me.txtMKHD)
        Me.Controls.Add(Me.txtTenTT)
        Me.Controls.Add(Me.pathHinhnen)
        Me.Controls.Add(Me.txtSoTK)
        Me.Controls.Add(Me.lblKHHD)
        Me.Controls.Add(Me.txtDiadanh)
        Me.Controls.Add(Me.lblMKPH)
        Me.Controls.Add(Me.lblMKHD)
        Me.Controls.Add(Me.lblSaoluu)
        Me.Controls.Add(Me.lblTenTT)
        Me.Controls.Add(Me.lblTPrp)
        Me.Controls.Add(Me.lblSoTK)
        Me.Controls.Add(Me.lblMauText)
        Me.Controls.Add(Me.lblDiadanh)
        Me.Controls.Add(Me.lblFontRP)
        Me.Controls.Add(Me.lblFontHT)
        Me.Controls.Add(Me.lblMaugrid)
        Me.Controls.Add(Me.txtCochuRP)
        Me.Controls.Add(Me.txtCochuHT)
        Me.Controls.Add(Me.txtLenMaMH)
        Me.Controls.Add(Me.txtSole)
        Me.Controls.Add(Me.txtChuKS)
        Me.Controls.Add(Me.txtMauHD)
        Me.Controls.Add(Me.txtServiceBusiness)
        Me.Controls.Add(Me.txtServiceProtalcal)
        Me.Controls.Add(Me.txtServicepublish)
        Me.Controls.Add(Me.txtTKPH)
        Me.Controls.Add(Me.txtTKHD)
        Me.Controls.Add(Me.txtTenBH)
        Me.Controls.Add(Me.txtPTrp)
        Me.Controls.Add(Me.txtMST)
        Me.Controls.Add(Me.txtDienthoai)
        Me.Controls.Add(Me.lblHinhLogo)
        Me.Controls.Add(Me.lblChuRP)
        Me.Controls.Add(Me.lblHinhnen)
        Me.Controls.Add(Me.lblServiceBusiness)
        Me.Controls.Add(Me.lblKieusort)
        Me.Controls.Add(Me.lblServiceProtalcal)
        Me.Controls.Add(Me.lblChuKS)
        Me.Controls.Add(Me.lblServicePublish)
        Me.Controls.Add(Me.lblMauHD)
        Me.Controls.Add(Me.lblDinhdang)
        Me.Controls.Add(Me.lblTKPH)
        Me.Controls.Add(Me.lblTKHD)
        Me.Controls.Add(Me.lblLenMaMH)
        Me.Controls.Add(Me.lblTenBH)
        Me.Controls.Add(Me.lblSole)
        Me.Controls.Add(Me.lblMST)
        Me.Controls.Add(Me.lblChuHT)
        Me.Controls.Add(Me.lblDienthoaiDV)
        Me.Controls.Add(Me.txtDiachi)
        Me.Controls.Add(Me.lblDiachiDV)
        Me.Controls.Add(Me.txtTenDV)
        Me.Controls.Add(Me.lblTenDV)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.Name = "frmCaiDatThamSo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cấu hình tham số"
        CType(Me.txtTenDV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiachi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDienthoai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiadanh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pathHinhnen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pathHinhlogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pMauGrid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pMauText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btFontHT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCochuHT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCochuRP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btFontRP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPTrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobDinhdang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobKieusort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLenMaMH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pathSaoluu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoTK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHienSTK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHienMST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHTTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHTBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTinhtruoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTKHD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTKPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMKHD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMKPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServicepublish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChuKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMauHD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKHHD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTinhsau.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDangnhap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNhapgia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChonNgayNX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNhapHanDung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNhapSoLo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTrukhoHD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTrukhohang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkXuatChuavat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkXuatCoVat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceProtalcal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceBusiness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRangBuotTienMat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHDDT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
