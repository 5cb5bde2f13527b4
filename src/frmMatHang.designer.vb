<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatHang
    Inherits System.Windows.Forms.Form

    'Form'ın kimliğini mi aşıyor? Temizleyen, Windows Form Tasarımcısı tarafından gerekli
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

    'Windows Form Tasarımcısı tarafından gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için Gerekli
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyici kullanılarak değiştirilmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMatHang))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule
        Dim FormatConditionRule2ColorScale1 As DevExpress.XtraEditors.FormatConditionRule2ColorScale = New DevExpress.XtraEditors.FormatConditionRule2ColorScale
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.txtTenLoai = New DevExpress.XtraEditors.TextEdit
        Me.txtMaLoai = New DevExpress.XtraEditors.TextEdit
        Me.txtGiaBanRa = New DevExpress.XtraEditors.TextEdit
        Me.txtGiaMuaVao = New DevExpress.XtraEditors.TextEdit
        Me.txtDVT = New DevExpress.XtraEditors.TextEdit
        Me.txtTenMH = New DevExpress.XtraEditors.TextEdit
        Me.txtMaMH = New DevExpress.XtraEditors.TextEdit
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup
        Me.lblMaMH = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblTenMH = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblDVT = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblGiaBanRa = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblGiaMua = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblMaLoai = New DevExpress.XtraLayout.LayoutControlItem
        Me.lblTenLoai = New DevExpress.XtraLayout.LayoutControlItem
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.cmdThoat = New System.Windows.Forms.Button
        Me.cmdChon = New System.Windows.Forms.Button
        Me.cmdSua = New System.Windows.Forms.Button
        Me.cmdXoa = New System.Windows.Forms.Button
        Me.cmdBoQua = New System.Windows.Forms.Button
        Me.cmdLuu = New System.Windows.Forms.Button
        Me.cmdMoi = New System.Windows.Forms.Button
        Me.gv1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtTenLoai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaLoai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGiaBanRa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGiaMuaVao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDVT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenMH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaMH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMaMH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTenMH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDVT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGiaBanRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGiaMua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMaLoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTenLoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtTenLoai)
        Me.LayoutControl1.Controls.Add(Me.txtMaLoai)
        Me.LayoutControl1.Controls.Add(Me.txtGiaBanRa)
        Me.LayoutControl1.Controls.Add(Me.txtGiaMuaVao)
        Me.LayoutControl1.Controls.Add(Me.txtDVT)
        Me.LayoutControl1.Controls.Add(Me.txtTenMH)
        Me.LayoutControl1.Controls.Add(Me.txtMaMH)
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
        Me.LayoutControl1.Size = New System.Drawing.Size(766, 68)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtTenLoai
        '
        Me.txtTenLoai.Enabled = False
        Me.txtTenLoai.Location = New System.Drawing.Point(613, 7)
        Me.txtTenLoai.Name = "txtTenLoai"
        Me.txtTenLoai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenLoai.Properties.Appearance.Options.UseFont = True
        Me.txtTenLoai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenLoai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTenLoai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenLoai.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTenLoai.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenLoai.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtTenLoai.Properties.MaxLength = 100
        Me.txtTenLoai.Size = New System.Drawing.Size(146, 22)
        Me.txtTenLoai.StyleController = Me.LayoutControl1
        Me.txtTenLoai.TabIndex = 16
        '
        'txtMaLoai
        '
        Me.txtMaLoai.Location = New System.Drawing.Point(550, 7)
        Me.txtMaLoai.Name = "txtMaLoai"
        Me.txtMaLoai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaLoai.Properties.Appearance.Options.UseFont = True
        Me.txtMaLoai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaLoai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMaLoai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaLoai.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMaLoai.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaLoai.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtMaLoai.Properties.MaxLength = 5
        Me.txtMaLoai.Size = New System.Drawing.Size(59, 22)
        Me.txtMaLoai.StyleController = Me.LayoutControl1
        Me.txtMaLoai.TabIndex = 15
        '
        'txtGiaBanRa
        '
        Me.txtGiaBanRa.Location = New System.Drawing.Point(550, 33)
        Me.txtGiaBanRa.Name = "txtGiaBanRa"
        Me.txtGiaBanRa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaBanRa.Properties.Appearance.Options.UseFont = True
        Me.txtGiaBanRa.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaBanRa.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtGiaBanRa.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaBanRa.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtGiaBanRa.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaBanRa.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtGiaBanRa.Properties.Mask.EditMask = "n0"
        Me.txtGiaBanRa.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGiaBanRa.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGiaBanRa.Properties.MaxLength = 10
        Me.txtGiaBanRa.Size = New System.Drawing.Size(209, 22)
        Me.txtGiaBanRa.StyleController = Me.LayoutControl1
        Me.txtGiaBanRa.TabIndex = 9
        '
        'txtGiaMuaVao
        '
        Me.txtGiaMuaVao.Location = New System.Drawing.Point(243, 33)
        Me.txtGiaMuaVao.Name = "txtGiaMuaVao"
        Me.txtGiaMuaVao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaMuaVao.Properties.Appearance.Options.UseFont = True
        Me.txtGiaMuaVao.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaMuaVao.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtGiaMuaVao.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaMuaVao.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtGiaMuaVao.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGiaMuaVao.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtGiaMuaVao.Properties.Mask.EditMask = "n0"
        Me.txtGiaMuaVao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGiaMuaVao.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGiaMuaVao.Properties.MaxLength = 10
        Me.txtGiaMuaVao.Size = New System.Drawing.Size(216, 22)
        Me.txtGiaMuaVao.StyleController = Me.LayoutControl1
        Me.txtGiaMuaVao.TabIndex = 8
        '
        'txtDVT
        '
        Me.txtDVT.Location = New System.Drawing.Point(94, 33)
        Me.txtDVT.Name = "txtDVT"
        Me.txtDVT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDVT.Properties.Appearance.Options.UseFont = True
        Me.txtDVT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDVT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDVT.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDVT.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDVT.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDVT.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtDVT.Properties.MaxLength = 10
        Me.txtDVT.Size = New System.Drawing.Size(58, 22)
        Me.txtDVT.StyleController = Me.LayoutControl1
        Me.txtDVT.TabIndex = 5
        '
        'txtTenMH
        '
        Me.txtTenMH.Location = New System.Drawing.Point(243, 7)
        Me.txtTenMH.Name = "txtTenMH"
        Me.txtTenMH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenMH.Properties.Appearance.Options.UseFont = True
        Me.txtTenMH.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenMH.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTenMH.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenMH.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTenMH.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenMH.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtTenMH.Properties.MaxLength = 50
        Me.txtTenMH.Size = New System.Drawing.Size(216, 22)
        Me.txtTenMH.StyleController = Me.LayoutControl1
        Me.txtTenMH.TabIndex = 3
        '
        'txtMaMH
        '
        Me.txtMaMH.Location = New System.Drawing.Point(94, 7)
        Me.txtMaMH.Name = "txtMaMH"
        Me.txtMaMH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaMH.Properties.Appearance.Options.UseFont = True
        Me.txtMaMH.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaMH.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMaMH.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaMH.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMaMH.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaMH.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtMaMH.Properties.MaxLength = 15
        Me.txtMaMH.Size = New System.Drawing.Size(58, 22)
        Me.txtMaMH.StyleController = Me.LayoutControl1
        Me.txtMaMH.TabIndex = 2
        '
        'Root
        '
        Me.Root.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Root.AppearanceItemCaption.Options.UseFont = True
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMaMH, Me.lblTenMH, Me.lblDVT, Me.lblGiaBanRa, Me.lblGiaMua, Me.lblMaLoai, Me.lblTenLoai})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.Root.Size = New System.Drawing.Size(766, 68)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblMaMH
        '
        Me.lblMaMH.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMaMH.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblMaMH.AppearanceItemCaption.Options.UseFont = True
        Me.lblMaMH.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblMaMH.Control = Me.txtMaMH
        Me.lblMaMH.CustomizationFormText = "Mã mặt hàng:"
        Me.lblMaMH.Location = New System.Drawing.Point(0, 0)
        Me.lblMaMH.Name = "lblMaMH"
        Me.lblMaMH.Size = New System.Drawing.Size(149, 26)
        Me.lblMaMH.Text = "Mã hàng hóa:"
        Me.lblMaMH.TextSize = New System.Drawing.Size(84, 16)
        '
        'lblTenMH
        '
        Me.lblTenMH.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTenMH.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblTenMH.AppearanceItemCaption.Options.UseFont = True
        Me.lblTenMH.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblTenMH.Control = Me.txtTenMH
        Me.lblTenMH.CustomizationFormText = "Tên mặt hàng:"
        Me.lblTenMH.Location = New System.Drawing.Point(149, 0)
        Me.lblTenMH.Name = "lblTenMH"
        Me.lblTenMH.Size = New System.Drawing.Size(307, 26)
        Me.lblTenMH.Text = "Tên hàng hóa:"
        Me.lblTenMH.TextSize = New System.Drawing.Size(84, 16)
        '
        'lblDVT
        '
        Me.lblDVT.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDVT.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblDVT.AppearanceItemCaption.Options.UseFont = True
        Me.lblDVT.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblDVT.Control = Me.txtDVT
        Me.lblDVT.CustomizationFormText = "ĐVT(Sĩ):"
        Me.lblDVT.Location = New System.Drawing.Point(0, 26)
        Me.lblDVT.Name = "lblDVT"
        Me.lblDVT.Size = New System.Drawing.Size(149, 32)
        Me.lblDVT.Text = "Đơn vị tính:"
        Me.lblDVT.TextSize = New System.Drawing.Size(84, 17)
        '
        'lblGiaBanRa
        '
        Me.lblGiaBanRa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblGiaBanRa.AppearanceItemCaption.Options.UseFont = True
        Me.lblGiaBanRa.Control = Me.txtGiaBanRa
        Me.lblGiaBanRa.CustomizationFormText = "Giá nhập(lẻ):"
        Me.lblGiaBanRa.Location = New System.Drawing.Point(456, 26)
        Me.lblGiaBanRa.Name = "lblGiaBanRa"
        Me.lblGiaBanRa.Size = New System.Drawing.Size(300, 32)
        Me.lblGiaBanRa.Text = "Giá bán ra:"
        Me.lblGiaBanRa.TextSize = New System.Drawing.Size(84, 16)
        '
        'lblGiaMua
        '
        Me.lblGiaMua.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblGiaMua.AppearanceItemCaption.Options.UseFont = True
        Me.lblGiaMua.Control = Me.txtGiaMuaVao
        Me.lblGiaMua.CustomizationFormText = "Giá nhập(sĩ):"
        Me.lblGiaMua.Location = New System.Drawing.Point(149, 26)
        Me.lblGiaMua.Name = "lblGiaMua"
        Me.lblGiaMua.Size = New System.Drawing.Size(307, 32)
        Me.lblGiaMua.Text = "Giá mua vào:"
        Me.lblGiaMua.TextSize = New System.Drawing.Size(84, 16)
        '
        'lblMaLoai
        '
        Me.lblMaLoai.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMaLoai.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblMaLoai.AppearanceItemCaption.Options.UseFont = True
        Me.lblMaLoai.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblMaLoai.Control = Me.txtMaLoai
        Me.lblMaLoai.CustomizationFormText = "Loại/nhóm:"
        Me.lblMaLoai.Location = New System.Drawing.Point(456, 0)
        Me.lblMaLoai.Name = "lblMaLoai"
        Me.lblMaLoai.Size = New System.Drawing.Size(150, 26)
        Me.lblMaLoai.Text = "Loại hàng:"
        Me.lblMaLoai.TextSize = New System.Drawing.Size(84, 17)
        '
        'lblTenLoai
        '
        Me.lblTenLoai.Control = Me.txtTenLoai
        Me.lblTenLoai.CustomizationFormText = "Tên loại/nhóm:"
        Me.lblTenLoai.Location = New System.Drawing.Point(606, 0)
        Me.lblTenLoai.Name = "lblTenLoai"
        Me.lblTenLoai.Size = New System.Drawing.Size(150, 26)
        Me.lblTenLoai.Text = "Tên loại/nhóm:"
        Me.lblTenLoai.TextSize = New System.Drawing.Size(0, 0)
        Me.lblTenLoai.TextVisible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(770, 72)
        Me.PanelControl1.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmdThoat)
        Me.PanelControl2.Controls.Add(Me.cmdChon)
        Me.PanelControl2.Controls.Add(Me.cmdSua)
        Me.PanelControl2.Controls.Add(Me.cmdXoa)
        Me.PanelControl2.Controls.Add(Me.cmdBoQua)
        Me.PanelControl2.Controls.Add(Me.cmdLuu)
        Me.PanelControl2.Controls.Add(Me.cmdMoi)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 72)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(770, 45)
        Me.PanelControl2.TabIndex = 3
        '
        'cmdThoat
        '
        Me.cmdThoat.AutoSize = True
        Me.cmdThoat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdThoat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdThoat.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdThoat.Image = CType(resources.GetObject("cmdThoat.Image"), System.Drawing.Image)
        Me.cmdThoat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdThoat.Location = New System.Drawing.Point(422, 7)
        Me.cmdThoat.Name = "cmdThoat"
        Me.cmdThoat.Size = New System.Drawing.Size(83, 27)
        Me.cmdThoat.TabIndex = 28
        Me.cmdThoat.Text = "Đóng lại"
        Me.cmdThoat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdThoat.UseVisualStyleBackColor = True
        '
        'cmdChon
        '
        Me.cmdChon.AutoSize = True
        Me.cmdChon.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdChon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChon.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdChon.Image = CType(resources.GetObject("cmdChon.Image"), System.Drawing.Image)
        Me.cmdChon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdChon.Location = New System.Drawing.Point(355, 7)
        Me.cmdChon.Name = "cmdChon"
        Me.cmdChon.Size = New System.Drawing.Size(67, 27)
        Me.cmdChon.TabIndex = 27
        Me.cmdChon.Text = "Chọn"
        Me.cmdChon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdChon.UseVisualStyleBackColor = True
        '
        'cmdSua
        '
        Me.cmdSua.AutoSize = True
        Me.cmdSua.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdSua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSua.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdSua.Image = CType(resources.GetObject("cmdSua.Image"), System.Drawing.Image)
        Me.cmdSua.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSua.Location = New System.Drawing.Point(295, 7)
        Me.cmdSua.Name = "cmdSua"
        Me.cmdSua.Size = New System.Drawing.Size(58, 27)
        Me.cmdSua.TabIndex = 26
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
        Me.cmdXoa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdXoa.Location = New System.Drawing.Point(236, 7)
        Me.cmdXoa.Name = "cmdXoa"
        Me.cmdXoa.Size = New System.Drawing.Size(57, 27)
        Me.cmdXoa.TabIndex = 25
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
        Me.cmdBoQua.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBoQua.Location = New System.Drawing.Point(159, 7)
        Me.cmdBoQua.Name = "cmdBoQua"
        Me.cmdBoQua.Size = New System.Drawing.Size(77, 27)
        Me.cmdBoQua.TabIndex = 24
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
        Me.cmdLuu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLuu.Location = New System.Drawing.Point(99, 7)
        Me.cmdLuu.Name = "cmdLuu"
        Me.cmdLuu.Size = New System.Drawing.Size(58, 27)
        Me.cmdLuu.TabIndex = 23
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
        Me.cmdMoi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMoi.Location = New System.Drawing.Point(5, 7)
        Me.cmdMoi.Name = "cmdMoi"
        Me.cmdMoi.Size = New System.Drawing.Size(95, 27)
        Me.cmdMoi.TabIndex = 1
        Me.cmdMoi.Text = "Thêm mới"
        Me.cmdMoi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdMoi.UseVisualStyleBackColor = True
        '
        'gv1
        '
        Me.gv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv1.Location = New System.Drawing.Point(0, 117)
        Me.gv1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gv1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gv1.MainView = Me.GridView1
        Me.gv1.Name = "gv1"
        Me.gv1.Size = New System.Drawing.Size(770, 301)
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
        GridFormatRule1.Name = "Formatcolor"
        GridFormatRule1.Rule = FormatConditionRule2ColorScale1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.gv1
        Me.GridView1.IndicatorWidth = 40
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'frmMatHang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 418)
        Me.Controls.Add(Me.gv1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.Name = "frmMatHang"
        Me.Text = "Hàng hóa"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtTenLoai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaLoai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGiaBanRa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGiaMuaVao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDVT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenMH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaMH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMaMH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTenMH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDVT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGiaBanRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGiaMua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMaLoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTenLoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtGiaBanRa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGiaMuaVao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDVT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTenMH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMaMH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaMH As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTenMH As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDVT As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblGiaMua As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblGiaBanRa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTenLoai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTenLoai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMaLoai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaLoai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdThoat As System.Windows.Forms.Button
    Friend WithEvents cmdChon As System.Windows.Forms.Button
    Friend WithEvents cmdSua As System.Windows.Forms.Button
    Friend WithEvents cmdXoa As System.Windows.Forms.Button
    Friend WithEvents cmdBoQua As System.Windows.Forms.Button
    Friend WithEvents cmdLuu As System.Windows.Forms.Button
    Friend WithEvents cmdMoi As System.Windows.Forms.Button
    Friend WithEvents gv1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
