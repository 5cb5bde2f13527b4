<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNhanVien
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNhanVien))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtLuong = New DevExpress.XtraEditors.TextEdit()
        Me.cobGT = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDienThoai = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiaChi = New DevExpress.XtraEditors.TextEdit()
        Me.txtNS = New DevExpress.XtraEditors.TextEdit()
        Me.txtMaNV = New DevExpress.XtraEditors.TextEdit()
        Me.txtHoTen = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblHoten = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblNS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMaNV = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblGT = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDienThoai = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDiaChi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblLuong = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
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
        CType(Me.txtLuong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobGT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDienThoai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiaChi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaNV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoTen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHoten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMaNV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDienThoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDiaChi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLuong, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LayoutControl1.Controls.Add(Me.txtLuong)
        Me.LayoutControl1.Controls.Add(Me.cobGT)
        Me.LayoutControl1.Controls.Add(Me.txtDienThoai)
        Me.LayoutControl1.Controls.Add(Me.txtDiaChi)
        Me.LayoutControl1.Controls.Add(Me.txtNS)
        Me.LayoutControl1.Controls.Add(Me.txtMaNV)
        Me.LayoutControl1.Controls.Add(Me.txtHoTen)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.LayoutControl1.Size = New System.Drawing.Size(928, 61)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtLuong
        '
        Me.txtLuong.Location = New System.Drawing.Point(791, 31)
        Me.txtLuong.Name = "txtLuong"
        Me.txtLuong.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtLuong.Properties.Appearance.Options.UseFont = True
        Me.txtLuong.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtLuong.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtLuong.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtLuong.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtLuong.Properties.Mask.EditMask = "n0"
        Me.txtLuong.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLuong.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtLuong.Properties.MaxLength = 10
        Me.txtLuong.Size = New System.Drawing.Size(132, 22)
        Me.txtLuong.StyleController = Me.LayoutControl1
        Me.txtLuong.TabIndex = 22
        '
        'cobGT
        '
        Me.cobGT.Location = New System.Drawing.Point(791, 5)
        Me.cobGT.Name = "cobGT"
        Me.cobGT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobGT.Properties.Appearance.Options.UseFont = True
        Me.cobGT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobGT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobGT.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobGT.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobGT.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobGT.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobGT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobGT.Properties.Items.AddRange(New Object() {"Nam", "Nữ"})
        Me.cobGT.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cobGT.Size = New System.Drawing.Size(132, 22)
        Me.cobGT.StyleController = Me.LayoutControl1
        Me.cobGT.TabIndex = 5
        '
        'txtDienThoai
        '
        Me.txtDienThoai.Location = New System.Drawing.Point(595, 31)
        Me.txtDienThoai.Name = "txtDienThoai"
        Me.txtDienThoai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.Appearance.Options.UseFont = True
        Me.txtDienThoai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDienThoai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDienThoai.Properties.MaxLength = 12
        Me.txtDienThoai.Size = New System.Drawing.Size(98, 22)
        Me.txtDienThoai.StyleController = Me.LayoutControl1
        Me.txtDienThoai.TabIndex = 7
        '
        'txtDiaChi
        '
        Me.txtDiaChi.Location = New System.Drawing.Point(99, 31)
        Me.txtDiaChi.Name = "txtDiaChi"
        Me.txtDiaChi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.Appearance.Options.UseFont = True
        Me.txtDiaChi.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDiaChi.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDiaChi.Properties.MaxLength = 100
        Me.txtDiaChi.Size = New System.Drawing.Size(398, 22)
        Me.txtDiaChi.StyleController = Me.LayoutControl1
        Me.txtDiaChi.TabIndex = 6
        '
        'txtNS
        '
        Me.txtNS.Location = New System.Drawing.Point(595, 5)
        Me.txtNS.Name = "txtNS"
        Me.txtNS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNS.Properties.Appearance.Options.UseFont = True
        Me.txtNS.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNS.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtNS.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNS.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNS.Properties.MaxLength = 4
        Me.txtNS.Size = New System.Drawing.Size(98, 22)
        Me.txtNS.StyleController = Me.LayoutControl1
        Me.txtNS.TabIndex = 4
        '
        'txtMaNV
        '
        Me.txtMaNV.Enabled = False
        Me.txtMaNV.Location = New System.Drawing.Point(99, 5)
        Me.txtMaNV.Name = "txtMaNV"
        Me.txtMaNV.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaNV.Properties.Appearance.Options.UseFont = True
        Me.txtMaNV.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaNV.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMaNV.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaNV.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMaNV.Properties.MaxLength = 5
        Me.txtMaNV.Size = New System.Drawing.Size(81, 22)
        Me.txtMaNV.StyleController = Me.LayoutControl1
        Me.txtMaNV.TabIndex = 2
        '
        'txtHoTen
        '
        Me.txtHoTen.Location = New System.Drawing.Point(278, 5)
        Me.txtHoTen.Name = "txtHoTen"
        Me.txtHoTen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtHoTen.Properties.Appearance.Options.UseFont = True
        Me.txtHoTen.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtHoTen.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtHoTen.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtHoTen.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtHoTen.Properties.MaxLength = 50
        Me.txtHoTen.Size = New System.Drawing.Size(219, 22)
        Me.txtHoTen.StyleController = Me.LayoutControl1
        Me.txtHoTen.TabIndex = 3
        '
        'Root
        '
        Me.Root.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Root.AppearanceGroup.Options.UseFont = True
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblHoten, Me.lblNS, Me.lblMaNV, Me.lblGT, Me.lblDienThoai, Me.lblDiaChi, Me.lblLuong})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.Root.Size = New System.Drawing.Size(928, 61)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblHoten
        '
        Me.lblHoten.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblHoten.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblHoten.AppearanceItemCaption.Options.UseFont = True
        Me.lblHoten.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblHoten.Control = Me.txtHoTen
        Me.lblHoten.CustomizationFormText = "LayoutControlItem2"
        Me.lblHoten.Location = New System.Drawing.Point(179, 0)
        Me.lblHoten.Name = "lblHoten"
        Me.lblHoten.Size = New System.Drawing.Size(317, 26)
        Me.lblHoten.Text = "Họ tên:"
        Me.lblHoten.TextSize = New System.Drawing.Size(91, 17)
        '
        'lblNS
        '
        Me.lblNS.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblNS.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblNS.AppearanceItemCaption.Options.UseFont = True
        Me.lblNS.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblNS.Control = Me.txtNS
        Me.lblNS.CustomizationFormText = "Điện thoại:"
        Me.lblNS.Location = New System.Drawing.Point(496, 0)
        Me.lblNS.Name = "lblNS"
        Me.lblNS.Size = New System.Drawing.Size(196, 26)
        Me.lblNS.Text = "Năm sinh:"
        Me.lblNS.TextSize = New System.Drawing.Size(91, 16)
        '
        'lblMaNV
        '
        Me.lblMaNV.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMaNV.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblMaNV.AppearanceItemCaption.Options.UseFont = True
        Me.lblMaNV.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblMaNV.Control = Me.txtMaNV
        Me.lblMaNV.CustomizationFormText = "LayoutControlItem1"
        Me.lblMaNV.Location = New System.Drawing.Point(0, 0)
        Me.lblMaNV.Name = "lblMaNV"
        Me.lblMaNV.Size = New System.Drawing.Size(179, 26)
        Me.lblMaNV.Text = "Mã NV:"
        Me.lblMaNV.TextSize = New System.Drawing.Size(91, 16)
        '
        'lblGT
        '
        Me.lblGT.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblGT.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblGT.AppearanceItemCaption.Options.UseFont = True
        Me.lblGT.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblGT.Control = Me.cobGT
        Me.lblGT.CustomizationFormText = "Giới tính:"
        Me.lblGT.Location = New System.Drawing.Point(692, 0)
        Me.lblGT.Name = "lblGT"
        Me.lblGT.Size = New System.Drawing.Size(230, 26)
        Me.lblGT.Text = "Giới tính:"
        Me.lblGT.TextSize = New System.Drawing.Size(91, 17)
        '
        'lblDienThoai
        '
        Me.lblDienThoai.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDienThoai.AppearanceItemCaption.Options.UseFont = True
        Me.lblDienThoai.Control = Me.txtDienThoai
        Me.lblDienThoai.CustomizationFormText = "Điện thoại:"
        Me.lblDienThoai.Location = New System.Drawing.Point(496, 26)
        Me.lblDienThoai.Name = "lblDienThoai"
        Me.lblDienThoai.Size = New System.Drawing.Size(196, 29)
        Me.lblDienThoai.Text = "Điện thoại:"
        Me.lblDienThoai.TextSize = New System.Drawing.Size(91, 17)
        '
        'lblDiaChi
        '
        Me.lblDiaChi.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDiaChi.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblDiaChi.AppearanceItemCaption.Options.UseFont = True
        Me.lblDiaChi.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblDiaChi.Control = Me.txtDiaChi
        Me.lblDiaChi.CustomizationFormText = "Địa chỉ:"
        Me.lblDiaChi.Location = New System.Drawing.Point(0, 26)
        Me.lblDiaChi.Name = "lblDiaChi"
        Me.lblDiaChi.Size = New System.Drawing.Size(496, 29)
        Me.lblDiaChi.Text = "Địa chỉ:"
        Me.lblDiaChi.TextSize = New System.Drawing.Size(91, 17)
        '
        'lblLuong
        '
        Me.lblLuong.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblLuong.AppearanceItemCaption.Options.UseFont = True
        Me.lblLuong.Control = Me.txtLuong
        Me.lblLuong.CustomizationFormText = "Lương cơ bản:"
        Me.lblLuong.Location = New System.Drawing.Point(692, 26)
        Me.lblLuong.Name = "lblLuong"
        Me.lblLuong.Size = New System.Drawing.Size(230, 29)
        Me.lblLuong.Text = "Lương cơ bản:"
        Me.lblLuong.TextSize = New System.Drawing.Size(91, 17)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Controls.Add(Me.cmdSua)
        Me.PanelControl1.Controls.Add(Me.cmdXoa)
        Me.PanelControl1.Controls.Add(Me.cmdBoQua)
        Me.PanelControl1.Controls.Add(Me.cmdLuu)
        Me.PanelControl1.Controls.Add(Me.cmdMoi)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(932, 41)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cmdDongLai.Image = CType(resources.GetObject("cmdDongLai.Image"), System.Drawing.Image)
        Me.cmdDongLai.Location = New System.Drawing.Point(290, 6)
        Me.cmdDongLai.Name = "cmdDongLai"
        Me.cmdDongLai.Size = New System.Drawing.Size(76, 24)
        Me.cmdDongLai.TabIndex = 21
        Me.cmdDongLai.Text = "Đóng lại"
        Me.cmdDongLai.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDongLai.UseVisualStyleBackColor = True
        '
        'cmdSua
        '
        Me.cmdSua.AutoSize = True
        Me.cmdSua.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdSua.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cmdSua.Image = CType(resources.GetObject("cmdSua.Image"), System.Drawing.Image)
        Me.cmdSua.Location = New System.Drawing.Point(230, 6)
        Me.cmdSua.Name = "cmdSua"
        Me.cmdSua.Size = New System.Drawing.Size(54, 24)
        Me.cmdSua.TabIndex = 19
        Me.cmdSua.Text = "Sửa"
        Me.cmdSua.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSua.UseVisualStyleBackColor = True
        '
        'cmdXoa
        '
        Me.cmdXoa.AutoSize = True
        Me.cmdXoa.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdXoa.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cmdXoa.Image = CType(resources.GetObject("cmdXoa.Image"), System.Drawing.Image)
        Me.cmdXoa.Location = New System.Drawing.Point(178, 6)
        Me.cmdXoa.Name = "cmdXoa"
        Me.cmdXoa.Size = New System.Drawing.Size(53, 24)
        Me.cmdXoa.TabIndex = 18
        Me.cmdXoa.Text = "Xóa"
        Me.cmdXoa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdXoa.UseVisualStyleBackColor = True
        '
        'cmdBoQua
        '
        Me.cmdBoQua.AutoSize = True
        Me.cmdBoQua.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdBoQua.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cmdBoQua.Image = CType(resources.GetObject("cmdBoQua.Image"), System.Drawing.Image)
        Me.cmdBoQua.Location = New System.Drawing.Point(108, 6)
        Me.cmdBoQua.Name = "cmdBoQua"
        Me.cmdBoQua.Size = New System.Drawing.Size(71, 24)
        Me.cmdBoQua.TabIndex = 17
        Me.cmdBoQua.Text = "Bỏ qua"
        Me.cmdBoQua.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBoQua.UseVisualStyleBackColor = True
        '
        'cmdLuu
        '
        Me.cmdLuu.AutoSize = True
        Me.cmdLuu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdLuu.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cmdLuu.Image = CType(resources.GetObject("cmdLuu.Image"), System.Drawing.Image)
        Me.cmdLuu.Location = New System.Drawing.Point(55, 6)
        Me.cmdLuu.Name = "cmdLuu"
        Me.cmdLuu.Size = New System.Drawing.Size(54, 24)
        Me.cmdLuu.TabIndex = 16
        Me.cmdLuu.Text = "Lưu"
        Me.cmdLuu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdLuu.UseVisualStyleBackColor = True
        '
        'cmdMoi
        '
        Me.cmdMoi.AutoSize = True
        Me.cmdMoi.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoi.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cmdMoi.Image = CType(resources.GetObject("cmdMoi.Image"), System.Drawing.Image)
        Me.cmdMoi.Location = New System.Drawing.Point(5, 6)
        Me.cmdMoi.Name = "cmdMoi"
        Me.cmdMoi.Size = New System.Drawing.Size(51, 24)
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
        Me.gv1.Location = New System.Drawing.Point(0, 106)
        Me.gv1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gv1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gv1.MainView = Me.GridView1
        Me.gv1.Name = "gv1"
        Me.gv1.Size = New System.Drawing.Size(932, 427)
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
        Me.GridView1.GroupPanelText = "Danh sách nhân viên"
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LayoutControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(932, 65)
        Me.PanelControl2.TabIndex = 29
        '
        'frmNhanVien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 533)
        Me.Controls.Add(Me.gv1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmNhanVien"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Danh mục nhân viên"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtLuong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobGT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDienThoai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiaChi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaNV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoTen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHoten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMaNV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDienThoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDiaChi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLuong, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtNS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHoTen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMaNV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaNV As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblHoten As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents cmdSua As System.Windows.Forms.Button
    Friend WithEvents cmdXoa As System.Windows.Forms.Button
    Friend WithEvents cmdBoQua As System.Windows.Forms.Button
    Friend WithEvents cmdLuu As System.Windows.Forms.Button
    Friend WithEvents cmdMoi As System.Windows.Forms.Button
    Friend WithEvents gv1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDienThoai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDiaChi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDiaChi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDienThoai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cobGT As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblGT As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtLuong As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLuong As DevExpress.XtraLayout.LayoutControlItem
End Class
