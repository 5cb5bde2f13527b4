<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKhachHang
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKhachHang))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkMacDinh = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNganHang = New DevExpress.XtraEditors.TextEdit()
        Me.txtChuTK = New DevExpress.XtraEditors.TextEdit()
        Me.txtSoTK = New DevExpress.XtraEditors.TextEdit()
        Me.txtMST = New DevExpress.XtraEditors.TextEdit()
        Me.txtMail = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiaChi = New DevExpress.XtraEditors.TextEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtDienThoai = New DevExpress.XtraEditors.TextEdit()
        Me.txtTenKH = New DevExpress.XtraEditors.TextEdit()
        Me.txtMaKH = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblMaKH = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTenKH = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDienthoai = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblFax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSTK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblChuTK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDiachi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMST = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblNganHang = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdChon = New System.Windows.Forms.Button()
        Me.cmdDongLai = New System.Windows.Forms.Button()
        Me.cmdSua = New System.Windows.Forms.Button()
        Me.cmdXoa = New System.Windows.Forms.Button()
        Me.cmdBoQua = New System.Windows.Forms.Button()
        Me.cmdLuu = New System.Windows.Forms.Button()
        Me.cmdMoi = New System.Windows.Forms.Button()
        Me.gv1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkMacDinh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNganHang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChuTK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoTK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiaChi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDienThoai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenKH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaKH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMaKH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTenKH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDienthoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSTK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChuTK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDiachi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNganHang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkMacDinh)
        Me.LayoutControl1.Controls.Add(Me.txtNganHang)
        Me.LayoutControl1.Controls.Add(Me.txtChuTK)
        Me.LayoutControl1.Controls.Add(Me.txtSoTK)
        Me.LayoutControl1.Controls.Add(Me.txtMST)
        Me.LayoutControl1.Controls.Add(Me.txtMail)
        Me.LayoutControl1.Controls.Add(Me.txtDiaChi)
        Me.LayoutControl1.Controls.Add(Me.txtFax)
        Me.LayoutControl1.Controls.Add(Me.txtDienThoai)
        Me.LayoutControl1.Controls.Add(Me.txtTenKH)
        Me.LayoutControl1.Controls.Add(Me.txtMaKH)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(904, 87)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkMacDinh
        '
        Me.chkMacDinh.Location = New System.Drawing.Point(768, 57)
        Me.chkMacDinh.Name = "chkMacDinh"
        Me.chkMacDinh.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.chkMacDinh.Properties.Appearance.Options.UseFont = True
        Me.chkMacDinh.Properties.Caption = "Mặc định"
        Me.chkMacDinh.Size = New System.Drawing.Size(131, 21)
        Me.chkMacDinh.StyleController = Me.LayoutControl1
        Me.chkMacDinh.TabIndex = 12
        '
        'txtNganHang
        '
        Me.txtNganHang.Location = New System.Drawing.Point(616, 57)
        Me.txtNganHang.Name = "txtNganHang"
        Me.txtNganHang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNganHang.Properties.Appearance.Options.UseFont = True
        Me.txtNganHang.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNganHang.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtNganHang.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNganHang.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNganHang.Properties.MaxLength = 100
        Me.txtNganHang.Size = New System.Drawing.Size(148, 22)
        Me.txtNganHang.StyleController = Me.LayoutControl1
        Me.txtNganHang.TabIndex = 11
        '
        'txtChuTK
        '
        Me.txtChuTK.Location = New System.Drawing.Point(324, 57)
        Me.txtChuTK.Name = "txtChuTK"
        Me.txtChuTK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtChuTK.Properties.Appearance.Options.UseFont = True
        Me.txtChuTK.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtChuTK.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtChuTK.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtChuTK.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtChuTK.Properties.MaxLength = 50
        Me.txtChuTK.Size = New System.Drawing.Size(189, 22)
        Me.txtChuTK.StyleController = Me.LayoutControl1
        Me.txtChuTK.TabIndex = 10
        '
        'txtSoTK
        '
        Me.txtSoTK.Location = New System.Drawing.Point(104, 57)
        Me.txtSoTK.Name = "txtSoTK"
        Me.txtSoTK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoTK.Properties.Appearance.Options.UseFont = True
        Me.txtSoTK.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoTK.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtSoTK.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoTK.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtSoTK.Properties.MaxLength = 50
        Me.txtSoTK.Size = New System.Drawing.Size(117, 22)
        Me.txtSoTK.StyleController = Me.LayoutControl1
        Me.txtSoTK.TabIndex = 9
        '
        'txtMST
        '
        Me.txtMST.Location = New System.Drawing.Point(809, 31)
        Me.txtMST.Name = "txtMST"
        Me.txtMST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMST.Properties.Appearance.Options.UseFont = True
        Me.txtMST.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMST.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMST.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMST.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMST.Properties.MaxLength = 50
        Me.txtMST.Size = New System.Drawing.Size(90, 22)
        Me.txtMST.StyleController = Me.LayoutControl1
        Me.txtMST.TabIndex = 8
        '
        'txtMail
        '
        Me.txtMail.Location = New System.Drawing.Point(616, 31)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMail.Properties.Appearance.Options.UseFont = True
        Me.txtMail.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMail.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMail.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMail.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMail.Properties.MaxLength = 50
        Me.txtMail.Size = New System.Drawing.Size(90, 22)
        Me.txtMail.StyleController = Me.LayoutControl1
        Me.txtMail.TabIndex = 7
        '
        'txtDiaChi
        '
        Me.txtDiaChi.Location = New System.Drawing.Point(616, 5)
        Me.txtDiaChi.Name = "txtDiaChi"
        Me.txtDiaChi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.Appearance.Options.UseFont = True
        Me.txtDiaChi.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDiaChi.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDiaChi.Properties.MaxLength = 100
        Me.txtDiaChi.Size = New System.Drawing.Size(283, 22)
        Me.txtDiaChi.StyleController = Me.LayoutControl1
        Me.txtDiaChi.TabIndex = 4
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(324, 31)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtFax.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtFax.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtFax.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtFax.Properties.MaxLength = 12
        Me.txtFax.Size = New System.Drawing.Size(189, 22)
        Me.txtFax.StyleController = Me.LayoutControl1
        Me.txtFax.TabIndex = 6
        '
        'txtDienThoai
        '
        Me.txtDienThoai.Location = New System.Drawing.Point(104, 31)
        Me.txtDienThoai.Name = "txtDienThoai"
        Me.txtDienThoai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.Appearance.Options.UseFont = True
        Me.txtDienThoai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDienThoai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDienThoai.Properties.MaxLength = 12
        Me.txtDienThoai.Size = New System.Drawing.Size(117, 22)
        Me.txtDienThoai.StyleController = Me.LayoutControl1
        Me.txtDienThoai.TabIndex = 5
        '
        'txtTenKH
        '
        Me.txtTenKH.Location = New System.Drawing.Point(324, 5)
        Me.txtTenKH.Name = "txtTenKH"
        Me.txtTenKH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenKH.Properties.Appearance.Options.UseFont = True
        Me.txtTenKH.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenKH.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTenKH.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenKH.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTenKH.Properties.MaxLength = 100
        Me.txtTenKH.Size = New System.Drawing.Size(189, 22)
        Me.txtTenKH.StyleController = Me.LayoutControl1
        Me.txtTenKH.TabIndex = 3
        '
        'txtMaKH
        '
        Me.txtMaKH.Enabled = False
        Me.txtMaKH.Location = New System.Drawing.Point(104, 5)
        Me.txtMaKH.Name = "txtMaKH"
        Me.txtMaKH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaKH.Properties.Appearance.Options.UseFont = True
        Me.txtMaKH.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaKH.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMaKH.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaKH.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMaKH.Properties.MaxLength = 5
        Me.txtMaKH.Size = New System.Drawing.Size(117, 22)
        Me.txtMaKH.StyleController = Me.LayoutControl1
        Me.txtMaKH.TabIndex = 2
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMaKH, Me.lblTenKH, Me.lblDienthoai, Me.lblFax, Me.lblMail, Me.lblSTK, Me.lblChuTK, Me.lblDiachi, Me.lblMST, Me.lblNganHang, Me.LayoutControlItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.Root.Size = New System.Drawing.Size(904, 87)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblMaKH
        '
        Me.lblMaKH.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMaKH.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblMaKH.AppearanceItemCaption.Options.UseFont = True
        Me.lblMaKH.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblMaKH.Control = Me.txtMaKH
        Me.lblMaKH.CustomizationFormText = "LayoutControlItem1"
        Me.lblMaKH.Location = New System.Drawing.Point(0, 0)
        Me.lblMaKH.Name = "lblMaKH"
        Me.lblMaKH.Size = New System.Drawing.Size(220, 26)
        Me.lblMaKH.Text = "Mã KH:"
        Me.lblMaKH.TextSize = New System.Drawing.Size(96, 16)
        '
        'lblTenKH
        '
        Me.lblTenKH.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTenKH.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblTenKH.AppearanceItemCaption.Options.UseFont = True
        Me.lblTenKH.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblTenKH.Control = Me.txtTenKH
        Me.lblTenKH.CustomizationFormText = "LayoutControlItem2"
        Me.lblTenKH.Location = New System.Drawing.Point(220, 0)
        Me.lblTenKH.Name = "lblTenKH"
        Me.lblTenKH.Size = New System.Drawing.Size(292, 26)
        Me.lblTenKH.Text = "Tên khách hàng:"
        Me.lblTenKH.TextSize = New System.Drawing.Size(96, 16)
        '
        'lblDienthoai
        '
        Me.lblDienthoai.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDienthoai.AppearanceItemCaption.Options.UseFont = True
        Me.lblDienthoai.Control = Me.txtDienThoai
        Me.lblDienthoai.CustomizationFormText = "Điện thoại:"
        Me.lblDienthoai.Location = New System.Drawing.Point(0, 26)
        Me.lblDienthoai.Name = "lblDienthoai"
        Me.lblDienthoai.Size = New System.Drawing.Size(220, 26)
        Me.lblDienthoai.Text = "Điện thoại:"
        Me.lblDienthoai.TextSize = New System.Drawing.Size(96, 17)
        '
        'lblFax
        '
        Me.lblFax.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblFax.AppearanceItemCaption.Options.UseFont = True
        Me.lblFax.Control = Me.txtFax
        Me.lblFax.CustomizationFormText = "Fax:"
        Me.lblFax.Location = New System.Drawing.Point(220, 26)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(292, 26)
        Me.lblFax.Text = "Fax:"
        Me.lblFax.TextSize = New System.Drawing.Size(96, 16)
        '
        'lblMail
        '
        Me.lblMail.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMail.AppearanceItemCaption.Options.UseFont = True
        Me.lblMail.Control = Me.txtMail
        Me.lblMail.CustomizationFormText = "Mail:"
        Me.lblMail.Location = New System.Drawing.Point(512, 26)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(193, 26)
        Me.lblMail.Text = "Email:"
        Me.lblMail.TextSize = New System.Drawing.Size(96, 16)
        '
        'lblSTK
        '
        Me.lblSTK.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblSTK.AppearanceItemCaption.Options.UseFont = True
        Me.lblSTK.Control = Me.txtSoTK
        Me.lblSTK.CustomizationFormText = "Số TK:"
        Me.lblSTK.Location = New System.Drawing.Point(0, 52)
        Me.lblSTK.Name = "lblSTK"
        Me.lblSTK.Size = New System.Drawing.Size(220, 29)
        Me.lblSTK.Text = "Số TK:"
        Me.lblSTK.TextSize = New System.Drawing.Size(96, 17)
        '
        'lblChuTK
        '
        Me.lblChuTK.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblChuTK.AppearanceItemCaption.Options.UseFont = True
        Me.lblChuTK.Control = Me.txtChuTK
        Me.lblChuTK.CustomizationFormText = "Chủ TK:"
        Me.lblChuTK.Location = New System.Drawing.Point(220, 52)
        Me.lblChuTK.Name = "lblChuTK"
        Me.lblChuTK.Size = New System.Drawing.Size(292, 29)
        Me.lblChuTK.Text = "Chủ TK:"
        Me.lblChuTK.TextSize = New System.Drawing.Size(96, 17)
        '
        'lblDiachi
        '
        Me.lblDiachi.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDiachi.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblDiachi.AppearanceItemCaption.Options.UseFont = True
        Me.lblDiachi.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblDiachi.Control = Me.txtDiaChi
        Me.lblDiachi.CustomizationFormText = "Địa chỉ:"
        Me.lblDiachi.Location = New System.Drawing.Point(512, 0)
        Me.lblDiachi.Name = "lblDiachi"
        Me.lblDiachi.Size = New System.Drawing.Size(386, 26)
        Me.lblDiachi.Text = "Địa chỉ:"
        Me.lblDiachi.TextSize = New System.Drawing.Size(96, 17)
        '
        'lblMST
        '
        Me.lblMST.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMST.AppearanceItemCaption.Options.UseFont = True
        Me.lblMST.Control = Me.txtMST
        Me.lblMST.CustomizationFormText = "MST:"
        Me.lblMST.Location = New System.Drawing.Point(705, 26)
        Me.lblMST.Name = "lblMST"
        Me.lblMST.Size = New System.Drawing.Size(193, 26)
        Me.lblMST.Text = "MST:"
        Me.lblMST.TextSize = New System.Drawing.Size(96, 16)
        '
        'lblNganHang
        '
        Me.lblNganHang.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblNganHang.AppearanceItemCaption.Options.UseFont = True
        Me.lblNganHang.Control = Me.txtNganHang
        Me.lblNganHang.CustomizationFormText = "Ngân hàng:"
        Me.lblNganHang.Location = New System.Drawing.Point(512, 52)
        Me.lblNganHang.Name = "lblNganHang"
        Me.lblNganHang.Size = New System.Drawing.Size(251, 29)
        Me.lblNganHang.Text = "Ngân hàng:"
        Me.lblNganHang.TextSize = New System.Drawing.Size(96, 16)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkMacDinh
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(763, 52)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(135, 29)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdChon)
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Controls.Add(Me.cmdSua)
        Me.PanelControl1.Controls.Add(Me.cmdXoa)
        Me.PanelControl1.Controls.Add(Me.cmdBoQua)
        Me.PanelControl1.Controls.Add(Me.cmdLuu)
        Me.PanelControl1.Controls.Add(Me.cmdMoi)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 91)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(908, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdChon
        '
        Me.cmdChon.AutoSize = True
        Me.cmdChon.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdChon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChon.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdChon.Image = CType(resources.GetObject("cmdChon.Image"), System.Drawing.Image)
        Me.cmdChon.Location = New System.Drawing.Point(325, 7)
        Me.cmdChon.Name = "cmdChon"
        Me.cmdChon.Size = New System.Drawing.Size(67, 27)
        Me.cmdChon.TabIndex = 16
        Me.cmdChon.Text = "Chọn"
        Me.cmdChon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdChon.UseVisualStyleBackColor = True
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDongLai.Image = CType(resources.GetObject("cmdDongLai.Image"), System.Drawing.Image)
        Me.cmdDongLai.Location = New System.Drawing.Point(400, 7)
        Me.cmdDongLai.Name = "cmdDongLai"
        Me.cmdDongLai.Size = New System.Drawing.Size(83, 27)
        Me.cmdDongLai.TabIndex = 17
        Me.cmdDongLai.Text = "Đóng lại"
        Me.cmdDongLai.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDongLai.UseVisualStyleBackColor = True
        '
        'cmdSua
        '
        Me.cmdSua.AutoSize = True
        Me.cmdSua.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdSua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSua.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdSua.Image = CType(resources.GetObject("cmdSua.Image"), System.Drawing.Image)
        Me.cmdSua.Location = New System.Drawing.Point(258, 7)
        Me.cmdSua.Name = "cmdSua"
        Me.cmdSua.Size = New System.Drawing.Size(58, 27)
        Me.cmdSua.TabIndex = 15
        Me.cmdSua.Text = "Sửa"
        Me.cmdSua.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSua.UseVisualStyleBackColor = True
        '
        'cmdXoa
        '
        Me.cmdXoa.AutoSize = True
        Me.cmdXoa.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdXoa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdXoa.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdXoa.Image = CType(resources.GetObject("cmdXoa.Image"), System.Drawing.Image)
        Me.cmdXoa.Location = New System.Drawing.Point(199, 7)
        Me.cmdXoa.Name = "cmdXoa"
        Me.cmdXoa.Size = New System.Drawing.Size(57, 27)
        Me.cmdXoa.TabIndex = 14
        Me.cmdXoa.Text = "Xóa"
        Me.cmdXoa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdXoa.UseVisualStyleBackColor = True
        '
        'cmdBoQua
        '
        Me.cmdBoQua.AutoSize = True
        Me.cmdBoQua.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdBoQua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBoQua.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdBoQua.Image = CType(resources.GetObject("cmdBoQua.Image"), System.Drawing.Image)
        Me.cmdBoQua.Location = New System.Drawing.Point(120, 7)
        Me.cmdBoQua.Name = "cmdBoQua"
        Me.cmdBoQua.Size = New System.Drawing.Size(77, 27)
        Me.cmdBoQua.TabIndex = 13
        Me.cmdBoQua.Text = "Bỏ qua"
        Me.cmdBoQua.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBoQua.UseVisualStyleBackColor = True
        '
        'cmdLuu
        '
        Me.cmdLuu.AutoSize = True
        Me.cmdLuu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdLuu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLuu.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdLuu.Image = CType(resources.GetObject("cmdLuu.Image"), System.Drawing.Image)
        Me.cmdLuu.Location = New System.Drawing.Point(61, 7)
        Me.cmdLuu.Name = "cmdLuu"
        Me.cmdLuu.Size = New System.Drawing.Size(58, 27)
        Me.cmdLuu.TabIndex = 12
        Me.cmdLuu.Text = "Lưu"
        Me.cmdLuu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdLuu.UseVisualStyleBackColor = True
        '
        'cmdMoi
        '
        Me.cmdMoi.AutoSize = True
        Me.cmdMoi.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMoi.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdMoi.Image = CType(resources.GetObject("cmdMoi.Image"), System.Drawing.Image)
        Me.cmdMoi.Location = New System.Drawing.Point(4, 7)
        Me.cmdMoi.Name = "cmdMoi"
        Me.cmdMoi.Size = New System.Drawing.Size(54, 27)
        Me.cmdMoi.TabIndex = 1
        Me.cmdMoi.Text = "Mới"
        Me.cmdMoi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdMoi.UseVisualStyleBackColor = True
        '
        'gv1
        '
        Me.gv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv1.EmbeddedNavigator.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gv1.EmbeddedNavigator.Appearance.Options.UseFont = True
        Me.gv1.Location = New System.Drawing.Point(0, 138)
        Me.gv1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gv1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gv1.MainView = Me.GridView1
        Me.gv1.Name = "gv1"
        Me.gv1.Size = New System.Drawing.Size(908, 382)
        Me.gv1.TabIndex = 0
        Me.gv1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.GridControl = Me.gv1
        Me.GridView1.GroupPanelText = "Danh sách nhà cung cấp"
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LayoutControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(908, 91)
        Me.PanelControl2.TabIndex = 17
        '
        'frmKhachHang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 520)
        Me.Controls.Add(Me.gv1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmKhachHang"
        Me.Text = "Khách hàng"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkMacDinh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNganHang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChuTK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoTK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiaChi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDienThoai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenKH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaKH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMaKH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTenKH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDienthoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSTK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChuTK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDiachi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNganHang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtNganHang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtChuTK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSoTK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMST As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDiaChi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDienThoai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTenKH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMaKH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaKH As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTenKH As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDienthoai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDiachi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMST As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSTK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblChuTK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNganHang As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents cmdSua As System.Windows.Forms.Button
    Friend WithEvents cmdXoa As System.Windows.Forms.Button
    Friend WithEvents cmdBoQua As System.Windows.Forms.Button
    Friend WithEvents cmdLuu As System.Windows.Forms.Button
    Friend WithEvents cmdMoi As System.Windows.Forms.Button
    Friend WithEvents gv1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdChon As System.Windows.Forms.Button
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkMacDinh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
